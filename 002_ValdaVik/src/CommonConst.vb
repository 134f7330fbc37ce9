' CommonConst: column names, SQL pieces and texts of the lab format, hospital card, vaccine and inquiry template
' screens; M and MS read the hidden table W.ap.
Partial Friend Class CommonConst
    Friend Shared ReadOnly Property BTN_TEXT_EDIT() As String
        Get
            Return "変更"
        End Get
    End Property
    ''' <summary>
    ''' The CL_KENSA_DISP_ values are lower case with underscores, while the CL_MST_BLOOD_EXAM_
    ''' values further down are upper case.
    ''' </summary>
    Friend Shared ReadOnly Property CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE() As String
        Get
            Return "blood_exam_item_type"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_DEFAULT_USE_FLAG() As String
        Get
            Return "default_use_flag"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_DISP_STAT() As String
        Get
            Return "disp_stat"
        End Get
    End Property
    ''' <summary>
    ''' The property name says DISPLAY_DATA_NAME, but the column is kensa_disp_name; SQL and row
    ''' lookups must use the returned text.
    ''' </summary>
    Friend Shared ReadOnly Property CL_KENSA_DISP_DISPLAY_DATA_NAME() As String
        Get
            Return "kensa_disp_name"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_FORMAT_ORDER() As String
        Get
            Return "format_order"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_ID() As String
        Get
            Return "kensa_disp_id"
        End Get
    End Property
    ''' <summary>
    ''' This is not a case variant of the matching CL_MST_BLOOD_EXAM_ item code column: its value
    ''' has an extra exam_ word, so upper-casing it does not give the other name.
    ''' </summary>
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE() As String
        Get
            Return "medace_exam_item_code"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER() As String
        Get
            Return "medace_exam_item_lower"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME() As String
        Get
            Return "medace_exam_item_name"
        End Get
    End Property
    ''' <summary>
    ''' The _name_s column here and the testitem_name_s column below are separate: one says item,
    ''' the other testitem.
    ''' </summary>
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S() As String
        Get
            Return "medace_exam_item_name_s"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER() As String
        Get
            Return "medace_exam_item_upper"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S() As String
        Get
            Return "medace_exam_testitem_name_s"
        End Get
    End Property
    ''' <summary>
    ''' disp_order and format_order are two separate ordering columns, so check which one a sort
    ''' names.
    ''' </summary>
    Friend Shared ReadOnly Property CL_KENSA_DISP_ORDER() As String
        Get
            Return "disp_order"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE() As String
        Get
            Return "MEDACE_ITEM_CODE"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER() As String
        Get
            Return "MEDACE_ITEM_LOWER"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME() As String
        Get
            Return "MEDACE_ITEM_NAME"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER() As String
        Get
            Return "MEDACE_ITEM_UPPER"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_ORDER_NUMERIC() As String
        Get
            Return "ORDER_NUMERIC"
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_TYPE() As String
        Get
            Return "TYPE"
        End Get
    End Property
    ''' <summary>
    ''' This forwards to W.ClsConst.CONN_STR_1 on every read; ConstTable.CONNECTION_STRING,
    ''' DbConfig.con and Defs.ConnectionString read the same member.
    ''' </summary>
    Friend Shared ReadOnly Property CN_DB() As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    ''' <summary>
    ''' A single space used for joining text, so "A" &amp; CO_S &amp; "B" gives "A B".
    ''' </summary>
    Friend Shared ReadOnly Property CO_S() As String
        Get
            Return " "
        End Get
    End Property
    Friend Shared ReadOnly Property Column_Name_ID() As String
        Get
            Return "ID"
        End Get
    End Property
    Friend Shared ReadOnly Property Column_Name_INIT_TEXT() As String
        Get
            Return "INIT_TEXT"
        End Get
    End Property
    Friend Shared ReadOnly Property Column_Name_InquiryNO() As String
        Get
            Return "INQUIRY_NO"
        End Get
    End Property
    Friend Shared ReadOnly Property Column_Name_InquiryTitle() As String
        Get
            Return "INQUIRY_TITLE"
        End Get
    End Property
    ''' <summary>
    ''' This text begins with a particle, so it needs a subject in front: "ワクチン" &amp; KK001 gives
    ''' "ワクチンを削除しますか？".
    ''' </summary>
    Friend Shared ReadOnly Property KK001() As String
        Get
            Return "を削除しますか？"
        End Get
    End Property
    ''' <summary>
    ''' This is a suffix as well, so "削除" &amp; KK004 gives "削除の確認".
    ''' </summary>
    Friend Shared ReadOnly Property KK004() As String
        Get
            Return "の確認"
        End Get
    End Property
    ''' <summary>
    ''' M and MS call through to W.ap on each read, and nothing is stored in this class.
    ''' </summary>
    Friend Shared ReadOnly Property M() As String
        Get
            Return Global.W.ap.M()
        End Get
    End Property
    Friend Shared ReadOnly Property MS() As String
        Get
            Return Global.W.ap.MS()
        End Get
    End Property
    ''' <summary>
    ''' Same text as SystemName.MasterBloodExamItem, held as a separate literal, so the two must
    ''' change together.
    ''' </summary>
    Friend Shared ReadOnly Property MST_BLOOD_EXAM_ITEM() As String
        Get
            Return "MST_BLOOD_EXAM_ITEM"
        End Get
    End Property
    ''' <summary>
    ''' "all" and "default" are lower case, so comparisons against them must match that case unless
    ''' they ignore case.
    ''' </summary>
    Friend Shared ReadOnly Property MST_COM_VAL_ALL() As String
        Get
            Return "all"
        End Get
    End Property
    Friend Shared ReadOnly Property MST_COM_VAL_DEFAULT() As String
        Get
            Return "default"
        End Get
    End Property
    ''' <summary>
    ''' Unlike ConstSql.ORDER_BY, this has no surrounding spaces: "x" &amp; ORDER_BY &amp; "y" gives
    ''' "xORDER BYy", so callers add the spaces.
    ''' </summary>
    Friend Shared ReadOnly Property ORDER_BY() As String
        Get
            Return "ORDER BY"
        End Get
    End Property
    ''' <summary>
    ''' Same text as GeneralSpec.PCK6_BLD_EXAM_FRMT, held as a separate literal; keep the two equal.
    ''' </summary>
    Friend Shared ReadOnly Property PCK6_BLD_EXAM_FRMT() As String
        Get
            Return "PCK6"
        End Get
    End Property
    Friend Shared ReadOnly Property PCK6_BLD_TYPE_CELL() As String
        Get
            Return "CELL"
        End Get
    End Property
    ''' <summary>
    ''' The brackets are needed because Select is a VB keyword; the value has no trailing space, so
    ''' the caller adds one.
    ''' </summary>
    Friend Shared ReadOnly Property [SELECT]() As String
        Get
            Return "SELECT"
        End Get
    End Property
    Friend Shared ReadOnly Property Text_Samples_Add() As String
        Get
            Return "ワクチンの追加"
        End Get
    End Property
    Friend Shared ReadOnly Property Text_Samples_Edit() As String
        Get
            Return "ワクチンの変更"
        End Get
    End Property
End Class
