''' <summary>
''' Adds or edits one taboo-character set directly in DataTables owned by the caller, and never
''' writes to a database. With a code, the constructor finds that row in the user table and the
''' dialog edits it. With no code, the dialog adds a new row. In add mode, Load proposes the highest
''' numeric user code plus one. OK checks that the code is numeric and the character text is not
''' empty. It then checks that no row in either table already uses the code, leaving out the row
''' being edited. Only then does it change the table, record code_new or code_edit, and set
''' DialogResult.
''' </summary>
Public Class DialogTabooAddEdit

    '禁則文字マスター (FormTaboo の touched_user / touched_fixed)
    ' set_code 	       nvarchar	50 　　セット名称
    Dim touched_user As DataTable
    Dim touched_fixed As DataTable
    ''' <summary>
    ''' Holds Nothing in add mode and the row being changed in edit mode. Every later step branches
    ''' on this.
    ''' </summary>
    Dim row_edit As DataRow = Nothing

    ''' <summary>
    ''' 追加したセットのコード
    ''' </summary>
    Friend code_new As String = ""
    ''' <summary>
    ''' 編集したセットのコード
    ''' </summary>
    Friend code_edit As String = ""

    Public Sub New(ByVal touched_user As DataTable, ByVal touched_fixed As DataTable, Optional ByVal code_set As String = Nothing)

        InitializeComponent()

        Me.touched_user = touched_user
        Me.touched_fixed = touched_fixed
        If code_set IsNot Nothing Then
            ' Quotes are doubled so that a code containing ' stays a literal in the filter. The
            ' (0) index throws when no user row has that code, so edit mode needs an existing
            ' code.
            Me.row_edit = touched_user.Select("set_code" & " = '" & code_set.Replace("'", "''") & "'")(0)
        End If

    End Sub

    Private Sub DialogTabooAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' No set passed means add mode; the next free number is proposed as the code.
        If Me.row_edit Is Nothing Then
            Me.Text = "禁則文字の追加"
            btn_ok.Text = "追加"
            Dim max_code As Integer = 0
            For Each row As DataRow In touched_user.Rows
                ' CInt throws on any set_code that is not numeric. For codes 3 and 7 the proposal
                ' is 8. An empty table gives 1.
                max_code = Math.Max(max_code, CInt(row("set_code")))
            Next
            tbx_set_code.Text = CStr(max_code + 1)
        Else
            Me.Text = "禁則文字の編集"
            btn_ok.Text = "変更"
            tbx_set_code.Text = CStr(Me.row_edit("set_code"))
            tbx_name_char.Text = CStr(Me.row_edit("name_char"))
        End If

        For Each tbx As TextBox In New TextBox() {tbx_set_code, tbx_name_char}
            AddHandler tbx.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
            AddHandler tbx.Enter, AddressOf W.CommonModule.SelectText
            AddHandler tbx.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        Next
        ' The numeric key filter and the disabled IME both keep the code field to digits while
        ' typing.
        AddHandler tbx_set_code.KeyPress, AddressOf W.CommonModule.InputControlNumeric
        tbx_set_code.ImeMode = Windows.Forms.ImeMode.Disable
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' Trim means " 12 " is checked and stored as "12".
        Dim code As String = tbx_set_code.Text.Trim
        ' A user set has a numeric code; anything else belongs to the fixed sets.
        If code = "" OrElse Not IsNumeric(code) Then
            MessageBox.Show("セット番号を数字で入力してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tbx_set_code.Focus()
            Exit Sub
        End If
        If tbx_name_char.Text = "" Then
            MessageBox.Show("禁則文字を入力してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tbx_name_char.Focus()
            Exit Sub
        End If
        For Each table As DataTable In New DataTable() {touched_user, touched_fixed}
            For Each row As DataRow In table.Rows
                ' The compare is between strings, so "05" and "5" count as different codes.
                ' Leaving out row_edit lets an edit keep its own code.
                If row IsNot Me.row_edit AndAlso CStr(row("set_code")) = code Then
                    MessageBox.Show("セット番号 " & code & " は登録済みです。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tbx_set_code.Focus()
                    Exit Sub
                End If
            Next
        Next

        If Me.row_edit Is Nothing Then
            Dim new_dr As DataRow = touched_user.NewRow
            new_dr("set_code") = code
            new_dr("name_char") = tbx_name_char.Text
            ' The new row goes straight into the caller's table. The caller reads it back through
            ' code_new.
            touched_user.Rows.Add(new_dr)
            code_new = code
        Else
            ' The edited row is changed in place, so the caller sees the new values at once.
            Me.row_edit("set_code") = code
            Me.row_edit("name_char") = tbx_name_char.Text
            code_edit = code
        End If

        ' Setting DialogResult closes the modal dialog. Every failed check exits before this line,
        ' so the dialog stays open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
