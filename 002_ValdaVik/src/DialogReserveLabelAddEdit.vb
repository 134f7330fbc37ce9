''' <summary>
''' Adds or edits one reservation label, with a name and an ARGB colour, in a DataTable the caller
''' passes in. The constructor keeps the table and the row. Load picks add mode when the row is
''' Nothing, fills in the name and colour, and attaches the shared input handlers. The colour button
''' keeps cl_no and the preview panel in step. OK writes the name and cl_no into the caller's table,
''' either as a new row or into the passed row, and then returns OK. Cancel writes nothing.
''' </summary>
Public Class DialogReserveLabelAddEdit

    ''' <summary>
    ''' 予約ラベルマスタの作業用テーブル (DialogReserveLabel の dt_Reserve)
    ''' </summary>
    Dim dt_Reserve As DataTable
    ''' <summary>
    ''' When this is not Nothing, it is the caller's own row, so changes made by OK show up in the
    ''' caller's table at once.
    ''' </summary>
    Dim row_edit As DataRow = Nothing
    'ラベルの色 (ARGB値)
    Dim cl_no As Integer = 0

    Public Sub New(ByVal dt_reserve As DataTable, ByVal row_edit As DataRow)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.dt_Reserve = dt_reserve
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogReserveLabelAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' No row passed means add mode; otherwise the passed row is edited in place.
        If Me.row_edit Is Nothing Then
            Me.Text = "予約ラベルの追加"
            btn_ok.Text = "追加"
        Else
            Me.Text = "予約ラベルの編集"
            btn_ok.Text = "変更"
            tbx_rsvlbl_name.Text = CStr(Me.row_edit("name"))
            If Not IsDBNull(Me.row_edit("cl_no")) Then
                cl_no = CInt(Me.row_edit("cl_no"))
            End If
        End If
        ' A cl_no of 0, which is also what a DBNull colour leaves, is shown as white in the
        ' preview.
        pnl_rsvlbl_color.BackColor = If(cl_no = 0, Color.White, Color.FromArgb(cl_no))

        AddHandler tbx_rsvlbl_name.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_rsvlbl_name.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_rsvlbl_name.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_rsvlbl_name.KeyPress, AddressOf W.CommonModule.TextBoxByteSizeLimit
        tbx_rsvlbl_name.ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub

    Private Sub btn_rsvlbl_color_Click(sender As Object, e As EventArgs) Handles btn_rsvlbl_color.Click
        Using cd As New ColorDialog
            ' The picker opens on the colour now shown, which is white when the label has no
            ' colour.
            cd.Color = pnl_rsvlbl_color.BackColor
            If cd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' cl_no changes only when the picker returns OK. For example, opaque red gives
                ' -65536.
                cl_no = cd.Color.ToArgb()
                pnl_rsvlbl_color.BackColor = cd.Color
            End If
        End Using
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' A name of only spaces is refused. DialogResult stays unset, so the dialog remains open.
        If tbx_rsvlbl_name.Text.Trim = "" Then
            MessageBox.Show("ラベル名を入力してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tbx_rsvlbl_name.Focus()
            Exit Sub
        End If

        If Me.row_edit Is Nothing Then
            Dim new_dr As DataRow = Me.dt_Reserve.NewRow
            ' The new label takes the next number and goes to the end of the display order.
            new_dr("no") = If(Me.dt_Reserve.Rows.Count = 0, 1, CInt(Me.dt_Reserve.Compute("MAX(no)", Nothing)) + 1)
            new_dr("name") = tbx_rsvlbl_name.Text
            ' cl_no is stored even when it is 0, so a new label without a colour gets 0 rather
            ' than DBNull.
            new_dr("cl_no") = cl_no
            ' The number and the sort position are worked out separately. For example, MAX(no) 4
            ' and MAX(sort_no) 9 give no 5 and sort_no 10, and an empty table gives 1 for both.
            new_dr("sort_no") = If(Me.dt_Reserve.Rows.Count = 0, 1, CInt(Me.dt_Reserve.Compute("MAX(sort_no)", Nothing)) + 1)
            Me.dt_Reserve.Rows.Add(new_dr)
        Else
            ' Only name and cl_no change; the row keeps its no and sort_no.
            Me.row_edit("name") = tbx_rsvlbl_name.Text
            Me.row_edit("cl_no") = cl_no
        End If

        ' Setting DialogResult closes the modal dialog and hands OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Nothing has been written to the table at this point, so cancelling leaves it unchanged
        ' in both modes.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
