' DialogRyokinFile: captions, messages, file names and column headers (hidden table W.ap); type name, marks and formats

Partial Public Class DialogRyokinFile
    Private Shared ReadOnly Property RYOKIN_FILENAME As String
        Get
            Return Global.W.ap.RYOKIN_FILENAME
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_FILENAME_ALL As String
        Get
            Return Global.W.ap.RYOKIN_FILENAME_ALL
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CATEGORY_FIX As String
        Get
            Return Global.W.ap.RYOKIN_CATEGORY_FIX
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CATEGORY_NAME As String
        Get
            Return Global.W.ap.RYOKIN_CATEGORY_NAME
        End Get
    End Property
    Private Shared ReadOnly Property LABEL_FILE_EXPORT_DESCRIPTION As String
        Get
            Return Global.W.ap.LABEL_FILE_EXPORT_DESCRIPTION
        End Get
    End Property
    Private Shared ReadOnly Property LABEL_FILE_IMPORT_DESCRIPTION As String
        Get
            Return Global.W.ap.LABEL_FILE_IMPORT_DESCRIPTION
        End Get
    End Property
    Private Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_SUCCESS As String
        Get
            Return Global.W.ap.MSG_KIND_FILE_OUTPUT_SUCCESS
        End Get
    End Property
    Private Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_XL_SUCCESS As String
        Get
            Return Global.W.ap.MSG_KIND_FILE_OUTPUT_XL_SUCCESS
        End Get
    End Property
    Private Shared ReadOnly Property MSG_File_CSV_Warning As String
        Get
            Return Global.W.ap.MSG_File_CSV_Warning
        End Get
    End Property
    Private Shared ReadOnly Property MSG_File_XLS_Warning As String
        Get
            Return Global.W.ap.MSG_File_XLS_Warning
        End Get
    End Property
    Private Shared ReadOnly Property TAG_CATEGORY_NO As String
        Get
            Return Global.W.ap.TAG_CATEGORY_NO
        End Get
    End Property
    Private Shared ReadOnly Property TAG_CATEGORY_TAG As String
        Get
            Return Global.W.ap.TAG_CATEGORY_TAG
        End Get
    End Property
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_CSV As String
        Get
            Return Global.W.ap.TEXT_CONTENT_TYPE_FORMAT_CSV
        End Get
    End Property
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_EXCEL As String
        Get
            Return Global.W.ap.TEXT_CONTENT_TYPE_FORMAT_EXCEL
        End Get
    End Property
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_TSV As String
        Get
            Return Global.W.ap.TEXT_CONTENT_TYPE_FORMAT_TSV
        End Get
    End Property
    Private Shared ReadOnly Property HELP_FILE_RYOKIN_IMPORT As String
        Get
            Return Global.W.ap.HELP_FILE_RYOKIN_IMPORT
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_TITLE As String
        Get
            Return Global.W.ap.MSG_HELP_TITLE
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND As String
        Get
            Return Global.W.ap.MSG_HELP_FILE_NOT_FOUND
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND_SUFFIX As String
        Get
            Return Global.W.ap.MSG_HELP_FILE_NOT_FOUND_SUFFIX
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_CANNOT_OPEN As String
        Get
            Return Global.W.ap.MSG_HELP_FILE_CANNOT_OPEN
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_OPEN_ERROR_TITLE As String
        Get
            Return Global.W.ap.MSG_HELP_OPEN_ERROR_TITLE
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_DOES_NOT_EXIST As String
        Get
            Return Global.W.ap.ERROR_SHEET_IMPORT_DOES_NOT_EXIST
        End Get
    End Property
    Private Shared ReadOnly Property MSG_CONFIRM_TITLE_MANDATORY As String
        Get
            Return Global.W.ap.MSG_CONFIRM_TITLE_MANDATORY
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_KEY_KBN As String
        Get
            Return Global.W.ap.HEADER_KEY_KBN
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_KEY_KBN_NAME As String
        Get
            Return Global.W.ap.HEADER_KEY_KBN_NAME
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_SISHO_CD As String
        Get
            Return Global.W.ap.HEADER_SISHO_CD
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_SISHO_NAME As String
        Get
            Return Global.W.ap.HEADER_SISHO_NAME
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_HIN_CD As String
        Get
            Return Global.W.ap.HEADER_HIN_CD
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_HIN_NAME As String
        Get
            Return Global.W.ap.HEADER_HIN_NAME
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_NIYAKU As String
        Get
            Return Global.W.ap.HEADER_NIYAKU
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_NOUKItUUNTIN As String
        Get
            Return Global.W.ap.HEADER_NOUKItUUNTIN
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_NOUKItUUNTIN_TAX_IN As String
        Get
            Return Global.W.ap.HEADER_NOUKItUUNTIN_TAX_IN
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_RYOKIN_KG As String
        Get
            Return Global.W.ap.HEADER_RYOKIN_KG
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_ORG_NOTSU As String
        Get
            Return Global.W.ap.HEADER_ORG_NOTSU
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_DST_NOTSU As String
        Get
            Return Global.W.ap.HEADER_DST_NOTSU
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_JUCHU_NOTSU As String
        Get
            Return Global.W.ap.HEADER_JUCHU_NOTSU
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_RYOKIN_STRT_DATE As String
        Get
            Return Global.W.ap.HEADER_RYOKIN_STRT_DATE
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_RYOKIN_END_DATE As String
        Get
            Return Global.W.ap.HEADER_RYOKIN_END_DATE
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SYSTEM As String
        Get
            Return Global.W.ap.ERROR_SYSTEM
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SYSTEM_TITLE As String
        Get
            Return Global.W.ap.ERROR_SYSTEM_TITLE
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_HAS_NO_DATA As String
        Get
            Return Global.W.ap.ERROR_SHEET_IMPORT_HAS_NO_DATA
        End Get
    End Property
    Private Shared ReadOnly Property MSG_STOP_CHECK_FILE_FORMAT_FAILURE As String
        Get
            Return Global.W.ap.MSG_STOP_CHECK_FILE_FORMAT_FAILURE
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_FORMAT_IS_INVALID As String
        Get
            Return Global.W.ap.ERROR_SHEET_IMPORT_FORMAT_IS_INVALID
        End Get
    End Property
    Private Shared ReadOnly Property MSG_INVALID_TEMPLATE As String
        Get
            Return Global.W.ap.MSG_INVALID_TEMPLATE
        End Get
    End Property
    Private Shared ReadOnly Property MSG_COLUMN_COUNT_OR As String
        Get
            Return Global.W.ap.MSG_COLUMN_COUNT_OR
        End Get
    End Property
    Private Shared ReadOnly Property MSG_CSV_READ_VALIDATION As String
        Get
            Return Global.W.ap.MSG_CSV_READ_VALIDATION
        End Get
    End Property
    Private Shared ReadOnly Property MSG_INFO_TITLE As String
        Get
            Return Global.W.ap.MSG_INFO_TITLE
        End Get
    End Property
    Private Shared ReadOnly Property MSG_ERR_NO_MATCHING_DATA As String
        Get
            Return Global.W.ap.MSG_ERR_NO_MATCHING_DATA
        End Get
    End Property
    Private Shared ReadOnly Property MSG_PLEASE_SELECT_IMPORT_METHOD As String
        Get
            Return Global.W.ap.MSG_PLEASE_SELECT_IMPORT_METHOD
        End Get
    End Property
    Private Shared ReadOnly Property MSG_CONFIRM_TITLE_IMPORT_METHOD As String
        Get
            Return Global.W.ap.MSG_CONFIRM_TITLE_IMPORT_METHOD
        End Get
    End Property
    Private Shared ReadOnly Property MSG_OVERRIDE_NEW As String
        Get
            Return Global.W.ap.MSG_OVERRIDE_NEW
        End Get
    End Property
    Private Shared ReadOnly Property MSG_OVERRIDE_NEW_WITH_WARNING As String
        Get
            Return Global.W.ap.MSG_OVERRIDE_NEW_WITH_WARNING
        End Get
    End Property
    Private Shared ReadOnly Property KEEP_WORD_DELIMITER As String
        Get
            Return Global.W.ap.KEEP_WORD_DELIMITER
        End Get
    End Property
    Private Shared ReadOnly Property SEPARATOR_BUNRUI_ZOKUSEI As String
        Get
            Return Global.W.ap.SEPARATOR_BUNRUI_ZOKUSEI
        End Get
    End Property
    Private Shared ReadOnly Property SEPARATOR_ZOKUSEI_VALUE As String
        Get
            Return Global.W.ap.SEPARATOR_ZOKUSEI_VALUE
        End Get
    End Property
    Private Shared ReadOnly Property TYPE_NAME_STRING As String
        Get
            Return "System.String"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_BLANK As String
        Get
            Return ""
        End Get
    End Property
    Private Shared ReadOnly Property MARK_PERCENT As String
        Get
            Return "%"
        End Get
    End Property
    Private Shared ReadOnly Property PERCENT_DELIMITER As String
        Get
            Return "%"
        End Get
    End Property
    Private Shared ReadOnly Property POINT_CHAR As String
        Get
            Return "."
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_DATE7 As String
        Get
            Return "yyyy/MM/dd"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CSV_FILTER As String
        Get
            Return "CSVファイル (*.csv)|*.csv"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CSV_EXT As String
        Get
            Return "csv"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_XLS_FILTER As String
        Get
            Return "Excelファイル (*.xls)|*.xls"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_XLS_EXT As String
        Get
            Return "xls"
        End Get
    End Property
End Class

