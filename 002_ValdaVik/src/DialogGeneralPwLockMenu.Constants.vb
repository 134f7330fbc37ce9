' DialogGeneralPwLockMenu: the MST_PW columns, lock codes and SQL pieces its pieces use, the table name W.ClsConst.MST_PW.
Partial Class DialogGeneralPwLockMenu
    ''' <summary>
    ''' Column names of MST_PW; the same two texts appear as DB.PW_MST.NEW_PASS and NEW_USER in
    ''' DialogGeneralPwSetting.
    ''' </summary>
    Friend Shared ReadOnly Property str_AdminPw() As String
        Get
            Return "admin"
        End Get
    End Property
    Friend Shared ReadOnly Property str_StaffPw() As String
        Get
            Return "lock_menu_pw"
        End Get
    End Property
    Friend Shared ReadOnly Property str_ConfNokori() As String
        Get
            Return "登録の確認"
        End Get
    End Property
    ''' <summary>
    ''' Lock levels are kept as one-character strings, 2, 1 or 0, not as numbers.
    ''' </summary>
    Friend Shared ReadOnly Property str_Admin() As String
        Get
            Return "2"
        End Get
    End Property
    Friend Shared ReadOnly Property str_AdminAndStaff() As String
        Get
            Return "1"
        End Get
    End Property
    Friend Shared ReadOnly Property str_None() As String
        Get
            Return "0"
        End Get
    End Property
    ''' <summary>
    ''' The column that strUpdateCommon_NewFormat sets.
    ''' </summary>
    Friend Shared ReadOnly Property col_UpDate() As String
        Get
            Return "update_date"
        End Get
    End Property
    Friend Shared ReadOnly Property col_csvtoriconv() As String
        Get
            Return "csvtoriconv"
        End Get
    End Property
    Friend Shared ReadOnly Property col_nyukinprint() As String
        Get
            Return "nyukinprint"
        End Get
    End Property
    Friend Shared ReadOnly Property col_salesprint() As String
        Get
            Return "salesprint"
        End Get
    End Property
    Friend Shared ReadOnly Property col_analyzing() As String
        Get
            Return "analyzing"
        End Get
    End Property
    Friend Shared ReadOnly Property col_shireprint() As String
        Get
            Return "shireprint"
        End Get
    End Property
    Friend Shared ReadOnly Property col_syukkinprint() As String
        Get
            Return "syukkinprint"
        End Get
    End Property
    ''' <summary>
    ''' {0} takes the table and {1} the date column, so tbl_MST_PW and col_UpDate give UPDATE
    ''' &lt;table&gt; SET update_date = GETDATE(), stamping the server's time.
    ''' </summary>
    Friend Shared ReadOnly Property strUpdateCommon_NewFormat() As String
        Get
            Return "UPDATE {0} SET {1} = GETDATE()"
        End Get
    End Property
    ''' <summary>
    ''' Appended once per column: salesprint with 1 adds , salesprint = '1', and the leading comma
    ''' joins it to the SET list.
    ''' </summary>
    Friend Shared ReadOnly Property strUpdateCommon_SimpleFormat() As String
        Get
            Return ", {0} = '{1}'"
        End Get
    End Property
    ''' <summary>
    ''' On its own this matches every row, so the statement covers all rows of the table unless more
    ''' conditions follow it.
    ''' </summary>
    Friend Shared ReadOnly Property strUpdateCommon_WhereMST() As String
        Get
            Return " WHERE 1 = 1"
        End Get
    End Property
    Friend Shared ReadOnly Property tbl_MST_PW() As String
        Get
            Return Global.W.ClsConst.MST_PW
        End Get
    End Property
End Class
