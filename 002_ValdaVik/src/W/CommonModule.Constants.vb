Imports System.Data.SqlClient
Imports System.IO

Namespace Global.W
    Partial Friend Class CommonModule

#Region "定数"

        '接続
        Friend Shared ReadOnly Property CN_STRING As String
            Get
                ' The two connection strings are properties that read ClsConst on each access.
                Return ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property CN_STRING_MASTER As String
            Get
                Return ClsConst.CONN_STR_2
            End Get
        End Property
        ''' <summary>
        ''' DB_NAME and CRYPT_KEY are shared ReadOnly fields, set once when CommonModule is first
        ''' initialized, so later reads do not re-read ClsConst or ad.
        ''' </summary>
        Friend Shared ReadOnly DB_NAME As String = ClsConst.CONN_NAME_1
        Friend Shared ReadOnly CRYPT_KEY As String = ad.CryptKey

        'パス・ファイル
        Friend Const DELIMITER_PATH As String = "\"
        ''' <summary>
        ''' Eight characters to test file names against; the backslash is not among them and is held
        ''' separately as DELIMITER_PATH.
        ''' </summary>
        Friend Const FILENAME_NG_CHAR1 As String = "/"
        Friend Const FILENAME_NG_CHAR2 As String = "?"
        Friend Const FILENAME_NG_CHAR3 As String = ":"
        Friend Const FILENAME_NG_CHAR4 As String = "*"
        ''' <summary>
        ''' The doubled quote is VB's escape, so this constant is one double-quote character.
        ''' </summary>
        Friend Const FILENAME_NG_CHAR5 As String = """"
        Friend Const FILENAME_NG_CHAR6 As String = "<"
        Friend Const FILENAME_NG_CHAR7 As String = ">"
        Friend Const FILENAME_NG_CHAR8 As String = "|"
        ''' <summary>
        ''' Starts with a backslash so it can be appended straight to a folder path that has no
        ''' trailing separator.
        ''' </summary>
        Friend Const FILE_LOGO_DEC As String = "\logo.dec"
        Friend Const MST_FILE_EXT As String = ".xml"

        'レジストリ
        Friend Const REG_KEY_SYSTEM As String = "\System"
        Friend Const REG_KEY_LICENSE As String = "License"
        Friend Const REG_VALUE_LICENSE As String = "LicenseKey"
        Friend Const REG_NAME_CARD_PRINTER As String = "CardPrinterName"
        ''' <summary>
        ''' A full path from HKEY_CURRENT_USER, unlike REG_KEY_SYSTEM, which starts with a backslash
        ''' so it can be joined onto another key.
        ''' </summary>
        Friend Const REG_ROOT_PCK6 As String = "HKEY_CURRENT_USER\Software\PCK6"
        Friend Const REG_KEY_PCK6 As String = "Setting"
        Friend Const REG_VALUE_PCK6_FOLDER As String = "DataFolder"

        'SQL
        Friend Const SQL_END As String = ";"
        Friend Const SQL_USE As String = "USE "
        Friend Const SQL_SELECT_ALL As String = "SELECT * FROM "
        ''' <summary>
        ''' Same text as SQL_SELECT_ALL; both end in a space so a table name can be appended.
        ''' </summary>
        Friend Const SQL_SELECT_MST_ITEM As String = "SELECT * FROM "
        Friend Const SQL_CHECK_EXIST As String = "SELECT COUNT(*) FROM "
        Friend Const SQL_SELECT_NETWORK As String = "SELECT network FROM "
        ''' <summary>
        ''' A complete query whose aliases, tbl_name and max_date, are the names held in
        ''' COL_TBL_MDATE and COL_MAX_DATE.
        ''' </summary>
        Friend Const SQL_SELECT_TABLE_MODIFY_DATE As String = "SELECT name AS tbl_name, modify_date AS max_date FROM sys.tables"
        ''' <summary>
        ''' Ends with an opening quote that SQL_SELECT_COLUMN_NAMES_END closes, e.g. with table T
        ''' the text ends WHERE TABLE_NAME = 'T'.
        ''' </summary>
        Friend Const SQL_SELECT_COLUMN_NAMES As String = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '"
        Friend Const SQL_SELECT_COLUMN_NAMES_END As String = "'"
        ''' <summary>
        ''' The three parts wrap a table and a column as SELECT COL_LENGTH('T', 'C'), which in SQL
        ''' Server gives NULL when the column does not exist.
        ''' </summary>
        Friend Const SQL_COL_LENGTH_1 As String = "SELECT COL_LENGTH('"
        Friend Const SQL_COL_LENGTH_2 As String = "', '"
        Friend Const SQL_COL_LENGTH_3 As String = "')"
        ''' <summary>
        ''' Joined as ALTER TABLE T ADD C int NOT NULL DEFAULT 0; the DEFAULT lets NOT NULL apply to
        ''' tables that already hold rows, which get 0.
        ''' </summary>
        Friend Const SQL_ALTER_TABLE As String = "ALTER TABLE "
        Friend Const SQL_ADD_COLUMN_1 As String = " ADD "
        Friend Const SQL_ADD_COLUMN_2 As String = " int NOT NULL DEFAULT 0"
        ''' <summary>
        ''' The same ADD clause with the spec_accnt_new1 column name written in.
        ''' </summary>
        Friend Const SQL_ADD_COLUMN_SPEC_ACCNT_NEW1 As String = " ADD spec_accnt_new1 int NOT NULL DEFAULT 0"
        Friend Const TBL_NETWORK As String = "TBL_NETWORK"

        '列
        Friend Const COL_TBL_MDATE As String = "tbl_name"
        Friend Const COL_MAX_DATE As String = "max_date"
        Friend Const COL_CODE As String = "code"
        Friend Const COL_COMMENT As String = "comment"
        Friend Const COL_COLUMN_NAME As String = "COLUMN_NAME"
        Friend Const COL_SPEC_ACCNT_NEW1 As String = "spec_accnt_new1"
        Friend Const COL_SPEC_ACCNT_NEW2 As String = "spec_accnt_new2"
        Friend Const COL_FLG_PRODUCT As String = "flg_product"
        Friend Const COL_PRODUCT_CODE_1 As String = "product_code1"
        Friend Const COL_PRODUCT_CODE_2 As String = "product_code2"

        '製品コード (MST_SYSTEM の暗号化された製品コードを復号した値)
        Friend Const PRODUCT_CODE_LIGHT As String = "LIGHT"
        Friend Const PRODUCT_CODE_STANDARD As String = "STANDARD"
        Friend Const PRODUCT_CODE_NETWORK As String = "NETWORK"
        Friend Const PRODUCT_CODE_PROFESSIONAL As String = "PROFESSIONAL"
        Friend Const PRODUCT_CODE_ENTERPRISE As String = "ENTERPRISE"

        'ID、PWの設定状態 (GetConvPw)
        Friend Shared ReadOnly c1Str As String = CStr(ap.c1Str)
        Friend Shared ReadOnly c3Str As String = CStr(ap.c3Str)
        Friend Shared ReadOnly c1And3Str As String = CStr(ap.c1And3Str)

        '入力
        Friend Const STR_QUOTE_REPLACE As String = "’"
        ''' <summary>
        ''' Both this and STR_QUOTE_REPLACE above are full-width characters, not ASCII ones.
        ''' </summary>
        Friend Const STR_SPLIT_CHAR As String = "・"
        ''' <summary>
        ''' Digits only, at least one, with no sign or separator: "007" matches, while "", "-1" and
        ''' "1,000" do not.
        ''' </summary>
        Friend Const REGEX_VB_UNSIGNED_INT As String = "^[0-9]+$"
        Friend Const TAG_TEXTBOX_READONLY As String = "ReadOnly"
        Friend Const TAG_TEXTBOX_WRITABLE As String = "Writable"

        '性別 (FCR、REGIUS)
        Friend Const FCR_SEX_MALE As String = "M"
        Friend Const FCR_SEX_FEMALE As String = "F"
        Friend Const FCR_SEX_UNKNOWN As String = "O"
        Friend Const REGIUS_SEX_SUFFIX As String = ""

        '帳票
        Friend Const REPORT_WATERMARK_TEXT As String = "見本"
        Friend Const FONT_NAME_DEFAULT As String = "MS UI Gothic"

#End Region

        ''' <summary>
        ''' 「カードプリンタの選択」で登録されたプリンタ名
        ''' </summary>
        Friend Shared ReadOnly Property CardPrinterName As String
            Get
                ' The registry is read on every access, with CStr(ap.ehy) as the key and
                ' REG_NAME_CARD_PRINTER as the value name; nothing is cached.
                Return GetRegValue(CStr(ap.ehy), REG_NAME_CARD_PRINTER, "")
            End Get
        End Property

        ''' <summary>
        ''' マスタを更新した後、そのテーブルのマスタファイルを削除して読み直させる
        ''' </summary>
        ''' <param name="tblname">更新したテーブル</param>
        Friend Shared Sub DeleteMstFile(tblname As String)
            ' The path is PATH_SYS followed directly by the table name and .xml, e.g. table MST_X
            ' gives PATH_SYS & "MST_X.xml"; no separator is added here.
            DeleteFile(PATH_SYS & tblname & MST_FILE_EXT)
        End Sub

        Public Shared Sub DeleteFiles(paths As List(Of String))
            ' Missing paths are skipped; a File.Delete that throws stops the loop, so later paths
            ' in the list are left in place.
            For Each path As String In paths
                If File.Exists(path) Then
                    File.Delete(path)
                End If
            Next
        End Sub

        ''' <summary>
        ''' ボタンにグラデーションの背景と画像を描画する (マウスが乗っている間は colors_onmouse)
        ''' </summary>
        Public Shared Sub drawimggradbtn(btn As System.Windows.Forms.Button, img As Image, rect As RectangleF, colors_normal As Color(), colors_onmouse As Color())
            ' Hover is judged from the cursor position at the moment of painting, not from mouse
            ' events, and the four-argument overload does the drawing.
            If IsMouseOver(btn) Then
                drawimggradbtn(btn, img, rect, colors_onmouse)
            Else
                drawimggradbtn(btn, img, rect, colors_normal)
            End If
        End Sub

        ''' <summary>
        ''' タブ用ボタンにグラデーションの背景を描画する (フォーカスのあるボタンは選択色)
        ''' </summary>
        Public Shared Sub drawgradtabbtn(btn As System.Windows.Forms.Button, colors_normal As Color(), colors_onmouse As Color(), colors_normal_select As Color(), colors_onmouse_select As Color())
            ' Four cases: focused and hovered uses colors_onmouse_select, focused only uses
            ' colors_normal_select, hovered only uses colors_onmouse, and neither uses
            ' colors_normal.
            If btn.Focused Then
                drawgradbtn(btn, If(IsMouseOver(btn), colors_onmouse_select, colors_normal_select))
            Else
                drawgradbtn(btn, If(IsMouseOver(btn), colors_onmouse, colors_normal))
            End If
        End Sub

        Private Shared Function IsMouseOver(btn As System.Windows.Forms.Control) As Boolean
            ' Cursor.Position is in screen coordinates, so it is converted to the control's client
            ' coordinates before the bounds test.
            Return btn.ClientRectangle.Contains(btn.PointToClient(Cursor.Position))
        End Function

        Private Shared Sub txt_LeaveMoneyTextBox(sender As Object, e As EventArgs)
            Dim txt As TextBox = DirectCast(sender, TextBox)
            'フォーカスが外れたら、数値を「,」区切りにして設定する
            If IsNumeric(txt.Text) Then
                ' CInt rounds to an integer before formatting, e.g. "1234567" becomes "1,234,567"
                ' and "12345.6" becomes "12,346".
                txt.Text = Format(CInt(txt.Text), "#,0")
            End If
        End Sub

    End Class
End Namespace
