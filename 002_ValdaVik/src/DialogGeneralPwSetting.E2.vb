' DialogGeneralPwSetting: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W, the key W.ad.CryptKey.
Partial Class DialogGeneralPwSetting
    Friend Shared ReadOnly Property msg_ins() As String
        Get
            Return Global.W.ap.msg_ins()
        End Get
    End Property
    Friend Shared ReadOnly Property info_notic() As String
        Get
            Return Global.W.ap.info_notic()
        End Get
    End Property
    Friend Shared ReadOnly Property insert_admin() As String
        Get
            Return Global.W.ap.insert_admin()
        End Get
    End Property
    Friend Shared ReadOnly Property info_warn() As String
        Get
            Return Global.W.ap.info_warn()
        End Get
    End Property
    Friend Shared ReadOnly Property btn_disp_noset() As String
        Get
            Return Global.W.ap.btn_disp_noset()
        End Get
    End Property
    Friend Shared ReadOnly Property btn_disp_set() As String
        Get
            Return Global.W.ap.btn_disp_set()
        End Get
    End Property
    Friend Shared ReadOnly Property btn_regi_new() As String
        Get
            Return Global.W.ap.btn_regi_new()
        End Get
    End Property
    Friend Shared ReadOnly Property btn_regi_edit() As String
        Get
            Return Global.W.ap.btn_regi_edit()
        End Get
    End Property
    Friend Shared ReadOnly Property key() As String
        Get
            Return Global.W.ad.CryptKey
        End Get
    End Property
    Private NotInheritable Class DB
        Friend NotInheritable Class PW_MST
            Friend Shared ReadOnly Property NEW_PASS() As String
                Get
                    Return Global.W.ap.PW_MST_NEW_PASS()
                End Get
            End Property
            Friend Shared ReadOnly Property NEW_USER() As String
                Get
                    Return Global.W.ap.PW_MST_NEW_USER()
                End Get
            End Property
        End Class
    End Class
    Private NotInheritable Class AP
        Friend Shared ReadOnly Property SQLServerConnectionString() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PW() As String
            Get
                Return Global.W.ad.MST_PW
            End Get
        End Property
    End Class
End Class
