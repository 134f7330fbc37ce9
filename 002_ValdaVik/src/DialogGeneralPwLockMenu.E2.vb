' DialogGeneralPwLockMenu: names its pieces use and none declares. Strings are the hidden table W.ap, the table name W.ad.MST_PW.
Partial Class DialogGeneralPwLockMenu
    Friend Shared ReadOnly Property str_AdminPw() As String
        Get
            Return Global.W.ap.PW_MST_NEW_PASS()
        End Get
    End Property
    Friend Shared ReadOnly Property str_StaffPw() As String
        Get
            Return Global.W.ap.PW_MST_NEW_USER()
        End Get
    End Property
    Friend Shared ReadOnly Property str_ConfNokori() As String
        Get
            Return Global.W.ap.str_ConfNokori()
        End Get
    End Property
    Friend Shared ReadOnly Property str_Admin() As String
        Get
            Return Global.W.ap.str_Admin()
        End Get
    End Property
    Friend Shared ReadOnly Property str_AdminAndStaff() As String
        Get
            Return Global.W.ap.str_AdminAndStaff()
        End Get
    End Property
    Friend Shared ReadOnly Property str_None() As String
        Get
            Return Global.W.ap.str_None()
        End Get
    End Property
    Friend Shared ReadOnly Property col_UpDate() As String
        Get
            Return Global.W.ap.col_UpDate()
        End Get
    End Property
    Friend Shared ReadOnly Property col_csvtoriconv() As String
        Get
            Return Global.W.ap.col_csvtoriconv()
        End Get
    End Property
    Friend Shared ReadOnly Property col_nyukinprint() As String
        Get
            Return Global.W.ap.col_nyukinprint()
        End Get
    End Property
    Friend Shared ReadOnly Property col_salesprint() As String
        Get
            Return Global.W.ap.col_salesprint()
        End Get
    End Property
    Friend Shared ReadOnly Property col_analyzing() As String
        Get
            Return Global.W.ap.col_analyzing()
        End Get
    End Property
    Friend Shared ReadOnly Property col_shireprint() As String
        Get
            Return Global.W.ap.col_shireprint()
        End Get
    End Property
    Friend Shared ReadOnly Property col_syukkinprint() As String
        Get
            Return Global.W.ap.col_syukkinprint()
        End Get
    End Property
    Friend Shared ReadOnly Property strUpdateCommon_NewFormat() As String
        Get
            Return Global.W.ap.strUpdateCommon_NewFormat()
        End Get
    End Property
    Friend Shared ReadOnly Property strUpdateCommon_SimpleFormat() As String
        Get
            Return Global.W.ap.strUpdateCommon_SimpleFormat()
        End Get
    End Property
    Friend Shared ReadOnly Property strUpdateCommon_WhereMST() As String
        Get
            Return Global.W.ap.strUpdateCommon_WhereMST()
        End Get
    End Property
    Friend Shared ReadOnly Property tbl_MST_PW() As String
        Get
            Return Global.W.ad.MST_PW
        End Get
    End Property
End Class
