' DialogPassWordAddEdit: the handlers its constructor wires and the column names it writes.
Partial Public Class DialogPassWordAddEdit

    ''' <summary>
    ''' 新規は新パスワード入力、変更は旧パスワードの確認から始める
    ''' </summary>
    Private Sub DialogPassWordAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The old-password panel is moved onto the new-password panel's spot, so the two share one
        ' place, and isNew decides which of them and which button are visible.
        pnl_input.Location = pnl_new.Location
        pnl_new.Visible = isNew
        btn_set.Visible = isNew
        pnl_input.Visible = Not isNew
        btn_ok.Visible = Not isNew
        If isNew Then
            tbx_pw.Select()
        Else
            tbx_input.Select()
        End If
    End Sub

    ''' <summary>
    ''' 旧パスワードが一致すれば新パスワードの入力へ進む
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The stored password comes from the admin column for Admin and from lock_menu_pw for
        ' every other type, and only row 0 of dt is compared.
        Dim col As String = If(Me.type = FormGeneralPw.PwType.Admin, NameList.DB_COLUMN_nmADMIN_PW, NameList.DB_COLUMN_nmGENERAL_PW)
        ' On a mismatch the typed text is selected, so the next input replaces it.
        If tbx_input.Text <> CStr(dt.Rows(0)(col)) Then
            MessageBox.Show("エラー：パスワードが一致しません", "パスワード設定", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tbx_input.SelectAll()
            tbx_input.Focus()
            Exit Sub
        End If
        ' Only after a match is the check panel swapped for the new-password panel, which is the
        ' state Load sets up for a new password.
        pnl_input.Visible = False
        btn_ok.Visible = False
        pnl_new.Visible = True
        btn_set.Visible = True
        tbx_pw.Focus()
    End Sub

    ' MST_PW の列名 (DialogGeneralPwSetting の DB.PW_MST と同じ)
    Private NotInheritable Class NameList
        ''' <summary>
        ''' Column names of the password table, returned as fixed literals on every read.
        ''' </summary>
        Friend Shared ReadOnly Property DB_COLUMN_nmADMIN_PW() As String
            Get
                Return "admin"
            End Get
        End Property
        Friend Shared ReadOnly Property DB_COLUMN_nmGENERAL_PW() As String
            Get
                Return "lock_menu_pw"
            End Get
        End Property
    End Class

End Class
