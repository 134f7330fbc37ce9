Partial Class FormDmComment

    ''' <summary>
    ''' CNCT_STR forwards to W.ClsConst.CONN_STR_1 on every access and keeps no copy, so the form
    ''' always uses that member's current value.
    ''' </summary>
    Private Shared ReadOnly Property CNCT_STR As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' The SQL fragments carry their own spacing. SqlSelect &amp; "T" gives "SELECT * FROM T", and
    ''' ins &amp; into &amp; "T" &amp; lpa &amp; "A" &amp; vls &amp; "1" &amp; rpa gives "INSERT
    ''' INTO T (A) VALUES (1)". Trimming or adding a space in any fragment changes every statement
    ''' built from them.
    ''' </summary>
    Private Const SqlSelect As String = "SELECT * FROM "
    ''' <summary>
    ''' QUOTE surrounds text literals: QUOTE &amp; "A" &amp; QUOTE gives 'A'.
    ''' </summary>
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

    ' 文字列と列名
    Private Shared ReadOnly COL_CO_ID As String = "ID"
    ''' <summary>
    ''' COL_CO_ID_DESC is a full ordering expression rather than a bare column, so it can serve
    ''' directly as a sort string that lists the highest ID first. COL_CO_ID and COL_CO_ID_SQL hold
    ''' the same text.
    ''' </summary>
    Private Shared ReadOnly COL_CO_ID_DESC As String = "ID DESC"
    Private Shared ReadOnly COL_CO_ID_SQL As String = "ID"
    Private Shared ReadOnly COL_CO_SYO As String = "TITLE"
    Private Shared ReadOnly COL_CO_KAI As String = "TEXT_HEADER"
    Private Shared ReadOnly COL_KOFU_AGE As String = "TEXT_COMMENT"
    ''' <summary>
    ''' COL_CO_TYPE is a Const while its neighbours are Shared ReadOnly. Both are fixed, but only
    ''' the Const can appear inside other constant expressions or attributes.
    ''' </summary>
    Private Const COL_CO_TYPE As String = "TYPE"
    ''' <summary>
    ''' FLT_CO_TYPE leaves its quote open. The caller appends the value and then QUOTE, so for value
    ''' X the filter reads TYPE = 'X'.
    ''' </summary>
    Private Shared ReadOnly FLT_CO_TYPE As String = "TYPE = '"
    Private Shared ReadOnly DISP_KBN_A As String = "ワクチン"
    Private Shared ReadOnly DISP_KBN_H As String = "健康診断"
    Private Shared ReadOnly DISP_KBN_G As String = "誕生日"
    Private Shared ReadOnly DISP_KBN_P As String = "フィラリア"
    Private Shared ReadOnly DISP_KBN_OG As String = "お礼（初診）"
    Private Shared ReadOnly DISP_KBN_OR As String = "お礼（再診）"
    Private Shared ReadOnly M_YESNO_RETURN As String = "変更内容が保存されていません。閉じてもよろしいですか？"
    Private Shared ReadOnly M_YESNO_RETURN_TITLE As String = "確認"
    Private Shared ReadOnly M_YESNO_TITLE As String = "保存の確認"
    Private Shared ReadOnly M_YESNO_UPDATE As String = "DMコメントを保存します。よろしいですか？"
    ''' <summary>
    ''' NOTICE_DELETE_CHECK and NOTICE_DELETE_CHECK2 are the opening and closing halves of one
    ''' confirmation text, placed before and after an item's name: CHECK &amp; "T" &amp; CHECK2 puts
    ''' T between the brackets, followed by the question.
    ''' </summary>
    Private Shared ReadOnly NOTICE_DELETE_CHECK As String = "「"
    Private Shared ReadOnly NOTICE_DELETE_CHECK2 As String = "」を削除します。よろしいですか？"
    Private Shared ReadOnly NOTICE_DELETE_SAVE_ERROR As String = "コメント種別ごとに1件以上のコメントが必要です。"
    Private Shared ReadOnly NOTICE_DELETE_TITLE As String = "削除の確認"
    Private Shared ReadOnly NOTICE_NOTE_DB_DELETE_SUCESS As String = "DMコメントを削除しました。"
    Private Shared ReadOnly NOTICE_NOTE_DB_INSERT_SUCESS As String = "DMコメントを追加しました。"
    Private Shared ReadOnly NOTICE_NOTE_DB_UPDATE_SUCESS As String = "DMコメントを変更しました。"
    Private Shared ReadOnly NOTICE_NOTE_DM_CO As String = "DMコメント"
    Private Shared ReadOnly NOTICE_NOTE_ROW_NO_SELECTED As String = "コメントを選択してください。"

End Class
