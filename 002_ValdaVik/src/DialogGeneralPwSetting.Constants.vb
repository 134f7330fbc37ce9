' DialogGeneralPwSetting: the messages, captions and MST_PW columns its pieces use, the connection W.ClsConst.CONN_STR_1, the key
' W.ad.CryptKey.
Partial Class DialogGeneralPwSetting
    ''' <summary>
    ''' Confirmation question asking whether to register the password.
    ''' </summary>
    Friend Shared ReadOnly Property msg_ins() As String
        Get
            Return "パスワードを登録します。よろしいですか？"
        End Get
    End Property
    Friend Shared ReadOnly Property info_notic() As String
        Get
            Return "確認"
        End Get
    End Property
    ''' <summary>
    ''' Tells the user to set the administrator password first.
    ''' </summary>
    Friend Shared ReadOnly Property insert_admin() As String
        Get
            Return "先に管理者パスワードを設定してください。"
        End Get
    End Property
    Friend Shared ReadOnly Property info_warn() As String
        Get
            Return "注意"
        End Get
    End Property
    ''' <summary>
    ''' Status captions: 未設定 for not set, 設定済み for already set.
    ''' </summary>
    Friend Shared ReadOnly Property btn_disp_noset() As String
        Get
            Return "未設定"
        End Get
    End Property
    Friend Shared ReadOnly Property btn_disp_set() As String
        Get
            Return "設定済み"
        End Get
    End Property
    ''' <summary>
    ''' Button captions: 新規設定 for a first setting, 変更 for a change.
    ''' </summary>
    Friend Shared ReadOnly Property btn_regi_new() As String
        Get
            Return "新規設定"
        End Get
    End Property
    Friend Shared ReadOnly Property btn_regi_edit() As String
        Get
            Return "変更"
        End Get
    End Property
    ''' <summary>
    ''' Forwards W.ad.CryptKey on every read; nothing is stored in this class.
    ''' </summary>
    Friend Shared ReadOnly Property key() As String
        Get
            Return Global.W.ad.CryptKey
        End Get
    End Property
    ''' <summary>
    ''' Column names of MST_PW, the same texts as str_AdminPw and str_StaffPw in
    ''' DialogGeneralPwLockMenu.
    ''' </summary>
    Private NotInheritable Class DB
        Friend NotInheritable Class PW_MST
            Friend Shared ReadOnly Property NEW_PASS() As String
                Get
                    Return "admin"
                End Get
            End Property
            Friend Shared ReadOnly Property NEW_USER() As String
                Get
                    Return "lock_menu_pw"
                End Get
            End Property
        End Class
    End Class
    ''' <summary>
    ''' The same connection string and MST_PW table name that DialogGeneralPwLockMenu and the other
    ''' dialogs read from W.ClsConst.
    ''' </summary>
    Private NotInheritable Class AP
        Friend Shared ReadOnly Property SQLServerConnectionString() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PW() As String
            Get
                Return Global.W.ClsConst.MST_PW
            End Get
        End Property
    End Class
End Class
