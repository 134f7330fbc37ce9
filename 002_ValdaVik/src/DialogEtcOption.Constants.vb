' DialogEtcOption: the option text's section, key and value words, the folders it makes and the confirmation's
' title; the confirmation message (MST0301) is the hidden table W.ap, the connection W.ClsConst.CONN_STR_1.
Partial Class DialogEtcOption

    ''' <summary>
    ''' Calls W.ap.MST0301() each time the property is read; nothing is cached here.
    ''' </summary>
    Private NotInheritable Class MsgOpMst
        Friend Shared ReadOnly Property MST0301() As String
            Get
                Return Global.W.ap.MST0301()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A fixed caption, unlike the message text, which comes from W.ap.
    ''' </summary>
    Private NotInheritable Class MsgTitle
        Friend Shared ReadOnly Property CONFIRM() As String
            Get
                Return "確認"
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property CONST_PC() As String
        Get
            Return "%PC%"
        End Get
    End Property

    ''' <summary>
    ''' A bare folder name with no path separator, like SET_PARAM_IPFORMAT_DEFAULT_PATH below.
    ''' </summary>
    Private Shared ReadOnly Property EXCEL_FORMAT_JYUDO_FOLDER() As String
        Get
            Return "ExcelJyudo"
        End Get
    End Property

    ''' <summary>
    ''' Carries its own brackets, so it is a whole section header, whereas INI_EXEL_IP_FORMAT and
    ''' INI_EXEL_IP_FORMAT_PARAM are bare names without them.
    ''' </summary>
    Private Shared ReadOnly Property EXCEL_FORMAT_JYUDO_PARAM() As String
        Get
            Return "[EXCEL_FORMAT_JYUDO]"
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick() As String
        Get
            Return "bemfleftpick"
        End Get
    End Property

    ''' <summary>
    ''' Each _hem key pairs with the key of the same stem, e.g. bemfleftpick and bemfleftpick_hem.
    ''' </summary>
    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick_hem() As String
        Get
            Return "bemfleftpick_hem"
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick() As String
        Get
            Return "bemfrightpick"
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick_hem() As String
        Get
            Return "bemfrightpick_hem"
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXEL_IP_FORMAT() As String
        Get
            Return "EXCEL_FORMAT"
        End Get
    End Property

    Private Shared ReadOnly Property INI_EXEL_IP_FORMAT_PARAM() As String
        Get
            Return "EXCEL_PARAM"
        End Get
    End Property

    ''' <summary>
    ''' The semicolon, the usual INI comment marker; INI_TAG_TITLE_SECTION_BEGIN is the opening
    ''' bracket of a section header.
    ''' </summary>
    Private Shared ReadOnly Property INI_TAG_TITLE_COMMENT() As String
        Get
            Return ";"
        End Get
    End Property

    Private Shared ReadOnly Property INI_TAG_TITLE_SECTION_BEGIN() As String
        Get
            Return "["
        End Get
    End Property

    ''' <summary>
    ''' The literal """""" yields a two-character string of two double quotes, so it is not the same
    ''' as an empty string: its length is 2.
    ''' </summary>
    Private Shared ReadOnly Property INI_VAL_BLANK() As String
        Get
            Return """"""
        End Get
    End Property

    Private Shared ReadOnly Property SET_PARAM_IPFORMAT_DEFAULT_PATH() As String
        Get
            Return "ExcelIPFormat"
        End Get
    End Property

    ''' <summary>
    ''' The INI separator between a key and its value.
    ''' </summary>
    Private Shared ReadOnly Property VB_EQUALITY() As String
        Get
            Return "="
        End Get
    End Property

    ''' <summary>
    ''' The same connection that DialogEtcDeadDisp and DialogEtcEra read from W.ClsConst.CONN_STR_1.
    ''' </summary>
    Private Shared ReadOnly Property DB_CONNECTION() As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
End Class
