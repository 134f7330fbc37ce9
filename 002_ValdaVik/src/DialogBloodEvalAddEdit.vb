''' <summary>
''' Dialog that adds a row to, or edits one row of, a DataTable supplied by the caller. The
''' constructor keeps the table and the optional row. Load wires shared input handlers to both text
''' boxes and, when a row was given, switches the captions and fills the boxes from it. OK writes
''' the text into that row or appends a new one, and either button closes the dialog by setting
''' DialogResult.
''' </summary>
Public Class DialogBloodEvalAddEdit
    Private data_bag As DataTable
    Private edit_row As DataRow = Nothing
    Sub New(ByVal dt_blood_eval As DataTable, Optional row_edit As DataRow = Nothing)
        Me.InitializeComponent()
        data_bag = dt_blood_eval
        edit_row = row_edit
    End Sub
    Private Sub DialogBloodEvalAddEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        AddHandler tbx_title.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_title.Enter, AddressOf W.CommonModule.SelectAllText_Enter
        AddHandler tbx_title.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_title.KeyPress, AddressOf W.CommonModule.TextBoxKeyPressCheck
        AddHandler tbx_title.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        tbx_title.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        AddHandler tbx_eval.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_eval.Enter, AddressOf W.CommonModule.SelectAllText_Enter
        AddHandler tbx_eval.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_eval.KeyPress, AddressOf W.CommonModule.TextBoxKeyPressCheck
        AddHandler tbx_eval.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        tbx_eval.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        ' A missing row selects add mode. Otherwise the form edits the given row in place.
        If edit_row Is Nothing Then
            Me.Text = My.itm.kcg
            Me.btn_ok.Text = My.btn.ok
        Else
            Me.Text = My.itm.kch
            Me.btn_ok.Text = My.btn.edit

            tbx_title.Text = CStr(edit_row.Item(My.itmcol.ihq))
            tbx_eval.Text = CStr(edit_row.Item(My.itmcol.ihr))

        End If
    End Sub
    Private Sub btn_ok_Click(sender As Object, e As System.EventArgs) Handles btn_ok.Click
        If edit_row Is Nothing Then
            Dim rw As DataRow = data_bag.NewRow
            ' The new id is one more than the iio of the first row returned when the table is
            ' sorted by iiv, or 1 for an empty table. For example, if that row holds 7, the new id
            ' is 8.
            rw(My.itmcol.iio) = If(data_bag.Rows.Count = 0, 0, CInt(data_bag.Select(Nothing, My.itmcol.iiv)(0).Item(My.itmcol.iio))) + 1
            rw.Item(My.itmcol.ihq) = tbx_title.Text
            rw.Item(My.itmcol.ihr) = tbx_eval.Text
            ' The count is read before Rows.Add, so with 3 existing rows the new row gets 4.
            rw.Item(My.itmcol.ihp) = CInt(data_bag.Rows.Count) + 1
            data_bag.Rows.Add(rw)
        Else
            edit_row.Item(My.itmcol.ihq) = tbx_title.Text
            edit_row.Item(My.itmcol.ihr) = tbx_eval.Text
        End If
        ' The table is already changed at this point. Setting DialogResult closes a modal dialog
        ' and reports OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
