''' <summary>
''' Lets the user add or edit one customer-type row inside a DataTable that the caller passes in and
''' keeps. The constructor only stores the table and the optional row. Load then picks add or edit
''' mode and fills the controls. The colour button updates color_border and the preview panel
''' together. OK writes the text, the check box and color_border into the row, and sets DialogResult
''' to OK only after the name passes the empty check.
''' </summary>
Public Class DialogCustTypeAddEdit

    ''' <summary>
    ''' 顧客類別マスタの作業用テーブル (DialogCustTypeNextReason の ms_custtype)
    ''' </summary>
    Dim ms_custtype As DataTable
    ''' <summary>
    ''' Nothing here keeps the dialog in add mode. A passed row is written to in place, so the
    ''' caller's table already holds the edit when the dialog closes.
    ''' </summary>
    Dim row_edit As DataRow = Nothing
    '枠の色 (ARGB値)
    Dim color_border As Integer = 0

    Public Sub New(ByVal ms_custtype As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        InitializeComponent()

        Me.ms_custtype = ms_custtype
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogCustTypeAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' No row passed means add mode; otherwise the passed row is edited in place.
        If Me.row_edit Is Nothing Then
            Me.Text = "顧客類別の追加"
            btn_ok.Text = "追加"
        Else
            Me.Text = "顧客類別の編集"
            btn_ok.Text = "変更"
            ' CStr, CBool and CInt throw on DBNull, so a row opened for editing needs non-null
            ' cne, cnf and cmw values.
            tbx_custtype.Text = CStr(Me.row_edit(My.Resources.ap.cne))
            cbx_custtype_border.Checked = CBool(Me.row_edit(My.Resources.ap.cnf))
            color_border = CInt(Me.row_edit(My.Resources.ap.cmw))
        End If
        ' A stored 0 is shown as white, but color_border keeps 0 until a colour is picked. Picking
        ' white stores Color.White.ToArgb(), which is -1, not 0.
        pnl_custtype_color.BackColor = If(color_border = 0, Color.White, Color.FromArgb(color_border))

        AddHandler tbx_custtype.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_custtype.Enter, AddressOf CommonModule.SelectAll
        AddHandler tbx_custtype.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_custtype.KeyPress, AddressOf CommonModule.TextBoxByteSizeLimit
        tbx_custtype.ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub

    Private Sub btn_custtype_color_Click(sender As Object, e As EventArgs) Handles btn_custtype_color.Click
        Using cd As New ColorDialog
            cd.Color = pnl_custtype_color.BackColor
            If cd.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                color_border = cd.Color.ToArgb()
                pnl_custtype_color.BackColor = cd.Color
            End If
        End Using
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' Trim applies only to this check. The text is stored untrimmed below, so "  A " keeps its
        ' spaces while blank input is refused.
        If tbx_custtype.Text.Trim = "" Then
            MessageBox.Show("顧客類別を入力してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tbx_custtype.Focus()
            Exit Sub
        End If

        If Me.row_edit Is Nothing Then
            Dim new_dr As DataRow = Me.ms_custtype.NewRow
            ' New rows get -1 as a temporary id and go to the end of the print order.
            new_dr(My.Resources.ap.cnd) = -1
            new_dr(My.Resources.ap.cne) = tbx_custtype.Text
            new_dr(My.Resources.ap.cnf) = cbx_custtype_border.Checked
            new_dr(My.Resources.ap.cmw) = color_border
            ' With cng values 1, 2 and 5 the new row gets 6. With no rows at all it gets 1 without
            ' calling Compute.
            new_dr(My.Resources.ap.cng) = If(Me.ms_custtype.Rows.Count = 0, 1, CInt(Me.ms_custtype.Compute("MAX(" & My.Resources.ap.cng & ")", Nothing)) + 1)
            Me.ms_custtype.Rows.Add(new_dr)
        Else
            Me.row_edit(My.Resources.ap.cne) = tbx_custtype.Text
            Me.row_edit(My.Resources.ap.cnf) = cbx_custtype_border.Checked
            Me.row_edit(My.Resources.ap.cmw) = color_border
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
