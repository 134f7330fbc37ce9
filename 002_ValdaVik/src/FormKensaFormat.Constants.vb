Partial Class FormKensaFormat

    ''' <summary>
    ''' Read from W.ClsConst.CONN_STR_1 on every access rather than copied into a field.
    ''' </summary>
    Private Shared ReadOnly Property DB_CONNECTION_STRING As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' WHERE and COMMA are joined between clause parts. These four are compile-time constants,
    ''' unlike the Shared ReadOnly fields below, which are set once when the class's shared fields
    ''' are initialized.
    ''' </summary>
    Private Const WHERE As String = " WHERE "
    Private Const COMMA As String = ","
    ''' <summary>
    ''' SELECT_MAX, a column name, CLOSE_AS_MAX_NO_FROM and a table make a query such as SELECT
    ''' MAX(CRC_KEY) AS MAX_NO FROM PCK6_BLD_EXAM_NAME. Its single result column is read as MAX_NO.
    ''' </summary>
    Private Const SELECT_MAX As String = "SELECT MAX("
    Private Const EMPTY_STRING As String = ""

    ' 列名・SQLの部品・文字列 (番号だけの名前は隠しテキスト W.ap)
    Private Shared ReadOnly BLOOD_EXAM_FORMAT_COLUMNS_1 As String = " (CRC_KEY"
    ''' <summary>
    ''' Joined in order after _1, the four format pieces give (CRC_KEY, ROW_NUM_IN_FORMAT,
    ''' NORMAL_MAX_VAL, NORMAL_MIN_VAL). Only the first piece opens the parenthesis and only the
    ''' last closes it.
    ''' </summary>
    Private Shared ReadOnly BLOOD_EXAM_FORMAT_COLUMNS_2 As String = ", ROW_NUM_IN_FORMAT"
    Private Shared ReadOnly BLOOD_EXAM_FORMAT_COLUMNS_3 As String = ", NORMAL_MAX_VAL"
    Private Shared ReadOnly BLOOD_EXAM_FORMAT_COLUMNS_4 As String = ", NORMAL_MIN_VAL)"
    ''' <summary>
    ''' Likewise the three name pieces give (LOCAL_FORMAT_NAME, IS_LOCAL_FORMAT, DSP_SEQ), so all
    ''' three must be used, in this order.
    ''' </summary>
    Private Shared ReadOnly BLOOD_EXAM_NAME_COLUMNS_1 As String = " (LOCAL_FORMAT_NAME"
    Private Shared ReadOnly BLOOD_EXAM_NAME_COLUMNS_2 As String = ", IS_LOCAL_FORMAT"
    Private Shared ReadOnly BLOOD_EXAM_NAME_COLUMNS_3 As String = ", DSP_SEQ)"
    Private Shared ReadOnly CLOSE_AS_MAX_NO_FROM As String = ") AS MAX_NO FROM "
    Private Shared ReadOnly CRC_KEY_EQUAL As String = "CRC_KEY = "
    ''' <summary>
    ''' This is a complete WHERE clause ending in CRC_KEY = , so the key value is appended straight
    ''' after it. The separate WHERE constant must not be added in front of it.
    ''' </summary>
    Private Shared ReadOnly CRC_KEY_EQUAL_AND_PCK6_BLD_EXAM_FRMT As String = " WHERE LOCAL_FORMAT_NAME = '@00' AND CRC_KEY = "
    Private Shared ReadOnly C_CHECK_COL As String = "IS_LOCAL_FORMAT"
    Private Shared ReadOnly DELETE_FROM_WHERE As String = "DELETE FROM "
    ''' <summary>
    ''' The W.ap values are copied with CStr once, during shared initialization. These fields
    ''' therefore keep whatever text W.ap held at that moment.
    ''' </summary>
    Private Shared ReadOnly DIALOG_TITLE_16 As String = CStr(Global.W.ap.DIALOG_TITLE_16)
    ''' <summary>
    ''' DSP_SEQ and IS_UPDATE_MST start with a comma, so they must follow another assignment after
    ''' SQL_SET rather than come first.
    ''' </summary>
    Private Shared ReadOnly DSP_SEQ As String = ", DSP_SEQ = "
    Private Shared ReadOnly IS_NOT_NULL As String = " IS NOT NULL"
    Private Shared ReadOnly IS_UPDATE_MST As String = ", IS_LOCAL_FORMAT = "
    Private Shared ReadOnly K_CRC_KEY As String = "CRC_KEY"
    Private Shared ReadOnly K_DISPLAY_ORDER As String = "DISPLAY_ORDER"
    Private Shared ReadOnly K_Dsp_Digit As String = "DSP_DIGIT"
    Private Shared ReadOnly K_INTERNAL_FORMAT_NUM As String = "INTERNAL_FORMAT_NUM"
    Private Shared ReadOnly K_IS_LOCAL_FORMAT As String = "IS_LOCAL_FORMAT"
    Private Shared ReadOnly K_KENSA_CRC_KEY As String = "KENSA_CRC_KEY"
    Private Shared ReadOnly K_KENSA_NAME As String = "KENSA_NAME"
    Private Shared ReadOnly K_KENSA_TXT_DATA_NAME As String = "KENSA_TXT_DATA_NAME"
    Private Shared ReadOnly K_LOCAL_FORMAT_NAME As String = "LOCAL_FORMAT_NAME"
    Private Shared ReadOnly K_Max_Digit As String = "MAX_DIGIT"
    Private Shared ReadOnly K_NORMAL_MAX_VAL As String = "NORMAL_MAX_VAL"
    Private Shared ReadOnly K_NORMAL_MIN_VAL As String = "NORMAL_MIN_VAL"
    Private Shared ReadOnly K_ROW_NUM_IN_FORMAT As String = "ROW_NUM_IN_FORMAT"
    Private Shared ReadOnly K_ROW_NUM_IN_LOCAL_FORMAT As String = "ROW_NUM_IN_LOCAL_FORMAT"
    ''' <summary>
    ''' K_TXT_STRING names the same column as K_LOCAL_FORMAT_NAME.
    ''' </summary>
    Private Shared ReadOnly K_TXT_STRING As String = "LOCAL_FORMAT_NAME"
    ''' <summary>
    ''' Opens a quoted literal, so the caller must append the name and then a closing apostrophe.
    ''' </summary>
    Private Shared ReadOnly LOCAL_FORMAT_NAME_EQUAL As String = "LOCAL_FORMAT_NAME = '"
    Private Shared ReadOnly MESSAGE_22 As String = CStr(Global.W.ap.MESSAGE_22)
    Private Shared ReadOnly MESSAGE_243 As String = CStr(Global.W.ap.MESSAGE_243)
    Private Shared ReadOnly MESSAGE_244 As String = CStr(Global.W.ap.MESSAGE_244)
    Private Shared ReadOnly MESSAGE_245 As String = CStr(Global.W.ap.MESSAGE_245)
    Private Shared ReadOnly MESSAGE_246 As String = CStr(Global.W.ap.MESSAGE_246)
    Private Shared ReadOnly MESSAGE_256 As String = CStr(Global.W.ap.MESSAGE_256)
    Private Shared ReadOnly MESSAGE_257 As String = CStr(Global.W.ap.MESSAGE_257)
    Private Shared ReadOnly MESSAGE_258 As String = CStr(Global.W.ap.MESSAGE_258)
    Private Shared ReadOnly MESSAGE_259 As String = CStr(Global.W.ap.MESSAGE_259)
    Private Shared ReadOnly MESSAGE_260 As String = CStr(Global.W.ap.MESSAGE_260)
    Private Shared ReadOnly MESSAGE_261 As String = CStr(Global.W.ap.MESSAGE_261)
    Private Shared ReadOnly MESSAGE_4 As String = CStr(Global.W.ap.MESSAGE_4)
    Private Shared ReadOnly MESSAGE_5 As String = CStr(Global.W.ap.MESSAGE_5)
    Private Shared ReadOnly MESSAGE_83 As String = CStr(Global.W.ap.MESSAGE_83)
    Private Shared ReadOnly MESSAGE_SAVE_ERROR As String = "検査フォーマットを保存できませんでした。"
    Private Shared ReadOnly PCK6_BLD_EXAM_NAME As String = "PCK6_BLD_EXAM_NAME"
    ''' <summary>
    ''' A semicolon, the SQL statement separator, which lets several statements share one command
    ''' text.
    ''' </summary>
    Private Shared ReadOnly QUO_COMMA As String = ";"
    ''' <summary>
    ''' Example: QuotedStrSQL, PCK6_BLD_EXAM_NAME and the three name pieces give INSERT INTO
    ''' PCK6_BLD_EXAM_NAME (LOCAL_FORMAT_NAME, IS_LOCAL_FORMAT, DSP_SEQ), ready for a VALUES list.
    ''' </summary>
    Private Shared ReadOnly QuotedStrSQL As String = "INSERT INTO "
    Private Shared ReadOnly READING_26 As String = CStr(Global.W.ap.READING_26)
    Private Shared ReadOnly READING_27 As String = CStr(Global.W.ap.READING_27)
    Private Shared ReadOnly SELECT_AND_FROM As String = "SELECT * FROM "
    Private Shared ReadOnly SELECT_KENSA_CRC_KEY As String = "SELECT CRC_KEY FROM "
    ''' <summary>
    ''' Holds the same text as DELETE_FROM_WHERE. The table name follows directly, and any condition
    ''' is added separately.
    ''' </summary>
    Private Shared ReadOnly SQL_DELETE_BLOOD_EXAM_FORMAT As String = "DELETE FROM "
    Private Shared ReadOnly SQL_SET As String = " SET "
    Private Shared ReadOnly SQL_UPDATE_BLOOD_EXAM_FORMAT As String = "UPDATE "
    Private Shared ReadOnly STRING_67 As String = CStr(Global.W.ap.STRING_67)
    Private Shared ReadOnly STRING_68 As String = CStr(Global.W.ap.STRING_68)
    Private Shared ReadOnly STRING_69 As String = CStr(Global.W.ap.STRING_69)
    Private Shared ReadOnly T_NUMERIC As String = "数値"

    ''' <summary>ドロップダウン (DropDownItemKensa) で選ばれた項目</summary>
    Private NotInheritable Class [ENUM]
        ''' <summary>
        ''' The values are set explicitly, so converting between this enum and Integer keeps Cancel
        ''' as 0 and Book as 1 whatever the member order.
        ''' </summary>
        Friend Enum DDITEM_KENSA_MASTER As Integer
            Cancel = 0
            Book = 1
        End Enum
    End Class

End Class
