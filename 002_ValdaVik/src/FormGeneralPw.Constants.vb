' FormGeneralPw: the MST_PW query and the messages its pieces use, the connection W.ClsConst.CONN_STR_1, the key W.ad.CryptKey.
Partial Class FormGeneralPw
    Friend Shared ReadOnly Property SQL_SELECT() As String
        Get
            ' Only the select list is returned, with no FROM clause, so the caller must append the
            ' table and any condition before the text can run.
            Return "SELECT *"
        End Get
    End Property
    Friend Shared ReadOnly Property DB_CONN() As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    Friend Shared ReadOnly Property UK() As String
        Get
            ' Passes W.ad.CryptKey through on each read.
            Return Global.W.ad.CryptKey
        End Get
    End Property
    ''' <summary>
    ''' These are fixed message texts, not lookups through W.ap.
    ''' </summary>
    Private NotInheritable Class Resource
        Friend Shared ReadOnly Property GeneralPwMsg() As String
            Get
                Return "パスワードを設定しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenuNoPwMsg() As String
            Get
                Return "管理者パスワードが設定されていません。先にパスワード設定で管理者パスワードを設定してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenuNoPwCaption() As String
            Get
                Return "ロックメニュー設定"
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenu() As String
            Get
                Return "ロックメニューを設定しました。"
            End Get
        End Property
    End Class
End Class
