' Reads a delimited rate file into a fifteen-column text table, skipping header, blank and
' out-of-range rows and rounding fractional direct fares, then passes the kept rows to one of
' three merge routines chosen by radio buttons. Each merge routine starts from m_ryokinData,
' validates each incoming row through SubCheckRyokinCsv, which converts the text into a typed row
' and appends it, and writes the result into m_newData sorted by GS.exv. The rate columns are
' normalised by fnCheckRate before they are stored. Any failure shows a message and returns False
' before m_newData is reassigned, so the previous result stays in place.
Option Strict On
Option Explicit On

Imports System.Text
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selected category number; an incoming code matches it when the code's first character equals
    ''' this value as text, and existing rows match when their GS.erx column equals it.
    ''' </summary>
    Private ReadOnly m_selRyokinKubun As Integer
    ''' <summary>
    ''' Current rate rows; every merge routine takes its schema from this table through Clone or
    ''' Copy.
    ''' </summary>
    Private m_ryokinData As DataTable
    ''' <summary>
    ''' Result of a successful import, rebuilt by whichever merge routine runs.
    ''' </summary>
    Friend m_newData As DataTable

    ''' <summary>
    ''' Field count of a full row; a row with at least this many fields fills all fifteen values.
    ''' </summary>
    Private ReadOnly m_sslColumnsCount As Integer
    ''' <summary>
    ''' Smallest field count accepted; a shorter row stops reading and makes the import fail with a
    ''' column-shortage message.
    ''' </summary>
    Private ReadOnly m_sslColumnsCountMin As Integer

    '----------------------------------------
    '運賃データCSVの取込処理
    '----------------------------------------
    Private Function SubImportCsv(ByVal pathCsv As String) As Boolean

        ' Staging table of fifteen columns, all of the type named by GS.bsp, in the same order the
        ' read fields are written into each new row; nothing is validated at this stage.
        Dim dataCsv As New DataTable

        'インポートCSVのカラム構成を作成
        With dataCsv
            .Columns.Add(GS.erb, Type.GetType(GS.bsp))
            .Columns.Add(GS.bjm, Type.GetType(GS.bsp))
            .Columns.Add(GS.evt, Type.GetType(GS.bsp))
            .Columns.Add(GS.evu, Type.GetType(GS.bsp))
            .Columns.Add(GS.bji, Type.GetType(GS.bsp))
            .Columns.Add(GS.evv, Type.GetType(GS.bsp))
            .Columns.Add(GS.evw, Type.GetType(GS.bsp))
            .Columns.Add(GS.evx, Type.GetType(GS.bsp))
            .Columns.Add(GS.evy, Type.GetType(GS.bsp))
            .Columns.Add(GS.evz, Type.GetType(GS.bsp))
            .Columns.Add(GS.ewa, Type.GetType(GS.bsp))
            .Columns.Add(GS.ewb, Type.GetType(GS.bsp))
            .Columns.Add(GS.ewc, Type.GetType(GS.bsp))
            .Columns.Add(GS.ewd, Type.GetType(GS.bsp))
            .Columns.Add(GS.ewe, Type.GetType(GS.bsp))
        End With

        ' Set together with csvColumnCount when a short row stops the read, so the message can
        ' report the actual and the expected counts.
        Dim blnCsvColumnLack As Boolean = False
        Dim csvColumnCount As Integer = 0
        Dim arrCsvErrorRowIndex As New List(Of String)
        Dim arrCsvNewRowsObj As DataRow()

        Try
            ' Reads with encoding GS.exw and delimiter GS.dce; the Using block disposes the parser
            ' even when reading throws.
            Using parser As New FileIO.TextFieldParser(pathCsv, Encoding.GetEncoding(GS.exw))
                parser.SetDelimiters(GS.dce)

                While Not parser.EndOfData
                    Dim readFields As String() = parser.ReadFields()

                    'CSV1行分の要素数が設定された列数より少ない場合は処理中止
                    If readFields.Length < m_sslColumnsCountMin Then
                        blnCsvColumnLack = True
                        csvColumnCount = readFields.Length
                        Exit While
                    End If

                    ' Positions 0 to 9 are fixed in both layouts; only the trailing fields move,
                    ' depending on the row's length.
                    Dim csvRyokinCode As String = readFields(0)
                    Dim csvShashuCode As String = readFields(1)
                    Dim csvIdoDate As String = readFields(2)
                    Dim csvKitsukenDate As String = readFields(3)
                    Dim csvRyokinChokusetsu As String = readFields(4)
                    Dim csvRyoUntinFlag As String = readFields(5)
                    Dim csvYosoFlag As String = readFields(6)
                    Dim csvIppanFlag As String = readFields(7)
                    Dim csvZooSpiderFlag As String = readFields(8)
                    Dim csvChokusouFlag As String = readFields(9)

                    ' These five stay empty unless a layout branch below fills them; the shorter
                    ' layout never fills the two flag fields.
                    Dim csvKanzaiShashuChokuFlag As String = ""
                    Dim csvKanzaiShizaiChokuFlag As String = ""
                    Dim csvRyokinNCode As String = ""
                    Dim csvIdoNDate As String = ""
                    Dim csvKitsukenNDate As String = ""

                    '列数に応じて書式を確認
                    If readFields.Length >= m_sslColumnsCount Then
                        ' In the full layout, fields 10 and 11 are the two flags and fields 12 to
                        ' 14 are the code and the two rates; the shorter layout shifts the code
                        ' and rates to 10 to 12. Each rate has GS.ewh replaced by GS.eez, the mark
                        ' fnCheckRate looks for later.
                        csvKanzaiShashuChokuFlag = If(IsNothing(readFields(10)), "", readFields(10))
                        csvKanzaiShizaiChokuFlag = If(IsNothing(readFields(11)), "", readFields(11))
                        csvRyokinNCode = If(IsNothing(readFields(12)), "", readFields(12))
                        csvIdoNDate = If(IsNothing(readFields(13)), "", readFields(13).Replace(GS.ewh, GS.eez))
                        csvKitsukenNDate = If(IsNothing(readFields(14)), "", readFields(14).Replace(GS.ewh, GS.eez))
                    ElseIf readFields.Length >= m_sslColumnsCountMin Then
                        csvRyokinNCode = If(IsNothing(readFields(10)), "", readFields(10))
                        csvIdoNDate = If(IsNothing(readFields(11)), "", readFields(11).Replace(GS.ewh, GS.eez))
                        csvKitsukenNDate = If(IsNothing(readFields(12)), "", readFields(12).Replace(GS.ewh, GS.eez))
                    End If

                    '先頭行タイトルチェック
                    If csvRyokinCode = GS.erb Then
                        ' A row whose first field equals the first column's own name is treated as
                        ' a header line and dropped.
                        Continue While
                    End If

                    '_空白チェック（1行分まとめて）
                    If csvRyokinCode = "" AndAlso
                        csvShashuCode = "" AndAlso
                        csvIdoDate = "" AndAlso
                        csvKitsukenDate = "" AndAlso
                        csvRyokinChokusetsu = "" AndAlso
                        csvRyoUntinFlag = "" AndAlso
                        csvYosoFlag = "" AndAlso
                        csvIppanFlag = "" AndAlso
                        csvZooSpiderFlag = "" AndAlso
                        csvChokusouFlag = "" AndAlso
                        csvKanzaiShashuChokuFlag = "" AndAlso
                        csvKanzaiShizaiChokuFlag = "" AndAlso
                        csvRyokinNCode = "" AndAlso
                        csvIdoNDate = "" AndAlso
                        csvKitsukenNDate = "" Then
                        ' A row whose fields are all empty is dropped here instead of failing
                        ' validation later.
                        Continue While
                    End If

                    '選択された運賃区分の対象データ取込のみオプションの場合
                    If Me.rbtn_import_range_category.Checked Then
                        '先頭が選択された取込対象の区分と合致しない場合_取込対象外
                        If Not csvRyokinCode.StartsWith(CStr(m_selRyokinKubun)) Then
                            ' With the category option, rows for other categories are dropped
                            ' while reading, so they never reach validation.
                            Continue While
                        End If
                    End If

                    '半角チェック
                    csvRyokinChokusetsu = csvRyokinChokusetsu.Replace(GS.cdg, "")
                    ' Removing GS.cdg, GS.ewi and GS.dys before the IsNumeric test lets a fare
                    ' written with those marks still count as a number. The rounding that follows
                    ' uses AwayFromZero, so 2.5 becomes 3 where default rounding would give 2.
                    csvRyokinChokusetsu = csvRyokinChokusetsu.Replace(GS.ewi, "")
                    csvRyokinChokusetsu = csvRyokinChokusetsu.Replace(GS.dys, "")

                    '直接運賃が数値で小数点を含む場合
                    If IsNumeric(csvRyokinChokusetsu) AndAlso csvRyokinChokusetsu.Contains(GS.ehk) Then
                        '直接運賃を四捨五入して整数に変換
                        csvRyokinChokusetsu = CStr(Int(Math.Round(CDbl(csvRyokinChokusetsu), MidpointRounding.AwayFromZero)))
                    End If

                    ' Each surviving row is stored as text exactly as cleaned above; type and
                    ' range checks happen only later in SubCheckRyokinCsv.
                    Dim newRow As DataRow = dataCsv.Rows.Add()
                    newRow(GS.erb) = csvRyokinCode
                    newRow(GS.bjm) = csvShashuCode
                    newRow(GS.evt) = csvIdoDate
                    newRow(GS.evu) = csvKitsukenDate
                    newRow(GS.bji) = csvRyokinChokusetsu
                    newRow(GS.evv) = csvRyoUntinFlag
                    newRow(GS.evw) = csvYosoFlag
                    newRow(GS.evx) = csvIppanFlag
                    newRow(GS.evy) = csvZooSpiderFlag
                    newRow(GS.evz) = csvChokusouFlag
                    newRow(GS.ewa) = csvKanzaiShashuChokuFlag
                    newRow(GS.ewb) = csvKanzaiShizaiChokuFlag
                    newRow(GS.ewc) = csvRyokinNCode
                    newRow(GS.ewd) = csvIdoNDate
                    newRow(GS.ewe) = csvKitsukenNDate
                End While

                parser.Close()
            End Using

        Catch ex As Exception
            ' Any exception while opening or parsing the file, including a malformed line from
            ' TextFieldParser, ends the import here with its message.
            MessageBox.Show(GS.exx & ex.Message, GS.exy, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        'データなし
        If dataCsv.Rows.Count = 0 Then
            ' The empty check runs first, so a short first data row, which stops the read before
            ' any row is stored, reports no data rather than the column shortage.
            MessageBox.Show(String.Format(GS.ewl, m_selRyokinKubun), GS.exy, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

            '取込ファイルのカラム数が足りない場合
        ElseIf blnCsvColumnLack Then
            MessageBox.Show(
                GS.ewm & CStr(csvColumnCount) & GS.ewn & CStr(m_sslColumnsCountMin) & GS.ewo & CStr(m_sslColumnsCount),
                GS.ewp, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        '選択されたRadioButtonに沿った処理を行う
        Select Case True
            Case rbtn_import_range_all.Checked
                ' Select with no filter returns every staged row.
                arrCsvNewRowsObj = dataCsv.Select

            ' Keeps only rows whose first character equals the selected category; an empty code
            ' never matches.
            Case Else
                '対象の区分だけコピー
                Dim statusData As New List(Of DataRow)
                For i As Integer = 0 To dataCsv.Rows.Count - 1
                    Dim csvRow As DataRow = dataCsv.Rows(i)
                    Dim csvCode As String = CStr(csvRow(GS.erb))

                    '運賃区分チェック代入
                    If csvCode.Length > 0 AndAlso csvCode.Substring(0, 1) = CStr(m_selRyokinKubun) Then
                        statusData.Add(csvRow)
                    End If
                Next

                arrCsvNewRowsObj = statusData.ToArray

                If arrCsvNewRowsObj.Count = 0 Then
                    ' Reached when no staged row starts with the selected category.
                    MessageBox.Show(String.Format(GS.ewq, m_selRyokinKubun), GS.exz, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

        End Select

        '運賃データ重複チェック
        If Not subCheckDuplicateData(arrCsvNewRowsObj, GS.erb) Then
            ' The staged rows are checked on the GS.erb column before any merge; a False result
            ' ends the import with nothing merged.
            Return False
        End If

        ' Select Case True takes the first checked option in this order; if none is checked, the
        ' Case Else message ends the import.
        Select Case True
            Case rbtn_import_new.Checked
                '新規のみオプション用処理
                If Not subImportNewSelection(arrCsvNewRowsObj) Then
                    Return False
                End If

            Case rbtn_import_leave_org.Checked
                '既存データ残すオプション用処理
                If Not subImportLeaveOrg(arrCsvNewRowsObj) Then
                    Return False
                End If

            Case rbtn_import_override.Checked
                '上書きインポートオプション用処理
                If Not SubImportOverride(arrCsvNewRowsObj) Then
                    Return False
                End If

            Case Else
                MessageBox.Show(GS.ews, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
        End Select

        Return True
    End Function

    ''' <summary>
    ''' CSVの全データをチェックし、新たな運賃データを作成する
    ''' </summary>
    ''' <param name="arrCsvRowsObj">全データのDataRow配列</param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Private Function subImportNewSelection(ByVal arrCsvRowsObj As DataRow()) As Boolean
        ' Starts from an empty table with the existing schema, so every existing row not copied
        ' below is replaced by the file's rows.
        Dim rowCount As DataTable = m_ryokinData.Clone

        '選択された運賃区分以外の既存データを残す
        If rbtn_import_range_category.Checked Then
            For Each dr As DataRow In m_ryokinData.Rows
                ' Keeps existing rows of other categories; when the all-range option is chosen
                ' this loop is skipped, so the result holds only rows from the file.
                If CInt(dr(GS.erx)) <> m_selRyokinKubun Then
                    rowCount.ImportRow(dr)
                End If
            Next
        End If

        'エラー内容格納用
        Dim strErr As String = ""

        For i As Integer = 0 To arrCsvRowsObj.Length - 1
            Dim csvDr As DataRow = arrCsvRowsObj(i)
            Dim ryokinCode As String = CStr(csvDr(0))

            ' On success SubCheckRyokinCsv appends the converted row to rowCount, so the table
            ' grows row by row and the first invalid row stops everything.
            If Not SubCheckRyokinCsv(ryokinCode, csvDr, rowCount, strErr) Then
                ' i + 2 turns the zero-based array index into a one-based number shifted by one
                ' header line.
                MessageBox.Show(GS.exr & ryokinCode & GS.exs & CStr(i + 2) & GS.ext, GS.exu, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Next

        ' m_newData is reassigned only after every row passed, so a failed import leaves it
        ' unchanged.
        m_newData = m_ryokinData.Clone

        ' Rows are imported in the GS.exv sort order rather than in insertion order.
        Dim list As DataRow() = rowCount.Select(Nothing, GS.exv)
        For Each dr As DataRow In list
            m_newData.ImportRow(dr)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Keeps every existing row and adds only rows whose codes are not yet present.
    ''' </summary>
    Private Function subImportLeaveOrg(ByVal arrCsvRowsObj As DataRow()) As Boolean
        Dim rowCount As DataTable = m_ryokinData.Clone

        '既存データをすべて残す
        For Each dr As DataRow In m_ryokinData.Rows
            rowCount.ImportRow(dr)
        Next

        For cnt As Integer = 0 To arrCsvRowsObj.Length - 1
            Dim csvDr As DataRow = arrCsvRowsObj(cnt)
            Dim ryokinCode As String = CStr(csvDr(0))

            '既存データにない運賃コードのみ取り込む
            If m_ryokinData.Select(GS.ere & ryokinCode).Count = 0 Then
                ' A row whose code already exists is skipped without validation, so invalid data
                ' under an existing code does not stop the import. The Select filter is built by
                ' appending the code to GS.ere.
                If Not SubCheckRyokinCsv(ryokinCode, csvDr, rowCount, "") Then
                    MessageBox.Show(GS.exr & ryokinCode & GS.exs & CStr(cnt + 2) & GS.ext, GS.exu, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
        Next

        m_newData = m_ryokinData.Clone

        Dim list As DataRow() = rowCount.Select(Nothing, GS.exv)
        For Each dr As DataRow In list
            m_newData.ImportRow(dr)
        Next

        Return True
    End Function

    Private Function SubImportOverride(ByVal arrCsvRowsObj As DataRow()) As Boolean

        ' Copy keeps both schema and rows, so existing codes absent from the file survive
        ' unchanged.
        Dim rowCount As DataTable = m_ryokinData.Copy

        For cnt As Integer = 0 To arrCsvRowsObj.Length - 1
            Dim csvDr As DataRow = arrCsvRowsObj(cnt)
            Dim ryokinCode As String = CStr(csvDr(0))

            '既存データに同じ運賃コードがある場合は削除
            If m_ryokinData.Select(GS.ere & ryokinCode).Count > 0 Then
                ' Rows.Find looks the code up by primary key, so the copied table must carry one;
                ' the old row is removed before validation adds the replacement.
                rowCount.Rows.Remove(rowCount.Rows.Find(ryokinCode))
            End If

            If Not SubCheckRyokinCsv(ryokinCode, csvDr, rowCount, "") Then
                MessageBox.Show(GS.exr & ryokinCode & GS.exs & CStr(cnt + 2) & GS.ext, GS.exu, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Next

        m_newData = m_ryokinData.Clone

        Dim list As DataRow() = rowCount.Select(Nothing, GS.exv)
        For Each dr As DataRow In list
            m_newData.ImportRow(dr)
        Next

        Return True
    End Function

    '----------------------------------------
    '運賃データチェック
    '----------------------------------------
    Private Function SubCheckRyokinCsv(ByVal p_ryokinCode As String,
                                    ByVal p_csvDr As DataRow,
                                    ByVal p_newData As DataTable,
                                    ByRef p_errDesc As String) As Boolean

        '運賃コードの桁数・範囲チェック
        If Not (p_ryokinCode.Length = 5) OrElse Not IsNumeric(p_ryokinCode) Then
            ' Codes must be five numeric characters with a value from 10000 to 89999. For example,
            ' 31002 passes, while 01234 fails because CInt gives 1234, and 90000 fails on the
            ' upper bound.
            Return False
        ElseIf CInt(p_ryokinCode) <= 9999 OrElse CInt(p_ryokinCode) >= 90000 Then
            Return False
        End If

        ' The category is the code's first digit, so 31002 is stored with category 3.
        Dim intRyokinKubun As Integer = CInt(p_ryokinCode.Substring(0, 1))
        Dim strShashuCode As String = If(String.IsNullOrEmpty(CStr(p_csvDr(1))), "", CStr(p_csvDr(1)))
        Dim strIdoDate As String = If(String.IsNullOrEmpty(CStr(p_csvDr(2))), "", CStr(p_csvDr(2)))
        Dim strKitsukenDate As String = If(String.IsNullOrEmpty(CStr(p_csvDr(3))), "", CStr(p_csvDr(3)))
        Dim strRyokinChokusetsu As String = If(String.IsNullOrEmpty(CStr(p_csvDr(4))), "", CStr(p_csvDr(4)))
        Dim strRyoUntinFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(5))), "", CStr(p_csvDr(5)))
        Dim strYosoFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(6))), "", CStr(p_csvDr(6)))
        Dim strIppanFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(7))), "", CStr(p_csvDr(7)))
        Dim strZooSpiderFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(8))), "", CStr(p_csvDr(8)))
        Dim strChokusouFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(9))), "", CStr(p_csvDr(9)))
        ' The two flags and the code default to GS.bhr when empty, while the other text fields
        ' default to an empty string.
        Dim strKanzaiShashuChokuFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(10))), GS.bhr, CStr(p_csvDr(10)))
        Dim strKanzaiShizaiChokuFlag As String = If(String.IsNullOrEmpty(CStr(p_csvDr(11))), GS.bhr, CStr(p_csvDr(11)))
        Dim strRyokinNCode As String = If(String.IsNullOrEmpty(CStr(p_csvDr(12))), GS.bhr, CStr(p_csvDr(12)))
        Dim strIdoNDate As String = If(String.IsNullOrEmpty(CStr(p_csvDr(13))), "", CStr(p_csvDr(13)))
        Dim strKitsukenNDate As String = If(String.IsNullOrEmpty(CStr(p_csvDr(14))), "", CStr(p_csvDr(14)))

        If strKanzaiShashuChokuFlag = "" Then
            strKanzaiShashuChokuFlag = GS.bhr
        End If

        If strKanzaiShizaiChokuFlag = "" Then
            strKanzaiShizaiChokuFlag = GS.bhr
        End If

        '__データ長チェック
        If cfGetByteLength(strShashuCode) > 60 Then
            ' Length limit is counted by cfGetByteLength, not in characters; anything over 60
            ' rejects the row.
            Return False
        End If

        If cfGetByteLength(strIdoDate) > 60 Then
            Return False
        End If

        If cfGetByteLength(strKitsukenDate) > 60 Then
            Return False
        End If

        '直接運賃 数値チェック
        If Not IsNumeric(strRyokinChokusetsu) Then
            ' The fare was already stripped and possibly rounded while reading; a value that still
            ' has a fraction is rejected by the HasDecimalPlace test below.
            Return False
        End If

        If HasDecimalPlace(CDbl(strRyokinChokusetsu)) Then
            Return False
        End If

        '__フラグ入力規則チェック
        If strRyoUntinFlag <> GS.bhr And strRyoUntinFlag <> GS.bhs Then
            ' Each flag accepts exactly GS.bhr or GS.bhs; any other text, including empty for the
            ' five flags without a default, rejects the row.
            Return False
        End If

        If strYosoFlag <> GS.bhr And strYosoFlag <> GS.bhs Then
            Return False
        End If

        '一般
        If strIppanFlag <> GS.bhr And strIppanFlag <> GS.bhs Then
            Return False
        End If

        'ZooSpider
        If strZooSpiderFlag <> GS.bhr And strZooSpiderFlag <> GS.bhs Then
            Return False
        End If

        '直行計算対象
        If strChokusouFlag <> GS.bhr And strChokusouFlag <> GS.bhs Then
            Return False
        End If

        If strKanzaiShashuChokuFlag <> GS.bhr And strKanzaiShashuChokuFlag <> GS.bhs Then
            Return False
        End If

        If strKanzaiShizaiChokuFlag <> GS.bhr And strKanzaiShizaiChokuFlag <> GS.bhs Then
            Return False
        End If

        If Not IsNumeric(strRyokinNCode) Then
            ' Runs after the empty-to-GS.bhr default, so an empty code field is tested as GS.bhr.
            Return False
        End If

        ' fnCheckRate takes the rate ByRef and rewrites it, so the normalised text, not the raw
        ' field, is stored in the new row.
        If Not fnCheckRate(strIdoNDate) Then
            Return False
        End If

        If Not fnCheckRate(strKitsukenNDate) Then
            Return False
        End If

        ' The row is built only after every check has passed; the flags are stored as Booleans
        ' that are True only for GS.bhs.
        Dim newDr As DataRow = p_newData.NewRow
        newDr(GS.erx) = intRyokinKubun
        newDr(GS.bfz) = p_ryokinCode
        newDr(GS.bfj) = strShashuCode
        newDr(GS.egl) = strIdoDate
        newDr(GS.egn) = strKitsukenDate
        newDr(GS.bfk) = strRyokinChokusetsu
        newDr(GS.ewx) = (strRyoUntinFlag = GS.bhs)
        newDr(GS.ewy) = (strYosoFlag = GS.bhs)
        newDr(GS.ewz) = (strIppanFlag = GS.bhs)
        newDr(GS.exa) = (strZooSpiderFlag = GS.bhs)
        newDr(GS.dyu) = (strChokusouFlag = GS.bhs)
        newDr(GS.exb) = (strKanzaiShashuChokuFlag = GS.bhs)
        newDr(GS.exc) = (strKanzaiShizaiChokuFlag = GS.bhs)
        newDr(GS.exd) = strRyokinNCode
        newDr(GS.egp) = strIdoNDate
        newDr(GS.egs) = strKitsukenNDate
        p_newData.Rows.Add(newDr)

        Return True
    End Function

    '----------------------------------------
    '率の入力値チェック・書式変換
    '----------------------------------------
    Private Function fnCheckRate(ByRef p_value As String) As Boolean
        ' An empty rate becomes GS.bhr and passes.
        If p_value = "" Then
            p_value = GS.bhr
            Return True
        End If

        ' GS.dks is removed first, so it never affects the checks below.
        p_value = p_value.Replace(GS.dks, "")

        If p_value = GS.bhr Then
            Return True
        ElseIf Not IsNumeric(p_value.Replace(GS.eez, "")) Then
            Return False
        End If

        Dim dblValue As Double = CDbl(p_value.Replace(GS.eez, ""))

        ' A value that carries GS.eez must be whole and is kept as written.
        If p_value.Contains(GS.eez) Then
            If dblValue - Math.Floor(dblValue) = 0 Then
                Return True
            Else
                Return False
            End If
        End If

        If IsNumeric(p_value) Then
            ' A value of 1 or more without the mark must be whole and is kept unchanged; for
            ' example, 1.5 is rejected.
            If dblValue >= 1 Then
                If dblValue - Math.Floor(dblValue) = 0 Then
                    Return True
                End If
                Return False
            End If

            ' A value below 1 is rewritten as a hundredfold integer followed by GS.eez; for
            ' example, 0.25 becomes 25 with the mark. CInt rounds halves to even, so 0.125 gives
            ' 12.
            p_value = CStr(CInt(dblValue * 100)) & GS.eez
        End If

        Return True
    End Function

End Class
