' CommonConst: the hidden string table W.ap under another name; each member reads W.ap's entry.
Partial Friend Class CommonConst
    Friend Shared ReadOnly Property BTN_TEXT_EDIT() As String
        Get
            Return Global.W.ap.BTN_TEXT_EDIT()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_DEFAULT_USE_FLAG() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_DEFAULT_USE_FLAG()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_DISP_STAT() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_DISP_STAT()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_DISPLAY_DATA_NAME() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_DISPLAY_DATA_NAME()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_FORMAT_ORDER() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_FORMAT_ORDER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_ID() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_ID()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_KENSA_DISP_ORDER() As String
        Get
            Return Global.W.ap.CL_KENSA_DISP_ORDER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_ORDER_NUMERIC() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_ORDER_NUMERIC()
        End Get
    End Property
    Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_TYPE() As String
        Get
            Return Global.W.ap.CL_MST_BLOOD_EXAM_TYPE()
        End Get
    End Property
    Friend Shared ReadOnly Property CN_DB() As String
        Get
            Return Global.W.ap.CN_DB()
        End Get
    End Property
    Friend Shared ReadOnly Property CO_S() As String
        Get
            Return Global.W.ap.CO_S()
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
    Friend Shared ReadOnly Property KK001() As String
        Get
            Return Global.W.ap.KK001()
        End Get
    End Property
    Friend Shared ReadOnly Property KK004() As String
        Get
            Return Global.W.ap.KK004()
        End Get
    End Property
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
    Friend Shared ReadOnly Property MST_BLOOD_EXAM_ITEM() As String
        Get
            Return Global.W.ap.MST_BLOOD_EXAM_ITEM()
        End Get
    End Property
    Friend Shared ReadOnly Property MST_COM_VAL_ALL() As String
        Get
            Return Global.W.ap.MST_COM_VAL_ALL()
        End Get
    End Property
    Friend Shared ReadOnly Property MST_COM_VAL_DEFAULT() As String
        Get
            Return Global.W.ap.MST_COM_VAL_DEFAULT()
        End Get
    End Property
    Friend Shared ReadOnly Property ORDER_BY() As String
        Get
            Return Global.W.ap.ORDER_BY()
        End Get
    End Property
    Friend Shared ReadOnly Property PCK6_BLD_EXAM_FRMT() As String
        Get
            Return Global.W.ap.PCK6_BLD_EXAM_FRMT()
        End Get
    End Property
    Friend Shared ReadOnly Property PCK6_BLD_TYPE_CELL() As String
        Get
            Return Global.W.ap.PCK6_BLD_TYPE_CELL()
        End Get
    End Property
    Friend Shared ReadOnly Property [SELECT]() As String
        Get
            Return Global.W.ap.[SELECT]()
        End Get
    End Property
    Friend Shared ReadOnly Property Text_Samples_Add() As String
        Get
            Return Global.W.ap.Text_Samples_Add()
        End Get
    End Property
    Friend Shared ReadOnly Property Text_Samples_Edit() As String
        Get
            Return Global.W.ap.Text_Samples_Edit()
        End Get
    End Property
End Class
