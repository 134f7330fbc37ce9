''' <summary>
''' Modal editor for the old_char field of a DataRow supplied by the caller: loading copies that
''' value into the text box, OK writes the edited text back into the same row and closes with OK,
''' and Cancel closes without changing the row.
''' </summary>
Public Class DialogRewriteOldChar
    Private row_edit As DataRow
    Sub New(row_edit As DataRow)

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Me.row_edit = row_edit
    End Sub

    Private Sub DialogRewriteOldChar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbx_oldchar.Text = CStr(row_edit.Item(fields.old_char))
        AddHandler tbx_oldchar.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_oldchar.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
    End Sub
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' Edits the caller's row in place, so the new value is visible to the caller without any
        ' copying back.
        row_edit.Item(fields.old_char) = tbx_oldchar.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
