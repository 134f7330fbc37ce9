Partial Class FormDmComment

    Private Shared ReadOnly Property CNCT_STR As String
        Get
            Return Global.W.ad.W
        End Get
    End Property

    Private Const SqlSelect As String = "SELECT * FROM "
    Private Const QUOTE As String = "'"
    Private Const cms As String = ", "
    Private Const eq As String = " = "
    Private Const lpa As String = " ("
    Private Const rpa As String = ")"
    Private Const vls As String = ") VALUES ("
    Private Const del As String = "DELETE "
    Private Const frm As String = "FROM "
    Private Const ins As String = "INSERT "
    Private Const into As String = "INTO "
    Private Const cmt As String = ";"

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly COL_CO_ID As String = CStr(Global.W.ap.COL_CO_ID)
    Private Shared ReadOnly COL_CO_ID_DESC As String = CStr(Global.W.ap.COL_CO_ID_DESC)
    Private Shared ReadOnly COL_CO_ID_SQL As String = CStr(Global.W.ap.COL_CO_ID_SQL)
    Private Shared ReadOnly COL_CO_SYO As String = CStr(Global.W.ap.COL_CO_SYO)
    Private Shared ReadOnly COL_CO_KAI As String = CStr(Global.W.ap.COL_CO_KAI)
    Private Shared ReadOnly COL_KOFU_AGE As String = CStr(Global.W.ap.COL_KOFU_AGE)
    Private Shared ReadOnly FLT_CO_TYPE As String = CStr(Global.W.ap.FLT_CO_TYPE)
    Private Shared ReadOnly DISP_KBN_A As String = CStr(Global.W.ap.DISP_KBN_A)
    Private Shared ReadOnly DISP_KBN_H As String = CStr(Global.W.ap.DISP_KBN_H)
    Private Shared ReadOnly DISP_KBN_G As String = CStr(Global.W.ap.DISP_KBN_G)
    Private Shared ReadOnly DISP_KBN_P As String = CStr(Global.W.ap.DISP_KBN_P)
    Private Shared ReadOnly DISP_KBN_OG As String = CStr(Global.W.ap.DISP_KBN_OG)
    Private Shared ReadOnly DISP_KBN_OR As String = CStr(Global.W.ap.DISP_KBN_OR)
    Private Shared ReadOnly M_YESNO_RETURN As String = CStr(Global.W.ap.M_YESNO_RETURN)
    Private Shared ReadOnly M_YESNO_RETURN_TITLE As String = CStr(Global.W.ap.M_YESNO_RETURN_TITLE)
    Private Shared ReadOnly M_YESNO_TITLE As String = CStr(Global.W.ap.M_YESNO_TITLE)
    Private Shared ReadOnly M_YESNO_UPDATE As String = CStr(Global.W.ap.M_YESNO_UPDATE)
    Private Shared ReadOnly NOTICE_DELETE_CHECK As String = CStr(Global.W.ap.NOTICE_DELETE_CHECK)
    Private Shared ReadOnly NOTICE_DELETE_CHECK2 As String = CStr(Global.W.ap.NOTICE_DELETE_CHECK2)
    Private Shared ReadOnly NOTICE_DELETE_SAVE_ERROR As String = CStr(Global.W.ap.NOTICE_DELETE_SAVE_ERROR)
    Private Shared ReadOnly NOTICE_DELETE_TITLE As String = CStr(Global.W.ap.NOTICE_DELETE_TITLE)
    Private Shared ReadOnly NOTICE_NOTE_DB_DELETE_SUCESS As String = CStr(Global.W.ap.NOTICE_NOTE_DB_DELETE_SUCESS)
    Private Shared ReadOnly NOTICE_NOTE_DB_INSERT_SUCESS As String = CStr(Global.W.ap.NOTICE_NOTE_DB_INSERT_SUCESS)
    Private Shared ReadOnly NOTICE_NOTE_DB_UPDATE_SUCESS As String = CStr(Global.W.ap.NOTICE_NOTE_DB_UPDATE_SUCESS)
    Private Shared ReadOnly NOTICE_NOTE_DM_CO As String = CStr(Global.W.ap.NOTICE_NOTE_DM_CO)
    Private Shared ReadOnly NOTICE_NOTE_ROW_NO_SELECTED As String = CStr(Global.W.ap.NOTICE_NOTE_ROW_NO_SELECTED)

End Class
