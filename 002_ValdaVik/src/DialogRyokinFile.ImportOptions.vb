' Handlers that keep the import dialog's warning labels, button captions and format hint in step
' with the chosen options, plus the Excel import path. readFile_v1 loads a workbook and picks one
' sheet, taking it directly when there is only one and asking through DialogSelectExcelSheet when
' there are several. It then passes the sheet to readFileData_v1, which copies the rows into an
' all-string DataTable and checks the column count and content. It then narrows the rows by the
' range option and hands them to insertData, updateDataNotBlank or updateData according to the
' method option. The radio buttons' Checked states are read during the import, so they decide the
' filtering and the write path.
Imports Peaks.Common
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Linq

Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Category code that key values are tested against when importing by category; both the row
    ''' filter and the final row selection compare it as text.
    ''' </summary>
    Private ReadOnly MST_CATEGORY_YOKKIN_JI_CD As Integer
    ''' <summary>
    ''' Column count at or above which a sheet is read in the wide 15-column layout (indexes 0 to
    ''' 14) that also carries origin and destination.
    ''' </summary>
    Private ReadOnly READ_COLUMN_COUNT_SHISHO_AND_HIN As Integer
    ''' <summary>
    ''' Minimum column count a sheet must have; below it the import stops with a format message, and
    ''' from it up to the wide threshold the 13-column layout is read.
    ''' </summary>
    Private ReadOnly READ_COLUMN_COUNT As Integer

    ''' <summary>
    ''' Turns a rate cell into display text: DBNull and "" give MSG_BLANK, text that already holds
    ''' MARK_PERCENT goes through trimDelimitedWithDefault, and numbers are split at 1 so whole
    ''' values print as counts and fractions as percentages.
    ''' </summary>
    Private Function formatRateText(ByVal value As Object) As String
        Dim result As String

        If IsDBNull(value) Then
            result = MSG_BLANK
        Else
            Dim rateText As String
            Dim text As String = CStr(value)
            If text = "" Then
                result = MSG_BLANK
            ElseIf text.Contains(MARK_PERCENT) Then
                result = CommonModule.trimDelimitedWithDefault(text, PERCENT_DELIMITER, "")
            Else
                If IsNumeric(value) Then
                    Dim rate As Double = CDbl(value)
                    ' Zero shows as blank rather than "0", and non-numeric text also ends up as
                    ' MSG_BLANK.
                    If rate = 0 Then
                        rateText = MSG_BLANK
                    ElseIf rate >= 1 Then
                        ' CInt rounds half to even, so 2.5 gives "2" and 3.5 gives "4".
                        rateText = CStr(CInt(rate))
                    Else
                        ' Fractions are scaled to percent: 0.25 gives "25" plus MARK_PERCENT, and
                        ' 0.125 gives 12.5, which CInt rounds to "12".
                        rateText = CStr(CInt(rate * 100)) & MARK_PERCENT
                    End If
                Else
                    rateText = MSG_BLANK
                End If
                result = rateText
            End If
        End If

        Return result

    End Function

    Private Sub rbtn_import_range_all_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_range_all.CheckedChanged
        ' CheckedChanged fires for both the button losing and the one gaining the check, so the
        ' caption is only changed for the one being checked.
        If CType(sender, RadioButton).Checked Then
            rbtn_import_new.Text = MSG_OVERRIDE_NEW
            lbl_import_range_warn.Visible = False
        End If
    End Sub

    Private Sub rbtn_import_range_category_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_range_category.CheckedChanged
        If CType(sender, RadioButton).Checked Then
            ' In category mode the new-import option carries the warning variant of its caption,
            ' since only category rows are imported.
            rbtn_import_new.Text = MSG_OVERRIDE_NEW_WITH_WARNING
            lbl_import_range_warn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by all three method buttons and runs on both check and uncheck; hiding the method
    ''' warning needs no test of which one fired.
    ''' </summary>
    Private Sub rbtn_import_override_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_override.CheckedChanged, rbtn_import_leave_org.CheckedChanged, rbtn_import_new.CheckedChanged
        lbl_import_method_warn.Visible = False
    End Sub

    Private Sub rbtn_import_csv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_csv.CheckedChanged
        If rbtn_import_csv.Checked Then
            lbl_import_type_warn.Visible = False
            lbl_import_info_msg.Text = TEXT_CONTENT_TYPE_FORMAT_CSV
        End If
    End Sub

    ''' <summary>
    ''' Only the Excel and tab-text handlers also hide lbl_import_type_csv_warn; the CSV handler
    ''' leaves that label as it is.
    ''' </summary>
    Private Sub rbtn_import_xls_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_xls.CheckedChanged
        If rbtn_import_xls.Checked Then
            lbl_import_type_warn.Visible = False
            lbl_import_type_csv_warn.Visible = False
            lbl_import_info_msg.Text = TEXT_CONTENT_TYPE_FORMAT_EXCEL
        End If
    End Sub

    Private Sub rbtn_import_tabtxt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_import_tabtxt.CheckedChanged
        If rbtn_import_tabtxt.Checked Then
            lbl_import_type_warn.Visible = False
            lbl_import_type_csv_warn.Visible = False
            lbl_import_info_msg.Text = TEXT_CONTENT_TYPE_FORMAT_TSV
        End If
    End Sub

    Private Sub link_import_info_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_import_info.LinkClicked
        ' The help path is resolved to a full path so the messages below show where the file was
        ' looked for.
        Dim helpFilePath As String = Path.GetFullPath(PATH_HELP_DIR & HELP_FILE_RYOKIN_IMPORT)

        If Not File.Exists(helpFilePath) Then
            MessageBox.Show(MSG_HELP_FILE_NOT_FOUND & helpFilePath & MSG_HELP_FILE_NOT_FOUND_SUFFIX, MSG_HELP_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Process.Start on a document path opens it with the shell's associated program; the
        ' cannot-open message is shown only when CanOpenFile returns False.
        If CommonModule.CanOpenFile(helpFilePath) Then
            Process.Start(helpFilePath)
            Return
        End If

        MessageBox.Show(helpFilePath & MSG_HELP_FILE_CANNOT_OPEN, MSG_HELP_OPEN_ERROR_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Returns True only when a sheet was read and its rows were written by the chosen method; no
    ''' sheets, a cancelled sheet choice or any failure downstream gives False.
    ''' </summary>
    Private Function readFile_v1(ByVal pathReadFile As String) As Boolean

        'エクセルブックインスタンス生成
        Dim book As New C1.C1Excel.C1XLBook

        'ブックの内容をロード
        book.Load(pathReadFile)

        'シート名を保持するList
        Dim sheetNames As New List(Of String)

        'シートを順番に処理
        For i As Integer = 0 To book.Sheets.Count - 1
            ' シート名を取得
            Dim sheetName As String = book.Sheets(i).Name
            ' The names are collected first so the count decides the path and the same list fills
            ' the sheet-selection dialog.
            sheetNames.Add(sheetName)
        Next

        '処理する対象のシートがない場合はエラーメッセージを表示し、
        If sheetNames.Count = 0 Then
            '処理中断
            MessageBox.Show(ERROR_SHEET_IMPORT_DOES_NOT_EXIST, MSG_CONFIRM_TITLE_MANDATORY, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' If there is 1 sheet in the Excel file then get data on that sheet and return
        If sheetNames.Count = 1 Then
            ' A single-sheet workbook skips the selection dialog.
            Return readFileData_v1(pathReadFile, book.Sheets.Item(0))
        End If

        ' If there are more than 1 sheets in the Excel file then display dialog for user select one sheet
        Using dlg_sheetnames As New DialogSelectExcelSheet(sheetNames)
        ' Cancelling the dialog falls through to Return False without reading anything.
        If dlg_sheetnames.ShowDialog() = DialogResult.OK Then
            ' Get data in selected sheet
            Dim sheet_name As String = dlg_sheetnames.cbbx_sheetname.Text
            Dim currSheet As C1.C1Excel.XLSheet = Nothing
            ' The sheet is matched by exact name against the combo box text, taking the first
            ' match.
            For i As Integer = 0 To book.Sheets.Count - 1
                If Not book.Sheets(i).Name = sheet_name Then Continue For

                currSheet = book.Sheets(i)
                Exit For
            Next

            Return readFileData_v1(pathReadFile, currSheet)
        End If
        End Using

        Return False

    End Function

    ''' <summary>
    ''' Reads the sheet row by row into tblReadData, keeping every value as text. An exception
    ''' anywhere in the loop shows a system error and returns False.
    ''' </summary>
    Private Function readFileData_v1(ByVal pathReadFile As String, ByVal sheet As C1.C1Excel.XLSheet) As Boolean

        'データインスタンス生成
        Dim tblReadData As New DataTable
        '列定義
        tblReadData.Columns.Add(HEADER_KEY_KBN, System.Type.GetType(TYPE_NAME_STRING)) 'キー区分、
        tblReadData.Columns.Add(HEADER_KEY_KBN_NAME, System.Type.GetType(TYPE_NAME_STRING)) 'キー区分名称 
        tblReadData.Columns.Add(HEADER_SISHO_CD, System.Type.GetType(TYPE_NAME_STRING)) '支所コード
        tblReadData.Columns.Add(HEADER_SISHO_NAME, System.Type.GetType(TYPE_NAME_STRING)) '支所名称
        tblReadData.Columns.Add(HEADER_HIN_CD, System.Type.GetType(TYPE_NAME_STRING)) '品種コード
        tblReadData.Columns.Add(HEADER_HIN_NAME, System.Type.GetType(TYPE_NAME_STRING)) '品種名称
        tblReadData.Columns.Add(HEADER_NIYAKU, System.Type.GetType(TYPE_NAME_STRING)) '荷役料金単位
        tblReadData.Columns.Add(HEADER_NOUKItUUNTIN, System.Type.GetType(TYPE_NAME_STRING)) '納器運賃（単価）
        tblReadData.Columns.Add(HEADER_NOUKItUUNTIN_TAX_IN, System.Type.GetType(TYPE_NAME_STRING)) '納器運賃（税込）
        tblReadData.Columns.Add(HEADER_RYOKIN_KG, System.Type.GetType(TYPE_NAME_STRING)) '料金算出KG単位
        tblReadData.Columns.Add(HEADER_ORG_NOTSU, System.Type.GetType(TYPE_NAME_STRING)) '集中量荷の起点航主
        tblReadData.Columns.Add(HEADER_DST_NOTSU, System.Type.GetType(TYPE_NAME_STRING)) '集中量荷の着点航主
        tblReadData.Columns.Add(HEADER_JUCHU_NOTSU, System.Type.GetType(TYPE_NAME_STRING)) '集中量荷の受注航主
        tblReadData.Columns.Add(HEADER_RYOKIN_STRT_DATE, System.Type.GetType(TYPE_NAME_STRING)) '料金適用期間（FROM）
        tblReadData.Columns.Add(HEADER_RYOKIN_END_DATE, System.Type.GetType(TYPE_NAME_STRING)) '料金適用期間（TO）

        ' Set when the sheet is too narrow; the message is shown after the Try block so it is not
        ' mixed with exception handling.
        Dim blnIsLessCol As Boolean = False
        Dim nColCount As Integer = 0
        Try
            'byrow 行読込
            For r As Integer = 0 To sheet.Rows.Count - 1

                ' Column count is a sheet-wide value, so the check decides on the first row and
                ' exits; a sheet with no rows never reaches it and ends at the no-data message
                ' instead.
                If sheet.Columns.Count < READ_COLUMN_COUNT Then
                    blnIsLessCol = True
                    nColCount = sheet.Columns.Count
                    Exit For
                End If

                ' Missing cells read as "", so the all-blank test below treats empty and absent
                ' cells the same.
                Dim key_kbn As String = If(sheet.GetCell(r, 0) Is Nothing, "", sheet.GetCell(r, 0).Text)
                Dim key_kbn_name As String = If(sheet.GetCell(r, 1) Is Nothing, "", sheet.GetCell(r, 1).Text)
                Dim shisho_cd As String = If(sheet.GetCell(r, 2) Is Nothing, "", sheet.GetCell(r, 2).Text)
                Dim shisho_name As String = If(sheet.GetCell(r, 3) Is Nothing, "", sheet.GetCell(r, 3).Text)
                Dim hin_cd As String = If(sheet.GetCell(r, 4) Is Nothing, "", sheet.GetCell(r, 4).Text)
                Dim hin_name As String = If(sheet.GetCell(r, 5) Is Nothing, "", sheet.GetCell(r, 5).Text)
                Dim niyaku As String = If(sheet.GetCell(r, 6) Is Nothing, "", sheet.GetCell(r, 6).Text)
                Dim noukiunchin As String = If(sheet.GetCell(r, 7) Is Nothing, "", sheet.GetCell(r, 7).Text)
                Dim noukiunchin_tax_in As String = If(sheet.GetCell(r, 8) Is Nothing, "", sheet.GetCell(r, 8).Text)
                Dim kg As String = If(sheet.GetCell(r, 9) Is Nothing, "", sheet.GetCell(r, 9).Text)

                Dim org_notsu As String = ""
                Dim dst_notsu As String = ""
                Dim juchu_notsu As String = ""
                Dim start_date As String = ""
                Dim end_date As String = ""

                ' Wide layout: columns 10 to 14 hold origin, destination, order owner and the two
                ' dates. The narrower layout has no origin or destination, so order owner and
                ' dates sit at 10 to 12.
                If sheet.Columns.Count >= READ_COLUMN_COUNT_SHISHO_AND_HIN Then
                    org_notsu = If(sheet.GetCell(r, 10) Is Nothing, "", sheet.GetCell(r, 10).Text)
                    dst_notsu = If(sheet.GetCell(r, 11) Is Nothing, "", sheet.GetCell(r, 11).Text)
                    juchu_notsu = If(sheet.GetCell(r, 12) Is Nothing, "", sheet.GetCell(r, 12).Text)
                    ' Date cells are converted with FormatExcelToDate using FORMAT_DATE7 before
                    ' storing, so the table holds formatted date text.
                    start_date = If(sheet.GetCell(r, 13) Is Nothing, "", CommonModule.FormatExcelToDate(sheet.GetCell(r, 13).Text, FORMAT_DATE7, MARK_PERCENT))
                    end_date = If(sheet.GetCell(r, 14) Is Nothing, "", CommonModule.FormatExcelToDate(sheet.GetCell(r, 14).Text, FORMAT_DATE7, MARK_PERCENT))
                ElseIf sheet.Columns.Count >= READ_COLUMN_COUNT Then
                    juchu_notsu = If(sheet.GetCell(r, 10) Is Nothing, "", sheet.GetCell(r, 10).Text)
                    start_date = If(sheet.GetCell(r, 11) Is Nothing, "", CommonModule.FormatExcelToDate(sheet.GetCell(r, 11).Text, FORMAT_DATE7, MARK_PERCENT))
                    end_date = If(sheet.GetCell(r, 12) Is Nothing, "", CommonModule.FormatExcelToDate(sheet.GetCell(r, 12).Text, FORMAT_DATE7, MARK_PERCENT))
                End If

                '全列が空欄の行は読み飛ばす。
                If key_kbn = "" _
                AndAlso key_kbn_name = "" _
                AndAlso shisho_cd = "" _
                AndAlso shisho_name = "" _
                AndAlso hin_cd = "" _
                AndAlso hin_name = "" _
                AndAlso niyaku = "" _
                AndAlso noukiunchin = "" _
                AndAlso noukiunchin_tax_in = "" _
                AndAlso kg = "" _
                AndAlso org_notsu = "" _
                AndAlso dst_notsu = "" _
                AndAlso juchu_notsu = "" _
                AndAlso start_date = "" _
                AndAlso end_date = "" Then
                    ' The blank test runs before the narrow-layout fill below, so skipped rows
                    ' never count toward the first-row check there.
                    Continue For
                End If

                ' In the narrow layout the first kept row, taken as the header, gets the header
                ' names for the absent origin and destination columns. Every later row gets
                ' MSG_BLANK, so both layouts give the same table shape.
                If sheet.Columns.Count < READ_COLUMN_COUNT_SHISHO_AND_HIN AndAlso sheet.Columns.Count >= READ_COLUMN_COUNT Then
                    org_notsu = If(tblReadData.Rows.Count = 0, HEADER_ORG_NOTSU, MSG_BLANK)
                    dst_notsu = If(tblReadData.Rows.Count = 0, HEADER_DST_NOTSU, MSG_BLANK)
                End If

                ' The header row is always kept; other rows are kept in all-range mode, or in
                ' category mode only when their key begins with the category code.
                If key_kbn = HEADER_KEY_KBN OrElse rbtn_import_range_category.Checked = False OrElse key_kbn.StartsWith(CStr(MST_CATEGORY_YOKKIN_JI_CD)) Then

                    ' The item code is trimmed at three delimiters in this order before the
                    ' numeric check, so only the part left after trimming is tested.
                    hin_cd = CommonModule.trimDelimitedWithDefault(hin_cd, KEEP_WORD_DELIMITER, "")
                    hin_cd = CommonModule.trimDelimitedWithDefault(hin_cd, SEPARATOR_BUNRUI_ZOKUSEI, "")
                    hin_cd = CommonModule.trimDelimitedWithDefault(hin_cd, SEPARATOR_ZOKUSEI_VALUE, "")

                    ' Codes that pass both numeric checks are rounded with
                    ' MidpointRounding.AwayFromZero and stored as integer text, so a decimal read
                    ' from Excel gives a whole code.
                    If CommonModule.IsNumericEx(hin_cd) AndAlso CommonModule.IsNumericEx(hin_cd, POINT_CHAR) Then
                        hin_cd = CommonModule.convertStringToInteger(CommonModule.roundDouble(CommonModule.convertStringToDouble(hin_cd), MidpointRounding.AwayFromZero))
                    End If

                    '読込データをデータインスタンスの最終行に追加
                    Dim dr As DataRow = tblReadData.NewRow()
                    dr(HEADER_KEY_KBN) = key_kbn
                    dr(HEADER_KEY_KBN_NAME) = key_kbn_name
                    dr(HEADER_SISHO_CD) = shisho_cd
                    dr(HEADER_SISHO_NAME) = shisho_name
                    dr(HEADER_HIN_CD) = hin_cd
                    dr(HEADER_HIN_NAME) = hin_name
                    dr(HEADER_NIYAKU) = niyaku
                    dr(HEADER_NOUKItUUNTIN) = noukiunchin
                    dr(HEADER_NOUKItUUNTIN_TAX_IN) = noukiunchin_tax_in
                    dr(HEADER_RYOKIN_KG) = kg
                    dr(HEADER_ORG_NOTSU) = org_notsu
                    dr(HEADER_DST_NOTSU) = dst_notsu
                    dr(HEADER_JUCHU_NOTSU) = juchu_notsu
                    dr(HEADER_RYOKIN_STRT_DATE) = start_date
                    dr(HEADER_RYOKIN_END_DATE) = end_date
                    tblReadData.Rows.Add(dr)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ERROR_SYSTEM & ex.Message, ERROR_SYSTEM_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        ' The narrow-sheet message shows the actual column count alongside both accepted counts.
        If blnIsLessCol Then
            MessageBox.Show(MSG_STOP_CHECK_FILE_FORMAT_FAILURE & nColCount & ERROR_SHEET_IMPORT_FORMAT_IS_INVALID & _
                            READ_COLUMN_COUNT & MSG_COLUMN_COUNT_OR & READ_COLUMN_COUNT_SHISHO_AND_HIN, MSG_INVALID_TEMPLATE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' If data have not row
        If tblReadData.Rows.Count = 0 Then
            ' Reached when the sheet has no rows or every row was blank or filtered out.
            MessageBox.Show(ERROR_SHEET_IMPORT_HAS_NO_DATA & sheet.Name & "運賃", ERROR_SYSTEM_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim defaultOrgCode As String = ""
        ' This overload checks the whole table, header included; on failure the message includes
        ' the value left in defaultOrgCode.
        If getDefaultOrgCode(tblReadData, defaultOrgCode) = False Then
            MessageBox.Show(MSG_CSV_READ_VALIDATION & defaultOrgCode, MSG_INVALID_TEMPLATE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim drs() As DataRow

        ' In all-range mode index 0 is skipped because the first kept row is the header row.
        If rbtn_import_range_all.Checked Then

            Dim dr_list As New List(Of DataRow)
            For current_row_index = 1 To tblReadData.Rows.Count - 1
                dr_list.Add(tblReadData.Rows(current_row_index))
            Next
            drs = dr_list.ToArray
        Else

            ' Column 0 is the key column, added first in the column definitions above.
            Dim keyNameCL As String = tblReadData.Columns(0).ColumnName

            'メモリデータから分類名称の行のデータのキー区分列が分類区分だけのデータだけをdrs配列に読み込み
            Dim dr_list As New List(Of DataRow)
            For current_row_index = 0 To tblReadData.Rows.Count - 1
                Dim dr As DataRow = tblReadData.Rows(current_row_index)
                Dim keyname As String = System.Convert.ToString(dr.Item(keyNameCL))
                ' Only the key's first character is compared here with the category code text,
                ' while the row filter above used StartsWith on the whole code.
                If keyname.Length > 0 AndAlso keyname.Substring(0, 1) = CStr(MST_CATEGORY_YOKKIN_JI_CD) Then
                    dr_list.Add(dr)
                End If
            Next
            drs = dr_list.ToArray

            ' No rows of the category gives an informational message with the code and stops
            ' before any write.
            If drs.Count = 0 Then
                MessageBox.Show(String.Format(MSG_ERR_NO_MATCHING_DATA, MST_CATEGORY_YOKKIN_JI_CD), MSG_INFO_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        ' Second check on the selected rows only; it shows no message here, so a failure just
        ' returns False.
        If getDefaultOrgCode(drs, HEADER_KEY_KBN) = False Then
            Return False
        End If

        ' Exactly one method writes the selected rows; if none of the three buttons is checked, a
        ' prompt is shown and nothing is written.
        If rbtn_import_new.Checked Then
            '(2)-c）.新規取り込みの場合はこの処理へ

            If insertData(drs) = False Then
                Return False
            End If

        ElseIf rbtn_import_leave_org.Checked Then
            '(2)-a）.データを変更せず、元のデータも保持の場合はこの処理へ

            If Not updateDataNotBlank(drs) Then
                Return False
            End If

        ElseIf rbtn_import_override.Checked Then
            '(2)-b）.データを上書きの場合はこの処理へ

            '処理フロー図のシートの「荷主による分類外データ上書き取り込み」の処理
            '第１引数:読込データを保持するデータインスタンス
            'データベースに読込データの上書き保存を行うメソッドを実行
            If updateData(drs) = False Then
                Return False
            End If

        Else
            MessageBox.Show(MSG_PLEASE_SELECT_IMPORT_METHOD, MSG_CONFIRM_TITLE_IMPORT_METHOD, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True

    End Function


End Class
