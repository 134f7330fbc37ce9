' DialogEtcOption: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class DialogEtcOption

    Private NotInheritable Class MsgOpMst
        Friend Shared ReadOnly Property MST0301() As String
            Get
                Return Global.W.ap.MST0301()
            End Get
        End Property
    End Class

    Private NotInheritable Class MsgTitle
        Friend Shared ReadOnly Property CONFIRM() As String
            Get
                Return Global.W.ap.CONFIRM()
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property CONST_PC() As String
        Get
            Return Global.W.ap.CONST_PC()
        End Get
    End Property

    Private Shared ReadOnly Property EXCEL_FORMAT_JYUDO_FOLDER() As String
        Get
            Return Global.W.ap.EXCEL_FORMAT_JYUDO_FOLDER()
        End Get
    End Property

    Private Shared ReadOnly Property EXCEL_FORMAT_JYUDO_PARAM() As String
        Get
            Return Global.W.ap.EXCEL_FORMAT_JYUDO_PARAM()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick() As String
        Get
            Return Global.W.ap.INI_EXCEL_IP_FORMAT_bemfleftpick()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick_hem() As String
        Get
            Return Global.W.ap.INI_EXCEL_IP_FORMAT_bemfleftpick_hem()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick() As String
        Get
            Return Global.W.ap.INI_EXCEL_IP_FORMAT_bemfrightpick()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick_hem() As String
        Get
            Return Global.W.ap.INI_EXCEL_IP_FORMAT_bemfrightpick_hem()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXEL_IP_FORMAT() As String
        Get
            Return Global.W.ap.INI_EXEL_IP_FORMAT()
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXEL_IP_FORMAT_PARAM() As String
        Get
            Return Global.W.ap.INI_EXEL_IP_FORMAT_PARAM()
        End Get
    End Property

    Private Shared ReadOnly Property INI_TAG_TITLE_COMMENT() As String
        Get
            Return Global.W.ap.INI_TAG_TITLE_COMMENT()
        End Get
    End Property

    Private Shared ReadOnly Property INI_TAG_TITLE_SECTION_BEGIN() As String
        Get
            Return Global.W.ap.INI_TAG_TITLE_SECTION_BEGIN()
        End Get
    End Property

    Private Shared ReadOnly Property INI_VAL_BLANK() As String
        Get
            Return Global.W.ap.INI_VAL_BLANK()
        End Get
    End Property

    Private Shared ReadOnly Property SET_PARAM_IPFORMAT_DEFAULT_PATH() As String
        Get
            Return Global.W.ap.SET_PARAM_IPFORMAT_DEFAULT_PATH()
        End Get
    End Property

    Private Shared ReadOnly Property VB_EQUALITY() As String
        Get
            Return Global.W.ap.VB_EQUALITY()
        End Get
    End Property

    Private Shared ReadOnly Property DB_CONNECTION() As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
End Class
