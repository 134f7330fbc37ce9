' FormFriend: the TBL_FRIEND columns, the SQL, the CSV output's texts, the report's names, the connection and the
' messages it uses.
Partial Public Class FormFriend

#Region "定数"

    '関係者テーブル (TBL_FRIEND) の列
    Private Const TBL_FRIEND_COL_NO As String = "no"
    ''' <summary>
    ''' These are the table's column names as the database spells them. FLD_INDEX,
    ''' CTRL_FRIEND_CLASS, STR_COL_NAME1 and WHERE_NO refer to these constants instead of repeating
    ''' the text, so renaming a column here carries through to them.
    ''' </summary>
    Private Const TBL_FRIEND_COL_NAME1 As String = "name1"
    Private Const TBL_FRIEND_COL_YAKUWARI As String = "yakuwari"
    Private Const TBL_FRIEND_COL_JIKA1 As String = "jika1"
    Private Const TBL_FRIEND_COL_JIKA2 As String = "jika2"
    Private Const TBL_FRIEND_COL_REV As String = "rev"
    Private Const TBL_FRIEND_COL_EMAIL1 As String = "email1"
    Private Const TBL_FRIEND_COL_EMAIL2 As String = "email2"
    Private Const TBL_FRIEND_COL_TEAM As String = "team"
    Private Const TBL_FRIEND_COL_TEL As String = "tel"
    Private Const TBL_FRIEND_COL_TEL_NAISEN As String = "tel_naisen"

    '一覧の行番号・分類・名前の列
    Private Const FLD_INDEX As String = TBL_FRIEND_COL_NO
    ''' <summary>
    ''' The list's grouping column is the team column, so CTRL_FRIEND_CLASS and TBL_FRIEND_COL_TEAM
    ''' always hold the same text, "team".
    ''' </summary>
    Private Const CTRL_FRIEND_CLASS As String = TBL_FRIEND_COL_TEAM
    Private Const STR_COL_NAME1 As String = TBL_FRIEND_COL_NAME1

    'SQL
    Private Const SQLTBL_SELECTALL As String = "SELECT * FROM "
    ''' <summary>
    ''' Despite its name, this holds a sort clause, not a filter. Its leading space lets it follow a
    ''' table name directly: SQLTBL_SELECTALL &amp; "TBL_FRIEND" &amp; WHERE_NO gives "SELECT * FROM
    ''' TBL_FRIEND ORDER BY no", which returns rows in order of the no column.
    ''' </summary>
    Private Const WHERE_NO As String = " ORDER BY " & TBL_FRIEND_COL_NO

    'CSV出力
    Private Const SJIS As String = "Shift_JIS"
    Private Const BRACKET_OPEN As String = "("
    Private Const BRACKET_CLOSE As String = ")"
    ''' <summary>
    ''' vbCrLf is the two-character carriage return and line feed pair, so each row built with this
    ''' delimiter ends in CR LF.
    ''' </summary>
    Private Const DELI_ROW As String = vbCrLf
    ''' <summary>
    ''' The doubled quotes make the value "{0}", which is the field in double quotes followed by a
    ''' comma. For example, String.Format(CSV_ITEM_FORMAT, "abc") gives "abc", so each field carries
    ''' its own trailing comma and the value is inserted between the quotes unchanged.
    ''' </summary>
    Private Const CSV_ITEM_FORMAT As String = """{0}"","
    ''' <summary>
    ''' Each header is already in the same quoted-plus-comma form that CSV_ITEM_FORMAT produces, so
    ''' header and data fields join by plain concatenation.
    ''' </summary>
    Private Const CSV_FRIEND_MIDASHI_NAME As String = """名前"","
    Private Const CSV_FRIEND_MIDASHI_YAKU As String = """役割"","
    Private Const CSV_FRIEND_MIDASHI_JIKA As String = """自宅"","
    Private Const CSV_FRIEND_MIDASHI_EML As String = """メール"","
    Private Const CSV_FRIEND_MIDASHI_TEL As String = """電話"","
    Private Const CSV_FRIEND_MIDASHI_NAISEN As String = """内線"","
    Private Const CSV_FRIEND_NAME As String = "関係者一覧.csv"
    ''' <summary>
    ''' The pipe separates the text shown in the file dialog from the *.csv pattern the dialog
    ''' filters on.
    ''' </summary>
    Private Const FILE_FILTER_CSV As String = "CSVファイル (*.csv)|*.csv"
    Private Const FILE_TITLE_CSV As String = "CSV出力"

    '帳票
    Private Const RP_FILE_FRIEND As String = "Friend.xml"
    Private Const EXP_REPORT_TITLE As String = "ReportTitle"
    Private Const RP_FONT_GOTHIC As String = "MS Gothic"
    ''' <summary>
    ''' Shared ReadOnly rather than Const: the value is taken from W.ClsConst.PATH_SYS once, when
    ''' FormFriend's shared fields are initialized.
    ''' </summary>
    Private Shared ReadOnly FORMS_PATH As String = Global.W.ClsConst.PATH_SYS

    '接続文字列
    Private Shared ReadOnly constr As String = Global.W.ClsConst.CONN_STR_1

    'メッセージ・レジストリ (レジストリの値名と帳票の見出しは値そのもの、番号のメッセージは文字列リソース W.ap)
    Private Shared ReadOnly Property REG_SETTING As String
        Get
            ' REG_SETTING, CTRL_HEADER_TXT1 and RP_EXP_HEADER_TXT return fixed literals; only the
            ' msg properties below go through W.ap.
            Return "Setting"
        End Get
    End Property
    Private Shared ReadOnly Property CTRL_HEADER_TXT1 As String
        Get
            Return "HeaderText1"
        End Get
    End Property
    Private Shared ReadOnly Property RP_EXP_HEADER_TXT As String
        Get
            Return "フレンド一覧"
        End Get
    End Property
    ''' <summary>
    ''' Each msg property reads the W.ap member of the same name on every access and keeps no copy
    ''' of it. Visual Basic names are case-insensitive, so the capital M in Msg320 makes no
    ''' difference to callers.
    ''' </summary>
    Private Shared ReadOnly Property Msg320 As String
        Get
            Return Global.W.ap.Msg320
        End Get
    End Property
    Private Shared ReadOnly Property msg048 As String
        Get
            Return Global.W.ap.msg048
        End Get
    End Property
    Private Shared ReadOnly Property msg054 As String
        Get
            Return Global.W.ap.msg054
        End Get
    End Property
    Private Shared ReadOnly Property msg079 As String
        Get
            Return Global.W.ap.msg079
        End Get
    End Property
    Private Shared ReadOnly Property msg127 As String
        Get
            Return Global.W.ap.msg127
        End Get
    End Property
    Private Shared ReadOnly Property msg241 As String
        Get
            Return Global.W.ap.msg241
        End Get
    End Property
    Private Shared ReadOnly Property msg243 As String
        Get
            Return Global.W.ap.msg243
        End Get
    End Property
    Private Shared ReadOnly Property msg244 As String
        Get
            Return Global.W.ap.msg244
        End Get
    End Property
    Private Shared ReadOnly Property msg245 As String
        Get
            Return Global.W.ap.msg245
        End Get
    End Property
    Private Shared ReadOnly Property msg246 As String
        Get
            Return Global.W.ap.msg246
        End Get
    End Property
    Private Shared ReadOnly Property msg247 As String
        Get
            Return Global.W.ap.msg247
        End Get
    End Property
    Private Shared ReadOnly Property msg334 As String
        Get
            Return Global.W.ap.msg334
        End Get
    End Property
    Private Shared ReadOnly Property msg345 As String
        Get
            Return Global.W.ap.msg345
        End Get
    End Property
    Private Shared ReadOnly Property msg347 As String
        Get
            Return Global.W.ap.msg347
        End Get
    End Property
    Private Shared ReadOnly Property msg348 As String
        Get
            Return Global.W.ap.msg348
        End Get
    End Property
    Private Shared ReadOnly Property msg349 As String
        Get
            Return Global.W.ap.msg349
        End Get
    End Property
    Private Shared ReadOnly Property msg350 As String
        Get
            Return Global.W.ap.msg350
        End Get
    End Property
    Private Shared ReadOnly Property msg351 As String
        Get
            Return Global.W.ap.msg351
        End Get
    End Property
    Private Shared ReadOnly Property msg352 As String
        Get
            Return Global.W.ap.msg352
        End Get
    End Property
    Private Shared ReadOnly Property msg353 As String
        Get
            Return Global.W.ap.msg353
        End Get
    End Property
    Private Shared ReadOnly Property msg354 As String
        Get
            Return Global.W.ap.msg354
        End Get
    End Property
    Private Shared ReadOnly Property msg355 As String
        Get
            Return Global.W.ap.msg355
        End Get
    End Property
    Private Shared ReadOnly Property msg406 As String
        Get
            Return Global.W.ap.msg406
        End Get
    End Property
    Private Shared ReadOnly Property msg407 As String
        Get
            Return Global.W.ap.msg407
        End Get
    End Property
    Private Shared ReadOnly Property msg408 As String
        Get
            Return Global.W.ap.msg408
        End Get
    End Property

#End Region

End Class
