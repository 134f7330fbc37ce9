Partial Public Class DialogPassWordAddEdit
    ''' <summary>
    ''' Table whose first row receives the new password, so it must hold at least one row before
    ''' btn_set is clicked.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Chooses which password column btn_set writes into.
    ''' </summary>
    Private type As FormGeneralPw.PwType
    Private isNew As Boolean = True

    Public Sub New(ByVal dt_pw As DataTable, ByVal mode As FormGeneralPw.PwType, ByVal is_new As Boolean)
        InitializeComponent()
        Me.dt = dt_pw
        Me.type = mode
        Me.isNew = is_new
        Me.Width = 346
        ' The Load and OK-click handlers are attached here at run time, not through Handles
        ' clauses.
        AddHandler Me.Load, AddressOf DialogPassWordAddEdit_Load
        AddHandler btn_ok.Click, AddressOf btn_ok_Click
    End Sub

    Private Sub btn_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_set.Click
        Dim pw As String = tbx_pw.Text
        Dim pw2 As String = tbx_pw_again.Text
        ' The format check runs before the match check, so an invalid pair gets the format warning
        ' even if the two entries differ.
        If Not pwIchiran(pw) Then
            MessageBox.Show("パスワードは英数字４～１２文字までで設定して下さい。", "パスワード設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If pw <> pw2 Then
            MessageBox.Show("エラー：パスワードが一致しません", "パスワード設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only Admin and Staff write a column; any other type value leaves the row unchanged but
        ' still closes the dialog with OK.
        Select Case Me.type
            Case FormGeneralPw.PwType.Admin
                dt.Rows(0)(NameList.DB_COLUMN_nmADMIN_PW) = pw
            Case FormGeneralPw.PwType.Staff
                dt.Rows(0)(NameList.DB_COLUMN_nmGENERAL_PW) = pw
        End Select
        ' Setting DialogResult closes the dialog when it is shown modally, and the caller reads
        ' the edited row from the shared table.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Returns True only when the text has at least 4 characters, every one in 0-9, a-z or A-Z; for
    ''' example "ab12" passes, "abc" fails on length and "ab_1" fails at the underscore.
    ''' </summary>
    Private Function pwIchiran(ByVal pw As String) As Boolean
        ' 全角英数字不参加
        If ContainZenkaku(pw) Then
            Return False
        End If

        ' 4未満の場合
        If pw.Length < 4 Then
            Return False
        End If

        For Each c As Char In pw.ToCharArray()
            ' The empty branches accept the character, and anything else ends the check with
            ' False.
            If c >= "0"c AndAlso c <= "9"c Then
            ElseIf c >= "a"c AndAlso c <= "z"c Then
            ElseIf c >= "A"c AndAlso c <= "Z"c Then
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' When a letter or digit key is released and the box holds exactly 12 characters, focus jumps
    ''' to the confirmation box.
    ''' </summary>
    Private Sub tbx_pw_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbx_pw.KeyUp
        '数字だったら
        If (CType(e.KeyCode, Integer) >= CInt(Keys.D0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.D9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.NumPad0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.NumPad9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.A) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.Z)) Then
            If tbx_pw.Text.Length = 12 Then
                tbx_pw_again.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same rule as the first box, moving focus on to btn_set.
    ''' </summary>
    Private Sub tbx_pw_again_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbx_pw_again.KeyUp
        '数字だったら
        If (CType(e.KeyCode, Integer) >= CInt(Keys.D0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.D9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.NumPad0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.NumPad9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.A) And CType(e.KeyCode, Integer) <= CInt(Keys.Z)) Then
            If tbx_pw_again.Text.Length = 12 Then
                btn_set.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same 12-character rule, moving focus to btn_ok.
    ''' </summary>
    Private Sub tbx_input_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbx_input.KeyUp
        '数字だったら
        If (CType(e.KeyCode, Integer) >= CInt(Keys.D0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.D9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.NumPad0) AndAlso CType(e.KeyCode, Integer) <= CInt(Keys.NumPad9)) OrElse (CType(e.KeyCode, Integer) >= CInt(Keys.A) And CType(e.KeyCode, Integer) <= CInt(Keys.Z)) Then
            If tbx_input.Text.Length = 12 Then
                btn_ok.Focus()
            End If
        End If
    End Sub

End Class
