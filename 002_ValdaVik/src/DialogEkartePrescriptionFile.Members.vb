' DialogEkartePrescriptionFile: the import/export steps its pieces call, and the texts, column names and filters
' they use (numbered texts and mangled names read the hidden table W.ap).
Partial Class DialogEkartePrescriptionFile

    ''' <summary>
    ''' インポート：Excel ファイルを選んで読み込む (読めたら True)
    ''' </summary>
    Private Function execute_import() As Boolean
        ' Success depends entirely on excel_read; no other work happens here, so reading and
        ' checking the workbook all sit behind that call.
        Return excel_read()
    End Function

    ''' <summary>
    ''' 1枚目 (受診履歴) を読む。write_xl_sheet1 と同じ並びで、10行目から空行までを dt_import に入れる
    ''' </summary>
    Private Function read_xl_sheet1(ByVal strExcelFileName As String, ByVal xlSheet As C1.C1Excel.XLSheet) As Boolean
        ' The first column, named by the msg_cnt_9097 text, holds a key built from three cells.
        ' The five named columns after it take cells 3 to 7 in order, so this column list and the
        ' Rows.Add call at the end of the loop must change together.
        Dim dt As New DataTable
        dt.Columns.Add(msg_cnt_9097)
        For Each name As String In New String() {"処方日付", "診療種類", "処方名", "診療区分", "実施日時"}
            dt.Columns.Add(name)
        Next
        ' Reading begins at sheet index 10 and runs at most to the last row the sheet reports,
        ' though the blank-row test below normally ends it sooner.
        For row As Integer = 10 To xlSheet.Rows.Count - 1
            ' A VB array bound of 7 gives eight slots, one for each of columns 0 to 7.
            Dim v(7) As String
            For col As Integer = 0 To 7
                Dim cell As C1.C1Excel.XLCell = xlSheet.GetCell(row, col)
                ' A missing cell and a cell holding only spaces both become "", so neither counts
                ' as content in the blank-row test.
                v(col) = If(cell Is Nothing, "", cell.Text.Trim())
            Next
            ' The first row whose eight cells are all blank ends the read, so rows after a gap are
            ' never looked at.
            If String.Join("", v) = "" Then Exit For
            ' Checks run column by column, and the first failure returns False. Since dt_import is
            ' assigned only after the loop, a rejected sheet leaves dt_import as it was.
            If Not check_xl_sheet_by_range(v(0), msg_cnt_9040, row) Then Return False
            If Not check_xl_sheet_by_range(v(1), msg_cnt_9041, row) Then Return False
            If Not check_xl_sheet_by_quantity(v(2), row) Then Return False
            If Not check_xl_sheet_by_string_len(v(3), row) Then Return False
            ' This overload takes a limit and a message text. Cells 4 and 6 are held to 10 and
            ' cell 5 to 80, each with its own message.
            If Not check_xl_sheet_by_string_len(v(4), 10, row, msg_cnt_9021) Then Return False
            If Not check_xl_sheet_by_string_len(v(5), 80, row, msg_cnt_9022) Then Return False
            If Not check_xl_sheet_by_string_len(v(6), 10, row, msg_cnt_9023) Then Return False
            If Not check_xl_sheet_by_numeric(v(7), row) Then Return False
            ' The key joins cells 0, 1 and 2, padded to two, two and three digits, so "3", "12"
            ' and "7" give "0312007". Padding never cuts, so 123 in cell 0 gives a longer key.
            ' CInt throws on text it cannot convert, and this method has no handler.
            dt.Rows.Add(CInt(v(0)).ToString("00") & CInt(v(1)).ToString("00") & CInt(v(2)).ToString("000"), v(3), v(4), v(5), v(6), v(7))
        Next
        ' The whole table replaces dt_import at once, and only after every row has passed.
        dt_import = dt
        ' Reaching here means every row before the first blank one passed. A sheet with no data
        ' rows still returns True, with an empty dt_import.
        Return True
    End Function

    ''' <summary>
    ''' 2枚目 (処方・注射実施) を読む。1行目から空行まで、医薬品コード・用法1～4・剤形を dt_work に入れて重複を調べる
    ''' </summary>
    Private Function read_xl_sheet2(ByVal strExcelFileName As String, ByVal xlSheet As C1.C1Excel.XLSheet) As Boolean
        ' Order matters beyond the names. CheckMedicineData reads the medicine code at index 0 and
        ' the dosage code at index 5, and CheckMedicine tests indices 0 to 4 for emptiness before
        ' reading by name.
        Dim dt As New DataTable
        For Each name As String In New String() {y_kmcd, y_sdate1, y_sdate2, y_sdate3, y_sdate4, y_dsgmcd}
            dt.Columns.Add(name)
        Next
        ' Index 0 is skipped. Data row i sits at sheet index i+1, and the offset of 1 passed to
        ' CheckMedicineData makes it report i+2, so the first data row, at index 1, is shown as
        ' row 2.
        For row As Integer = 1 To xlSheet.Rows.Count - 1
            ' Six slots match the six columns, so Rows.Add(v) fills them in order.
            Dim v(5) As Object
            For col As Integer = 0 To 5
                Dim cell As C1.C1Excel.XLCell = xlSheet.GetCell(row, col)
                v(col) = If(cell Is Nothing, "", cell.Text.Trim())
            Next
            ' String.Concat joins the six trimmed texts, and an empty result ends the read at the
            ' first blank row.
            If String.Concat(v) = "" Then Exit For
            dt.Rows.Add(v)
        Next
        ' CheckMedicineData calls dtPSK_MSR.Select, so it runs only once dtPSK_MSR is set. While
        ' that table is Nothing, the rows are taken with no duplicate check at all.
        If dtPSK_MSR IsNot Nothing AndAlso Not CheckMedicineData(dt, 1) Then Return False
        ' dt_work is replaced only after the checks pass or are skipped; on failure it keeps its
        ' earlier table.
        dt_work = dt
        ' An empty sheet gives an empty dt_work and True, because CheckMedicineData finds nothing
        ' to reject.
        Return True
    End Function

    ''' <summary>
    ''' 単位リストのシート：先頭の ITEM_COUNT 列を、1行目に列名、2行目から値で書く
    ''' </summary>
    Private Sub CreateMasterSheet(ByVal xlBook As C1.C1Excel.C1XLBook, ByVal sheetName As Object)
        ' The sheet is appended under the given name, converted with CStr because the parameter is
        ' typed Object.
        Dim xlSheet As C1.C1Excel.XLSheet = xlBook.Sheets.Add(CStr(sheetName))
        ' At most ITEM_COUNT columns are written. With a table of 8 columns and an ITEM_COUNT of
        ' 5, columns 0 to 4 go out; with only 3 columns, all 3 do.
        Dim cols As Integer = Math.Min(ITEM_COUNT, dtMST_PS_Export.Columns.Count)
        For col As Integer = 0 To cols - 1
            ' Row 0 holds the column names, so table row r lands on sheet row r+1.
            xlSheet(0, col).Value = dtMST_PS_Export.Columns(col).ColumnName
        Next
        ' Every table row is written; only the number of columns is capped.
        For row As Integer = 0 To dtMST_PS_Export.Rows.Count - 1
            For col As Integer = 0 To cols - 1
                ' Each value is written as its ToString text, so DBNull becomes "" and numbers
                ' land as strings rather than as numeric cells.
                xlSheet(row + 1, col).Value = dtMST_PS_Export.Rows(row)(col).ToString()
            Next
        Next
    End Sub

    ''' <summary>
    ''' 処方単位マスタと処方分類マスタのシート (最初のシートと2枚目)
    ''' </summary>
    Private Sub CreateMasterSheetEx(ByVal xlBook As C1.C1Excel.C1XLBook, ByVal dtMedType As DataTable, ByVal dtGrp As DataTable)
        ' The book must already hold a sheet. The first one is written in place for dtMedType,
        ' while dtGrp gets a newly added sheet after it.
        WriteTableSheet(xlBook.Sheets(0), dtMedType)
        WriteTableSheet(xlBook.Sheets.Add(), dtGrp)
    End Sub

    ''' <summary>
    ''' Uses the same layout as CreateMasterSheet, with names in row 0 and values from row 1, but
    ''' every column is written with no ITEM_COUNT cap.
    ''' </summary>
    Private Sub WriteTableSheet(ByVal xlSheet As C1.C1Excel.XLSheet, ByVal dt As DataTable)
        For col As Integer = 0 To dt.Columns.Count - 1
            xlSheet(0, col).Value = dt.Columns(col).ColumnName
        Next
        For row As Integer = 0 To dt.Rows.Count - 1
            For col As Integer = 0 To dt.Columns.Count - 1
                xlSheet(row + 1, col).Value = dt.Rows(row)(col).ToString()
            Next
        Next
    End Sub

    ''' <summary>
    ''' 医薬品コードが引用符なしで条件に使える (数字だけの) ものか
    ''' </summary>
    Private Function CheckKMCD(ByVal kmcd As String) As Boolean
        ' True only for a non-empty string made wholly of digits, so "01234" passes while "12A"
        ' and "" fail. ExistDeleteMedicineData appends the code to a filter with no quotes, and
        ' this keeps anything else out of that expression. Char.IsDigit also accepts Unicode
        ' decimal digits other than 0 to 9.
        Return kmcd <> "" AndAlso kmcd.All(Function(c) Char.IsDigit(c))
    End Function

    ''' <summary>
    ''' 処理の開始を通知する
    ''' </summary>
    Private Sub MTMSTestStart(ByVal caption As String)
        ' The caption and this form go to ShowNotice. CheckNewMedicine calls this before any of
        ' its lookups.
        Global.W.CommonModule.ShowNotice(caption, Me)
    End Sub

    Private Function lenb(ByVal str As String) As Integer
        ' The result is whatever GetLenBByTextBox counts for the string; this method adds nothing
        ' to it.
        Return Global.W.CommonModule.GetLenBByTextBox(str)
    End Function

    ''' <summary>
    ''' Each msg_cnt_ property through msg_cnt_9097 is Shared and reads the member of the same name
    ''' on every access, with no caching, so the text can be used without an instance of the form.
    ''' </summary>
    Friend Shared ReadOnly Property msg_cnt_9000() As String
        Get
            Return Global.W.ap.msg_cnt_9000()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9001() As String
        Get
            Return Global.W.ap.msg_cnt_9001()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9002() As String
        Get
            Return Global.W.ap.msg_cnt_9002()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9004() As String
        Get
            Return Global.W.ap.msg_cnt_9004()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9005() As String
        Get
            Return Global.W.ap.msg_cnt_9005()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9006() As String
        Get
            Return Global.W.ap.msg_cnt_9006()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9008() As String
        Get
            Return Global.W.ap.msg_cnt_9008()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9010() As String
        Get
            Return Global.W.ap.msg_cnt_9010()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9011() As String
        Get
            Return Global.W.ap.msg_cnt_9011()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9012() As String
        Get
            Return Global.W.ap.msg_cnt_9012()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9013() As String
        Get
            Return Global.W.ap.msg_cnt_9013()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9014() As String
        Get
            Return Global.W.ap.msg_cnt_9014()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9015() As String
        Get
            Return Global.W.ap.msg_cnt_9015()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9016() As String
        Get
            Return Global.W.ap.msg_cnt_9016()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9017() As String
        Get
            Return Global.W.ap.msg_cnt_9017()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9019() As String
        Get
            Return Global.W.ap.msg_cnt_9019()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9020() As String
        Get
            Return Global.W.ap.msg_cnt_9020()
        End Get
    End Property
    ''' <summary>
    ''' read_xl_sheet1 passes msg_cnt_9021, 9022 and 9023 with the length limits for cells 4, 5 and
    ''' 6.
    ''' </summary>
    Friend Shared ReadOnly Property msg_cnt_9021() As String
        Get
            Return Global.W.ap.msg_cnt_9021()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9022() As String
        Get
            Return Global.W.ap.msg_cnt_9022()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9023() As String
        Get
            Return Global.W.ap.msg_cnt_9023()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9024() As String
        Get
            Return Global.W.ap.msg_cnt_9024()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9026() As String
        Get
            Return Global.W.ap.msg_cnt_9026()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9027() As String
        Get
            Return Global.W.ap.msg_cnt_9027()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9029() As String
        Get
            Return Global.W.ap.msg_cnt_9029()
        End Get
    End Property
    ''' <summary>
    ''' msg_cnt_9040 and msg_cnt_9041 go with cells 0 and 1 into check_xl_sheet_by_range in
    ''' read_xl_sheet1.
    ''' </summary>
    Friend Shared ReadOnly Property msg_cnt_9040() As String
        Get
            Return Global.W.ap.msg_cnt_9040()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9041() As String
        Get
            Return Global.W.ap.msg_cnt_9041()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9042() As String
        Get
            Return Global.W.ap.msg_cnt_9042()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9043() As String
        Get
            Return Global.W.ap.msg_cnt_9043()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9044() As String
        Get
            Return Global.W.ap.msg_cnt_9044()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9046() As String
        Get
            Return Global.W.ap.msg_cnt_9046()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9047() As String
        Get
            Return Global.W.ap.msg_cnt_9047()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9049() As String
        Get
            Return Global.W.ap.msg_cnt_9049()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9050() As String
        Get
            Return Global.W.ap.msg_cnt_9050()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9051() As String
        Get
            Return Global.W.ap.msg_cnt_9051()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9052() As String
        Get
            Return Global.W.ap.msg_cnt_9052()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9053() As String
        Get
            Return Global.W.ap.msg_cnt_9053()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9054() As String
        Get
            Return Global.W.ap.msg_cnt_9054()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9055() As String
        Get
            Return Global.W.ap.msg_cnt_9055()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9056() As String
        Get
            Return Global.W.ap.msg_cnt_9056()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9058() As String
        Get
            Return Global.W.ap.msg_cnt_9058()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9059() As String
        Get
            Return Global.W.ap.msg_cnt_9059()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9061() As String
        Get
            Return Global.W.ap.msg_cnt_9061()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9062() As String
        Get
            Return Global.W.ap.msg_cnt_9062()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9063() As String
        Get
            Return Global.W.ap.msg_cnt_9063()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9064() As String
        Get
            Return Global.W.ap.msg_cnt_9064()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9065() As String
        Get
            Return Global.W.ap.msg_cnt_9065()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9066() As String
        Get
            Return Global.W.ap.msg_cnt_9066()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9067() As String
        Get
            Return Global.W.ap.msg_cnt_9067()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9068() As String
        Get
            Return Global.W.ap.msg_cnt_9068()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9069() As String
        Get
            Return Global.W.ap.msg_cnt_9069()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9070() As String
        Get
            Return Global.W.ap.msg_cnt_9070()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9071() As String
        Get
            Return Global.W.ap.msg_cnt_9071()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9072() As String
        Get
            Return Global.W.ap.msg_cnt_9072()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9073() As String
        Get
            Return Global.W.ap.msg_cnt_9073()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9074() As String
        Get
            Return Global.W.ap.msg_cnt_9074()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9075() As String
        Get
            Return Global.W.ap.msg_cnt_9075()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9076() As String
        Get
            Return Global.W.ap.msg_cnt_9076()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9077() As String
        Get
            Return Global.W.ap.msg_cnt_9077()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9078() As String
        Get
            Return Global.W.ap.msg_cnt_9078()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9079() As String
        Get
            Return Global.W.ap.msg_cnt_9079()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9080() As String
        Get
            Return Global.W.ap.msg_cnt_9080()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9081() As String
        Get
            Return Global.W.ap.msg_cnt_9081()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9082() As String
        Get
            Return Global.W.ap.msg_cnt_9082()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9083() As String
        Get
            Return Global.W.ap.msg_cnt_9083()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9084() As String
        Get
            Return Global.W.ap.msg_cnt_9084()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9085() As String
        Get
            Return Global.W.ap.msg_cnt_9085()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9086() As String
        Get
            Return Global.W.ap.msg_cnt_9086()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9087() As String
        Get
            Return Global.W.ap.msg_cnt_9087()
        End Get
    End Property
    Friend Shared ReadOnly Property msg_cnt_9088() As String
        Get
            Return Global.W.ap.msg_cnt_9088()
        End Get
    End Property
    ''' <summary>
    ''' This text names the key column of dt_import, so any change to it renames that column.
    ''' </summary>
    Friend Shared ReadOnly Property msg_cnt_9097() As String
        Get
            Return Global.W.ap.msg_cnt_9097()
        End Get
    End Property
    ''' <summary>
    ''' Fixed texts for the dialog. Three are literals here, and the rest read the numbered texts
    ''' EkPsFileText4 to EkPsFileText12, one per property.
    ''' </summary>
    Private NotInheritable Class TextAttribute
        Friend Shared ReadOnly Property ExportFileName() As String
            Get
                ' This is a literal, so the export file name stays the same whatever texts are
                ' loaded.
                Return "処方マスタ.xlsx"
            End Get
        End Property
        Friend Shared ReadOnly Property ReportLF() As String
            Get
                ' vbCrLf is a carriage return followed by a line feed.
                Return vbCrLf
            End Get
        End Property
        Friend Shared ReadOnly Property edoExportError() As String
            Get
                Return "エクスポート"
            End Get
        End Property
        Friend Shared ReadOnly Property edoІmportCompleted() As String
            Get
                Return Global.W.ap.EkPsFileText4()
            End Get
        End Property
        Friend Shared ReadOnly Property edoВCancelReason() As String
            Get
                Return Global.W.ap.EkPsFileText5()
            End Get
        End Property
        Friend Shared ReadOnly Property edoС1Notification() As String
            Get
                Return Global.W.ap.EkPsFileText6()
            End Get
        End Property
        Friend Shared ReadOnly Property edoСompletedMesasage() As String
            Get
                Return Global.W.ap.EkPsFileText7()
            End Get
        End Property
        Friend Shared ReadOnly Property Аdjust() As String
            Get
                Return Global.W.ap.EkPsFileText8()
            End Get
        End Property
        Friend Shared ReadOnly Property ЗepairII() As String
            Get
                Return Global.W.ap.EkPsFileText9()
            End Get
        End Property
        Friend Shared ReadOnly Property СheckДialogTitleXLSX() As String
            Get
                Return Global.W.ap.EkPsFileText10()
            End Get
        End Property
        Friend Shared ReadOnly Property ТabЕctetedFiles() As String
            Get
                Return Global.W.ap.EkPsFileText11()
            End Get
        End Property
        Friend Shared ReadOnly Property ТoЕmail() As String
            Get
                Return Global.W.ap.EkPsFileText12()
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Column names and one filter text used by the medicine checks. Each is read at access time,
    ''' and a DataRow access fails if the table has no column under the returned name.
    ''' </summary>
    Private NotInheritable Class PharmacyMessageProperties
        ''' <summary>
        ''' dtPSK_ADM rows are keyed by this column in CheckNewMedicine, and each key must be in the
        ''' second dictionary.
        ''' </summary>
        Friend Shared ReadOnly Property admDrg() As String
            Get
                Return Global.W.ap.Pharmacy_admDrg()
            End Get
        End Property
        ''' <summary>
        ''' Receives the second-dictionary value for each dtPSK_ADM row, once every key has been
        ''' found.
        ''' </summary>
        Friend Shared ReadOnly Property admRelDrugB() As String
            Get
                Return Global.W.ap.Pharmacy_admRelDrugB()
            End Get
        End Property
        Friend Shared ReadOnly Property drugDateA() As String
            Get
                Return Global.W.ap.Pharmacy_drugDateA()
            End Get
        End Property
        Friend Shared ReadOnly Property drugDateEnd() As String
            Get
                Return Global.W.ap.Pharmacy_drugDateEnd()
            End Get
        End Property
        ''' <summary>
        ''' drugDateStart and drugDateEnd receive the values looked up by the first and second
        ''' character pairs of the medicine code, on both added and updated rows.
        ''' </summary>
        Friend Shared ReadOnly Property drugDateStart() As String
            Get
                Return Global.W.ap.Pharmacy_drugDateStart()
            End Get
        End Property
        Friend Shared ReadOnly Property drugDrugCategoryA() As String
            Get
                Return Global.W.ap.Pharmacy_drugDrugCategoryA()
            End Get
        End Property
        ''' <summary>
        ''' Holds the medicine code in record rows. ExistDeleteMedicineData drops any record whose
        ''' value here is absent from the input's kmcd column.
        ''' </summary>
        Friend Shared ReadOnly Property drugDrugCode() As String
            Get
                Return Global.W.ap.Pharmacy_drugDrugCode()
            End Get
        End Property
        Friend Shared ReadOnly Property drugNxtFlag() As String
            Get
                Return Global.W.ap.Pharmacy_drugNxtFlag()
            End Get
        End Property
        ''' <summary>
        ''' CheckMedicine stores a provisional number here, and ExistDeleteMedicineData renumbers
        ''' all rows 1 to N afterwards.
        ''' </summary>
        Friend Shared ReadOnly Property drugRowNo() As String
            Get
                Return Global.W.ap.Pharmacy_drugRowNo()
            End Get
        End Property
        ''' <summary>
        ''' dtPSK_MED rows are keyed by this column, and each key must be found in the first
        ''' dictionary before any row changes.
        ''' </summary>
        Friend Shared ReadOnly Property drugSRelDrg() As String
            Get
                Return Global.W.ap.Pharmacy_drugSRelDrg()
            End Get
        End Property
        ''' <summary>
        ''' This one name is used three ways. It is the filter column matched against a quoted code
        ''' in CheckMedicineData, the code column read from each input row in
        ''' ExistDeleteMedicineData, and a column set to -1 on rows that CheckMedicine adds.
        ''' </summary>
        Friend Shared ReadOnly Property drugStartFlag() As String
            Get
                Return Global.W.ap.Pharmacy_drugStartFlag()
            End Get
        End Property
        ''' <summary>
        ''' A bare digit-only code is appended straight to this text, so the text must read as a
        ''' full expression once a number follows it.
        ''' </summary>
        Friend Shared ReadOnly Property drugStartFlagFilter() As String
            Get
                Return Global.W.ap.Pharmacy_drugStartFlagFilter()
            End Get
        End Property
        ''' <summary>
        ''' Takes the first-dictionary value for each dtPSK_MED row in CheckNewMedicine. It is a
        ''' separate member from drugUsagDrgBul below.
        ''' </summary>
        Friend Shared ReadOnly Property drugUSagDrgB() As String
            Get
                Return Global.W.ap.Pharmacy_drugUSagDrgB()
            End Get
        End Property
        ''' <summary>
        ''' Each row that CheckMedicine adds gets CommonTekiyou45.RecieiptUsageDrugBBul in this
        ''' column.
        ''' </summary>
        Friend Shared ReadOnly Property drugUsagDrgBul() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagDrgBul()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagDrgD() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagDrgD()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagDrgE() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagDrgE()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagDrugCode() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagDrugCode()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagESb() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagESb()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagPrCend() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagPrCend()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagUFlag() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagUFlag()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagan() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagan()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsaguc() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsaguc()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsagud() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsagud()
            End Get
        End Property
        Friend Shared ReadOnly Property drugUsague() As String
            Get
                Return Global.W.ap.Pharmacy_drugUsague()
            End Get
        End Property
    End Class
    Private NotInheritable Class DivGroup
        Friend Shared ReadOnly Property СBMПoint() As String
            Get
                Return Global.W.ap.DivGroup_Code()
            End Get
        End Property
        ''' <summary>
        ''' Returns the same literal as PsUnit.UnitName, so both give the same column text.
        ''' </summary>
        Friend Shared ReadOnly Property spread_name() As String
            Get
                Return "bunrui_name"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Two literal column names; UnitName shares its text with DivGroup.spread_name.
    ''' </summary>
    Private NotInheritable Class PsUnit
        Friend Shared ReadOnly Property UnitCode() As String
            Get
                Return "bunrui_code"
            End Get
        End Property
        Friend Shared ReadOnly Property UnitName() As String
            Get
                Return "bunrui_name"
            End Get
        End Property
    End Class
    Private NotInheritable Class PSmaster
        Friend Shared ReadOnly Property Nm() As String
            Get
                Return Global.W.ap.PSmaster_Nm()
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Its only value is the one CheckMedicine writes into the drugUsagDrgBul column of every row
    ''' it adds.
    ''' </summary>
    Private NotInheritable Class CommonTekiyou45
        Friend Shared ReadOnly Property RecieiptUsageDrugBBul() As String
            Get
                Return Global.W.ap.RecieiptUsageDrugBBul()
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The y_ names are both the columns read_xl_sheet2 creates and the names CheckMedicine reads
    ''' back, so a rename here keeps both in step. y_kmcd also appears, quoted, in the filter that
    ''' decides which record rows survive.
    ''' </summary>
    Friend Shared ReadOnly Property y_kmcd() As String
        Get
            Return "kmcd"
        End Get
    End Property
    Friend Shared ReadOnly Property y_sdate1() As String
        Get
            Return "sdate1"
        End Get
    End Property
    Friend Shared ReadOnly Property y_sdate2() As String
        Get
            Return "sdate2"
        End Get
    End Property
    Friend Shared ReadOnly Property y_sdate3() As String
        Get
            Return "sdate3"
        End Get
    End Property
    Friend Shared ReadOnly Property y_sdate4() As String
        Get
            Return "sdate4"
        End Get
    End Property
    ''' <summary>
    ''' The dosage code column comes last. CheckMedicineData reads it by index 5, not by this name,
    ''' so its position matters more than its text.
    ''' </summary>
    Friend Shared ReadOnly Property y_dsgmcd() As String
        Get
            Return "dsgmcd"
        End Get
    End Property
    ''' <summary>
    ''' Read from the shared default font constant on each access.
    ''' </summary>
    Friend Shared ReadOnly Property gsDefaultFontName() As String
        Get
            Return Global.W.CommonModule.FONT_NAME_DEFAULT
        End Get
    End Property

End Class
