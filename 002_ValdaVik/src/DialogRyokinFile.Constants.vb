' DialogRyokinFile: captions, messages, file names and column headers; type name, marks and formats

Partial Public Class DialogRyokinFile
    ''' <summary>
    ''' Like every member here, this is a Shared read-only property that returns a fixed literal.
    ''' Each read gives the same string, and none of them can be assigned.
    ''' </summary>
    Private Shared ReadOnly Property RYOKIN_FILENAME As String
        Get
            Return "料金マスタ_"
        End Get
    End Property
    ''' <summary>
    ''' This is the wording for all categories, the counterpart of a single category named with the
    ''' pair below.
    ''' </summary>
    Private Shared ReadOnly Property RYOKIN_FILENAME_ALL As String
        Get
            Return "全カテゴリ"
        End Get
    End Property
    ''' <summary>
    ''' This opening bracket pairs with the closing bracket in RYOKIN_CATEGORY_NAME, so a category
    ''' name placed between them reads as カテゴリ「name」.
    ''' </summary>
    Private Shared ReadOnly Property RYOKIN_CATEGORY_FIX As String
        Get
            Return "カテゴリ「"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CATEGORY_NAME As String
        Get
            Return "」"
        End Get
    End Property
    ''' <summary>
    ''' The export and import descriptions differ only in direction: one says the fare master is
    ''' written to a file, the other that it is read from one.
    ''' </summary>
    Private Shared ReadOnly Property LABEL_FILE_EXPORT_DESCRIPTION As String
        Get
            Return "料金マスタをファイルに出力します。"
        End Get
    End Property
    Private Shared ReadOnly Property LABEL_FILE_IMPORT_DESCRIPTION As String
        Get
            Return "ファイルから料金マスタを取り込みます。"
        End Get
    End Property
    ''' <summary>
    ''' There are separate success messages for CSV and Excel output, so the wording names the
    ''' format actually written.
    ''' </summary>
    Private Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_SUCCESS As String
        Get
            Return "CSVファイルを出力しました。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_XL_SUCCESS As String
        Get
            Return "Excelファイルを出力しました。"
        End Get
    End Property
    ''' <summary>
    ''' This is the CSV counterpart of MSG_File_XLS_Warning, announcing which format the output will
    ''' use.
    ''' </summary>
    Private Shared ReadOnly Property MSG_File_CSV_Warning As String
        Get
            Return "CSV形式で出力します。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_File_XLS_Warning As String
        Get
            Return "Excel形式で出力します。"
        End Get
    End Property
    ''' <summary>
    ''' These two tags are upper-case ASCII rather than Japanese, so they can serve as fixed keys
    ''' independent of the display texts.
    ''' </summary>
    Private Shared ReadOnly Property TAG_CATEGORY_NO As String
        Get
            Return "TYPE_ID"
        End Get
    End Property
    Private Shared ReadOnly Property TAG_CATEGORY_TAG As String
        Get
            Return "CATEGORY_NAME"
        End Get
    End Property
    ''' <summary>
    ''' The three import descriptions cover CSV, Excel and tab-separated files, one per format the
    ''' dialog can describe.
    ''' </summary>
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_CSV As String
        Get
            Return "CSV形式のファイルを取り込みます。"
        End Get
    End Property
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_EXCEL As String
        Get
            Return "Excel形式のファイルを取り込みます。"
        End Get
    End Property
    Private Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_TSV As String
        Get
            Return "タブ区切りのファイルを取り込みます。"
        End Get
    End Property
    ''' <summary>
    ''' This is a bare file name with no folder. MSG_HELP_FILE_NOT_FOUND_SUFFIX and
    ''' MSG_HELP_FILE_CANNOT_OPEN begin with a space, so they read correctly appended after a name
    ''' like this.
    ''' </summary>
    Private Shared ReadOnly Property HELP_FILE_RYOKIN_IMPORT As String
        Get
            Return "RyokinImport.pdf"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_TITLE As String
        Get
            Return "ヘルプ"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND As String
        Get
            Return "ヘルプファイルが見つかりません。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND_SUFFIX As String
        Get
            Return " がありません。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_FILE_CANNOT_OPEN As String
        Get
            Return " を開けませんでした。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_HELP_OPEN_ERROR_TITLE As String
        Get
            Return "ヘルプを開けません"
        End Get
    End Property
    ''' <summary>
    ''' This is shown when a workbook has no sheet to import. It differs from
    ''' ERROR_SHEET_IMPORT_HAS_NO_DATA, which concerns an empty sheet.
    ''' </summary>
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_DOES_NOT_EXIST As String
        Get
            Return "取り込むシートがありません。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_CONFIRM_TITLE_MANDATORY As String
        Get
            Return "確認"
        End Get
    End Property
    ''' <summary>
    ''' The headers from here to HEADER_RYOKIN_END_DATE are the column captions. Changing any text
    ''' changes the caption written or expected under that name.
    ''' </summary>
    Private Shared ReadOnly Property HEADER_KEY_KBN As String
        Get
            Return "キー区分"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_KEY_KBN_NAME As String
        Get
            Return "キー区分名称"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_SISHO_CD As String
        Get
            Return "支所コード"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_SISHO_NAME As String
        Get
            Return "支所名称"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_HIN_CD As String
        Get
            Return "品種コード"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_HIN_NAME As String
        Get
            Return "品種名称"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_NIYAKU As String
        Get
            Return "荷役料金単位"
        End Get
    End Property
    ''' <summary>
    ''' The two fare headers differ only in the bracketed part, unit price versus tax included, so a
    ''' maintainer must keep them distinct.
    ''' </summary>
    Private Shared ReadOnly Property HEADER_NOUKItUUNTIN As String
        Get
            Return "納器運賃（単価）"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_NOUKItUUNTIN_TAX_IN As String
        Get
            Return "納器運賃（税込）"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_RYOKIN_KG As String
        Get
            Return "料金算出KG単位"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_ORG_NOTSU As String
        Get
            Return "起点"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_DST_NOTSU As String
        Get
            Return "着点"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_JUCHU_NOTSU As String
        Get
            Return "受注"
        End Get
    End Property
    ''' <summary>
    ''' The FROM and TO headers bound the fare's period of validity and differ only in the bracketed
    ''' word.
    ''' </summary>
    Private Shared ReadOnly Property HEADER_RYOKIN_STRT_DATE As String
        Get
            Return "料金適用期間（FROM）"
        End Get
    End Property
    Private Shared ReadOnly Property HEADER_RYOKIN_END_DATE As String
        Get
            Return "料金適用期間（TO）"
        End Get
    End Property
    ''' <summary>
    ''' The general system error message pairs with ERROR_SYSTEM_TITLE as its caption.
    ''' </summary>
    Private Shared ReadOnly Property ERROR_SYSTEM As String
        Get
            Return "システムエラーが発生しました。"
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SYSTEM_TITLE As String
        Get
            Return "エラー"
        End Get
    End Property
    ''' <summary>
    ''' This ends with a full-width colon so that a sheet or file name can follow it directly.
    ''' </summary>
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_HAS_NO_DATA As String
        Get
            Return "データがありません："
        End Get
    End Property
    ''' <summary>
    ''' These pieces are built to be concatenated with numbers. The column count follows this text,
    ''' ERROR_SHEET_IMPORT_FORMAT_IS_INVALID starts with a Japanese comma, and MSG_COLUMN_COUNT_OR
    ''' is padded with spaces. Joined with 10, 13 and 15, they read as …列の数：10、必要な列の数：13 または 15.
    ''' </summary>
    Private Shared ReadOnly Property MSG_STOP_CHECK_FILE_FORMAT_FAILURE As String
        Get
            Return "ファイルの形式が正しくありません。列の数："
        End Get
    End Property
    Private Shared ReadOnly Property ERROR_SHEET_IMPORT_FORMAT_IS_INVALID As String
        Get
            Return "、必要な列の数："
        End Get
    End Property
    Private Shared ReadOnly Property MSG_INVALID_TEMPLATE As String
        Get
            Return "ファイル形式の確認"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_COLUMN_COUNT_OR As String
        Get
            Return " または "
        End Get
    End Property
    ''' <summary>
    ''' This ends with a colon, so the offending first-column value can be appended after it.
    ''' </summary>
    Private Shared ReadOnly Property MSG_CSV_READ_VALIDATION As String
        Get
            Return "先頭の列が正しくありません："
        End Get
    End Property
    Private Shared ReadOnly Property MSG_INFO_TITLE As String
        Get
            Return "お知らせ"
        End Get
    End Property
    ''' <summary>
    ''' {0} is a String.Format placeholder. For example, formatting with 3 gives 3 に一致するデータがありません。
    ''' </summary>
    Private Shared ReadOnly Property MSG_ERR_NO_MATCHING_DATA As String
        Get
            Return "{0} に一致するデータがありません。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_PLEASE_SELECT_IMPORT_METHOD As String
        Get
            Return "取り込み方法を選択してください。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_CONFIRM_TITLE_IMPORT_METHOD As String
        Get
            Return "取り込み方法"
        End Get
    End Property
    ''' <summary>
    ''' These are the two replace choices: one replaces everything, the other only the selected
    ''' category's contents.
    ''' </summary>
    Private Shared ReadOnly Property MSG_OVERRIDE_NEW As String
        Get
            Return "すべて新しい内容で置き換える"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_OVERRIDE_NEW_WITH_WARNING As String
        Get
            Return "カテゴリの内容を新しい内容で置き換える"
        End Get
    End Property
    Private Shared ReadOnly Property KEEP_WORD_DELIMITER As String
        Get
            ' The four quote marks are VB's escape for a single double-quote character, so this
            ' returns a string of length 1.
            Return """"
        End Get
    End Property
    ''' <summary>
    ''' These are the separators between classification and attribute, and between attribute and
    ''' value.
    ''' </summary>
    Private Shared ReadOnly Property SEPARATOR_BUNRUI_ZOKUSEI As String
        Get
            Return ":"
        End Get
    End Property
    Private Shared ReadOnly Property SEPARATOR_ZOKUSEI_VALUE As String
        Get
            Return "="
        End Get
    End Property
    Private Shared ReadOnly Property TYPE_NAME_STRING As String
        Get
            ' This is a full type name in the form Type.GetType accepts, and it resolves to
            ' System.String.
            Return "System.String"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_BLANK As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' MARK_PERCENT and PERCENT_DELIMITER return the same percent sign as separate literals, so
    ''' changing one leaves the other as it is.
    ''' </summary>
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
    ''' <summary>
    ''' The year has four digits. In a .NET custom date format, / stands for the culture's date
    ''' separator rather than a literal slash.
    ''' </summary>
    Private Shared ReadOnly Property FORMAT_DATE7 As String
        Get
            Return "yyyy/MM/dd"
        End Get
    End Property
    Private Shared ReadOnly Property RYOKIN_CSV_FILTER As String
        Get
            ' Filter strings take the description|pattern form that file dialogs use. The paired
            ' extensions have no leading dot.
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

