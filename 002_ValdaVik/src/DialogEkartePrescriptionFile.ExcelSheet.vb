' Builds a visit-history Excel sheet and text file from karte data, reads an imported workbook
' back, and checks single cell values from that import. write_xl_sheet1 adds a styled sheet to a
' C1XLBook supplied by the caller: title rows 0–7, a two-row header at rows 8–9, then one row per
' DataRow from row 10 on. write_txt_sheet1 instead filters and sorts the shared dtKarte table and
' writes all rows as one text file in a configured encoding. excel_read lets the user pick a file
' and passes it to File_Read, which needs at least two sheets and hands sheets 0 and 1 to
' read_xl_sheet1 and then read_xl_sheet2, stopping at the first failure. The check_xl_sheet_*
' functions each test one value, show a warning box on failure and return False, reporting the row
' to the user as row_index + 1.
Imports System.IO
Imports System.Text
Imports C1.C1Excel

Partial Public Class DialogEkartePrescriptionFile
    Inherits Form

    ''' <summary>
    ''' ReadOnly, so it can only be set here or in a constructor; check_xl_sheet_by_code accepts a
    ''' code only when it equals this value.
    ''' </summary>
    Friend ReadOnly idx_doing As Integer

    ''' <summary>
    ''' Source table for write_txt_sheet1, which filters and sorts it itself, so it must be filled
    ''' before that function runs.
    ''' </summary>
    Friend dtKarte As DataTable

    ''' <summary>
    ''' Updated while write_xl_sheet1 walks the rows; as a field it keeps its value between rows and
    ''' between calls. It starts as Nothing, which VB's = treats as equal to "", so the first-branch
    ''' tests below fire on first use.
    ''' </summary>
    Private currentHosei1 As String

#Region " 受診履歴Excel書込メソッド "

    '********************************************************************************
    '* [機能]  指定データ分ループして受診履歴シートを作成する
    '********************************************************************************
    Private Sub write_xl_sheet1(ByVal xlBook As C1XLBook, ByVal drKarte() As DataRow)
        ' Any failure, including a short code value in the row loop, is rethrown as a new plain
        ' Exception that carries only the original message.
        Try
            '******************
            '* スタイル設定
            '******************
            Dim xlSheet As XLSheet
            ' The new sheet is appended after any sheets already in the book.
            xlSheet = xlBook.Sheets.Add()
            xlSheet.Name = msg_cnt_9008

            '* セルタイプ　その他（デフォルト）
            Dim stStandard As XLStyle
            ' Every style uses the text format "@", so values are stored as text; a code part such
            ' as "01" keeps its leading zero instead of becoming the number 1.
            stStandard = New XLStyle(xlBook)
            stStandard.Format = "@"
            stStandard.Font = New Font(gsDefaultFontName, 10)

            Dim stTitle As XLStyle
            stTitle = New XLStyle(xlBook)
            stTitle.Format = "@"
            stTitle.Font = New Font(gsDefaultFontName, 10)
            stTitle.ForeColor = System.Drawing.Color.Blue

            '* セルタイプ　実施記録実施区分用
            Dim stCommon As XLStyle
            stCommon = New XLStyle(xlBook)
            stCommon.Format = "@"
            stCommon.Font = New Font(gsDefaultFontName, 10)
            stCommon.BackColor = Color.FromArgb(168, 235, 255)
            stCommon.BorderTop = XLLineStyleEnum.Thin
            stCommon.BorderBottom = XLLineStyleEnum.Thin

            '* セルタイプ　薬品ヘッダ左端
            Dim stMedicineHeaderLeft As XLStyle
            ' The header styles differ only in which borders they draw; rows 8 and 9 use the
            ' TopMost and ButtomMost variants in columns 3–6, so each of those columns looks like
            ' one cell spanning both rows, with no line between them.
            stMedicineHeaderLeft = New XLStyle(xlBook)
            stMedicineHeaderLeft.Format = "@"
            stMedicineHeaderLeft.Font = New Font(gsDefaultFontName, 10)
            stMedicineHeaderLeft.BackColor = Color.FromArgb(168, 235, 255)
            stMedicineHeaderLeft.BorderTop = XLLineStyleEnum.Thin
            stMedicineHeaderLeft.BorderBottom = XLLineStyleEnum.Thin
            stMedicineHeaderLeft.BorderLeft = XLLineStyleEnum.Thin

            '* セルタイプ　薬品ヘッダ中間
            Dim stMedicineHeaderMiddle As XLStyle
            stMedicineHeaderMiddle = New XLStyle(xlBook)
            stMedicineHeaderMiddle.Format = "@"
            stMedicineHeaderMiddle.Font = New Font(gsDefaultFontName, 10)
            stMedicineHeaderMiddle.BackColor = Color.FromArgb(168, 235, 255)
            stMedicineHeaderMiddle.BorderTop = XLLineStyleEnum.Thin
            stMedicineHeaderMiddle.BorderBottom = XLLineStyleEnum.Thin
            stMedicineHeaderMiddle.BorderRight = XLLineStyleEnum.Thin

            '* セルタイプ　薬品ヘッダ上限
            Dim stMedicineHeaderTopMostRight As XLStyle
            stMedicineHeaderTopMostRight = New XLStyle(xlBook)
            stMedicineHeaderTopMostRight.Format = "@"
            stMedicineHeaderTopMostRight.Font = New Font(gsDefaultFontName, 10)
            stMedicineHeaderTopMostRight.BackColor = Color.FromArgb(168, 235, 255)
            stMedicineHeaderTopMostRight.BorderTop = XLLineStyleEnum.Thin
            stMedicineHeaderTopMostRight.BorderLeft = XLLineStyleEnum.Thin
            stMedicineHeaderTopMostRight.BorderRight = XLLineStyleEnum.Thin

            '* セルタイプ　薬品ヘッダ下限
            Dim stMedicineHeaderButtomMostRight As XLStyle
            stMedicineHeaderButtomMostRight = New XLStyle(xlBook)
            stMedicineHeaderButtomMostRight.Format = "@"
            stMedicineHeaderButtomMostRight.Font = New Font(gsDefaultFontName, 10)
            stMedicineHeaderButtomMostRight.BackColor = Color.FromArgb(168, 235, 255)
            stMedicineHeaderButtomMostRight.BorderBottom = XLLineStyleEnum.Thin
            stMedicineHeaderButtomMostRight.BorderLeft = XLLineStyleEnum.Thin
            stMedicineHeaderButtomMostRight.BorderRight = XLLineStyleEnum.Thin

            '* セルタイプ　薬品中間左端
            Dim stMedicineNormalLeft As XLStyle
            ' The Normal styles are for record rows; columns 3–6 get fully boxed single cells, and
            ' columns 0–2 get partial borders.
            stMedicineNormalLeft = New XLStyle(xlBook)
            stMedicineNormalLeft.Format = "@"
            stMedicineNormalLeft.Font = New Font(gsDefaultFontName, 10)
            stMedicineNormalLeft.BorderTop = XLLineStyleEnum.Thin
            stMedicineNormalLeft.BorderBottom = XLLineStyleEnum.Thin

            '* セルタイプ　薬品中間中間
            Dim stMedicineNormalMiddle As XLStyle
            stMedicineNormalMiddle = New XLStyle(xlBook)
            stMedicineNormalMiddle.Format = "@"
            stMedicineNormalMiddle.Font = New Font(gsDefaultFontName, 10)
            stMedicineNormalMiddle.BorderTop = XLLineStyleEnum.Thin
            stMedicineNormalMiddle.BorderBottom = XLLineStyleEnum.Thin
            stMedicineNormalMiddle.BorderLeft = XLLineStyleEnum.Thin

            '* セルタイプ　薬品中間右端
            Dim stMedicineNormalRight As XLStyle
            stMedicineNormalRight = New XLStyle(xlBook)
            stMedicineNormalRight.Format = "@"
            stMedicineNormalRight.Font = New Font(gsDefaultFontName, 10)
            stMedicineNormalRight.BorderTop = XLLineStyleEnum.Thin
            stMedicineNormalRight.BorderBottom = XLLineStyleEnum.Thin
            stMedicineNormalRight.BorderRight = XLLineStyleEnum.Thin

            '* セルタイプ　薬品中間単一セル
            Dim stMedicineNormalSingle As XLStyle
            stMedicineNormalSingle = New XLStyle(xlBook)
            stMedicineNormalSingle.Format = "@"
            stMedicineNormalSingle.Font = New Font(gsDefaultFontName, 10)
            stMedicineNormalSingle.BorderTop = XLLineStyleEnum.Thin
            stMedicineNormalSingle.BorderBottom = XLLineStyleEnum.Thin
            stMedicineNormalSingle.BorderLeft = XLLineStyleEnum.Thin
            stMedicineNormalSingle.BorderRight = XLLineStyleEnum.Thin

            '* セルタイプ　中間
            Dim stMedicineNormalCommonLeft As XLStyle
            ' Gray text on a gray background, applied to column 7 in the header and in every
            ' record row.
            stMedicineNormalCommonLeft = New XLStyle(xlBook)
            stMedicineNormalCommonLeft.Format = "@"
            stMedicineNormalCommonLeft.Font = New Font(gsDefaultFontName, 10)
            stMedicineNormalCommonLeft.ForeColor = Color.FromArgb(128, 128, 128)
            stMedicineNormalCommonLeft.BackColor = Color.FromArgb(217, 217, 217)

            Dim rowIndex As Integer

            '* 行スタイルを初期化(0～999行目)
            For row As Integer = 0 To 999
                ' Rows 0–999 get the standard style up front; records start at row 10, so a record
                ' after the 990th lands on a row that keeps the sheet's default style.
                xlSheet.Rows(row).Style = stStandard
            Next

            '******************
            '* 列幅設定
            '******************
            xlSheet.Columns(0).Width = 961
            ' Widths are in the library's column units; columns 3, 5 and 6 are the wide text
            ' columns and 4 and 7 are medium.
            xlSheet.Columns(1).Width = 961
            xlSheet.Columns(2).Width = 961
            xlSheet.Columns(3).Width = 4505
            xlSheet.Columns(4).Width = 1081
            xlSheet.Columns(5).Width = 4505
            xlSheet.Columns(6).Width = 4505
            xlSheet.Columns(7).Width = 1081

            '******************
            '* データ突込み
            '******************

            '* 表題部スタイル設定
            xlSheet.Rows(0).Style = stTitle
            ' Must come after the row loop above; otherwise the loop would overwrite the title
            ' style on rows 0–7.
            xlSheet.Rows(1).Style = stTitle
            xlSheet.Rows(2).Style = stTitle
            xlSheet.Rows(3).Style = stTitle
            xlSheet.Rows(4).Style = stTitle
            xlSheet.Rows(5).Style = stTitle
            xlSheet.Rows(6).Style = stTitle
            xlSheet.Rows(7).Style = stTitle

            '* 表題部データ設定
            xlSheet(0, 0).Value = msg_cnt_9011
            ' Title texts all go in column 0; rows 3, 5 and 7 are explicitly blank.
            xlSheet(1, 0).Value = msg_cnt_9012
            xlSheet(2, 0).Value = msg_cnt_9013
            xlSheet(3, 0).Value = ""
            xlSheet(4, 0).Value = msg_cnt_9014
            xlSheet(5, 0).Value = ""
            xlSheet(6, 0).Value = msg_cnt_9015
            xlSheet(7, 0).Value = ""

            ' Two labels placed at the right edge of the title block, in column 7 of rows 6 and 7.
            xlSheet(6, 7).Value = msg_cnt_9016
            xlSheet(7, 7).Value = msg_cnt_9017

            '* 行開始
            rowIndex = 0
            ' The table begins at row 8, right after the eight title rows.
            rowIndex = 8

            '* ヘッダ部
            xlSheet(rowIndex, 0).Style = stMedicineHeaderLeft
            ' First header row: only column 1 is labeled among columns 0–2, while columns 3–7
            ' carry their column titles.
            xlSheet(rowIndex, 1).Style = stCommon
            xlSheet(rowIndex, 2).Style = stMedicineHeaderMiddle
            xlSheet(rowIndex, 3).Style = stMedicineHeaderTopMostRight
            xlSheet(rowIndex, 4).Style = stMedicineHeaderTopMostRight
            xlSheet(rowIndex, 5).Style = stMedicineHeaderTopMostRight
            xlSheet(rowIndex, 6).Style = stMedicineHeaderTopMostRight
            xlSheet(rowIndex, 7).Style = stMedicineNormalCommonLeft
            xlSheet(rowIndex, 0).Value = ""
            xlSheet(rowIndex, 1).Value = msg_cnt_9019
            xlSheet(rowIndex, 2).Value = ""
            xlSheet(rowIndex, 3).Value = msg_cnt_9020
            xlSheet(rowIndex, 4).Value = msg_cnt_9021
            xlSheet(rowIndex, 5).Value = msg_cnt_9022
            xlSheet(rowIndex, 6).Value = msg_cnt_9023
            xlSheet(rowIndex, 7).Value = msg_cnt_9024

            '* データ部
            rowIndex = 9
            ' Second header row: columns 0–2 are labeled separately because each record's code
            ' value is split across these three columns below.
            xlSheet(rowIndex, 0).Style = stMedicineHeaderLeft
            xlSheet(rowIndex, 1).Style = stCommon
            xlSheet(rowIndex, 2).Style = stMedicineHeaderMiddle
            xlSheet(rowIndex, 3).Style = stMedicineHeaderButtomMostRight
            xlSheet(rowIndex, 4).Style = stMedicineHeaderButtomMostRight
            xlSheet(rowIndex, 5).Style = stMedicineHeaderButtomMostRight
            xlSheet(rowIndex, 6).Style = stMedicineHeaderButtomMostRight
            xlSheet(rowIndex, 7).Style = stMedicineNormalCommonLeft
            xlSheet(rowIndex, 0).Value = msg_cnt_9040
            xlSheet(rowIndex, 1).Value = msg_cnt_9041
            xlSheet(rowIndex, 2).Value = msg_cnt_9027
            xlSheet(rowIndex, 3).Value = ""
            xlSheet(rowIndex, 4).Value = ""
            xlSheet(rowIndex, 5).Value = ""
            xlSheet(rowIndex, 6).Value = ""
            xlSheet(rowIndex, 7).Value = ""

            '* 明細分作成
            For Each dr As DataRow In drKarte

                '* 行インデックスインクリメント
                rowIndex = rowIndex + 1

                ' rowIndex is incremented before styling, so the first record lands on row 10 and
                ' each later one on the next row.
                xlSheet(rowIndex, 0).Style = stMedicineNormalMiddle
                xlSheet(rowIndex, 1).Style = stMedicineNormalLeft
                xlSheet(rowIndex, 2).Style = stMedicineNormalRight
                xlSheet(rowIndex, 3).Style = stMedicineNormalSingle
                xlSheet(rowIndex, 4).Style = stMedicineNormalSingle
                xlSheet(rowIndex, 5).Style = stMedicineNormalSingle
                xlSheet(rowIndex, 6).Style = stMedicineNormalSingle
                xlSheet(rowIndex, 7).Style = stMedicineNormalCommonLeft

                ' The code value is split by position: characters 0–1, 2–3 and 4–6; for example
                ' "AB12345" gives "AB", "12" and "345". A value shorter than 7 characters,
                ' including an empty one from DBNull, makes Substring throw and ends the whole
                ' sheet through the Catch.
                Dim tempSyoho As String = dr(msg_cnt_9097).ToString()
                Dim tempSyohoIsValue1 As String = tempSyoho.Substring(0, 2)
                ' A non-numeric first part marks currentHosei1 with msg_cnt_9040 when nothing is
                ' set yet, or switches it to msg_cnt_9026 if the second-part mark was already set.
                If Not IsNumeric(tempSyohoIsValue1) Then
                    If currentHosei1 = "" Then
                        currentHosei1 = msg_cnt_9040
                    ElseIf currentHosei1.Equals(msg_cnt_9041) Then
                        currentHosei1 = msg_cnt_9026
                    End If
                End If

                Dim tempSyohoIsValue2 As String = tempSyoho.Substring(2, 2)
                ' Mirror of the check above for the second part; once both kinds have been seen,
                ' in any row order or within one row, the value is msg_cnt_9026 and neither branch
                ' changes it again. Example: a row "ab12xxx" sets msg_cnt_9040, then a later row
                ' "12cdxxx" switches it to msg_cnt_9026.
                If Not IsNumeric(tempSyohoIsValue2) Then
                    If currentHosei1 = "" Then
                        currentHosei1 = msg_cnt_9041
                    ElseIf currentHosei1.Equals(msg_cnt_9040) Then
                        currentHosei1 = msg_cnt_9026
                    End If
                End If

                ' The third part is written as is, with no numeric check.
                Dim tempSyohoIsValue3 As String = tempSyoho.Substring(4, 3)

                xlSheet(rowIndex, 0).Value = tempSyohoIsValue1
                xlSheet(rowIndex, 1).Value = tempSyohoIsValue2
                xlSheet(rowIndex, 2).Value = tempSyohoIsValue3
                ' The remaining columns are read by fixed column names; ToString turns DBNull into
                ' an empty cell.
                xlSheet(rowIndex, 3).Value = dr("処方日付").ToString()
                xlSheet(rowIndex, 4).Value = dr("診療種類").ToString()
                xlSheet(rowIndex, 5).Value = dr("処方名").ToString()
                xlSheet(rowIndex, 6).Value = dr("診療区分").ToString()
                xlSheet(rowIndex, 7).Value = dr("実施日時").ToString()
            Next
        Catch ex As Exception
            '* エラー発生時の処理
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

#Region "受診履歴テキスト書き込み"
    '********************************************************************************
    '*　名称　：　受診履歴のテキストファイル書き込み処理
    '*　機能　：　受診履歴データより　TEXTファイル形式にて書き込む
    '*　返値　：　 (True 正常終了 False 異常終了 )
    '********************************************************************************
    Private Function write_txt_sheet1(ByVal strWriteFileName As String) As Boolean

        ' Stays False unless every step finishes; unlike the Excel writer, exceptions here are
        ' swallowed and reported only through this return value.
        write_txt_sheet1 = False

        Try

            ' The header line is six strings followed by CRLF; the whole file is built in memory
            ' and written in one call.
            Dim strLine As StringBuilder = New StringBuilder
            strLine.Append(msg_cnt_9063)
            strLine.Append(msg_cnt_9064)
            strLine.Append(msg_cnt_9065)
            strLine.Append(msg_cnt_9066)
            strLine.Append(msg_cnt_9067)
            strLine.Append(msg_cnt_9068)
            strLine.Append(vbCrLf)

            ' Rows are chosen by the filter msg_cnt_9042 and ordered by the code column, so the
            ' file order does not depend on the order of rows in dtKarte.
            Dim drSelect() As DataRow = dtKarte.Select(msg_cnt_9042, msg_cnt_9097)

            For Each dr As DataRow In drSelect
                ' The code value is written unchanged, whereas the four text columns below are
                ' cleaned first.
                Dim tempSyoho As String = dr(msg_cnt_9097).ToString()
                ' Each text column gets the same cleanup: occurrences of msg_cnt_9069 are replaced
                ' by Chr(33128), then msg_cnt_9070 and msg_cnt_9071 are removed. Chr with a value
                ' above 255 is resolved through the current system code page.
                Dim tempLine As String = dr("処方日付").ToString().Replace(msg_cnt_9069, Chr(33128))
                tempLine = tempLine.Replace(msg_cnt_9070, "").Replace(msg_cnt_9071, "")
                Dim tempLine1 As String = dr("診療種類").ToString().Replace(msg_cnt_9069, Chr(33128))
                tempLine1 = tempLine1.Replace(msg_cnt_9070, "").Replace(msg_cnt_9071, "")
                Dim tempLine2 As String = dr("処方名").ToString().Replace(msg_cnt_9069, Chr(33128))
                tempLine2 = tempLine2.Replace(msg_cnt_9070, "").Replace(msg_cnt_9071, "")
                Dim tempLine3 As String = dr("診療区分").ToString().Replace(msg_cnt_9069, Chr(33128))
                tempLine3 = tempLine3.Replace(msg_cnt_9070, "").Replace(msg_cnt_9071, "")
                ' The date-time value is not cleaned and is formatted with msg_cnt_9073 rather
                ' than msg_cnt_9072, since it is the last field on the line.
                Dim ReadD As String = dr("実施日時").ToString()
                strLine.Append(String.Format(msg_cnt_9072, tempSyoho))
                strLine.Append(String.Format(msg_cnt_9072, tempLine))
                strLine.Append(String.Format(msg_cnt_9072, tempLine1))
                strLine.Append(String.Format(msg_cnt_9072, tempLine2))
                strLine.Append(String.Format(msg_cnt_9072, tempLine3))
                strLine.Append(String.Format(msg_cnt_9073, ReadD))
                strLine.Append(vbCrLf)
            Next

            ' False as the second argument overwrites any existing file; the encoding is looked up
            ' by msg_cnt_9010, and Using closes the file even if Write throws.
            Using objWriter As StreamWriter = New StreamWriter(strWriteFileName, False, System.Text.Encoding.GetEncoding(msg_cnt_9010))
                objWriter.Write(strLine.ToString())
            End Using

            ' Reached only after the file is written and closed.
            write_txt_sheet1 = True

        Catch ex As Exception
            '* エラー発生時の処理
            write_txt_sheet1 = False
        End Try
    End Function

#End Region

#Region "受診履歴Excel読込（Click処理）"
    '********************************************************************************
    '* [機能]  Excelファイル読込のイベント
    '********************************************************************************
    Private Function excel_read() As Boolean

        ' False unless the user picks a file and File_Read succeeds.
        excel_read = False

        Try
            '******************
            '* ダイアログ設定
            '******************
            Dim ewDlg As New OpenFileDialog

            ' Initial file name, type filter and title all come from message constants.
            ewDlg.FileName = msg_cnt_9000           '* 最初から表示されるファイル名
            ewDlg.Filter = msg_cnt_9001       '* [ファイルの種類]に表示される選択肢
            ewDlg.Title = msg_cnt_9002        '* タイトルバーに表示される文字列

            ' Cancelling or closing the dialog returns False without reading anything.
            If ewDlg.ShowDialog() = DialogResult.OK Then
                excel_read = File_Read(ewDlg.FileName)
            Else
                excel_read = False
            End If

        Catch ex As Exception
            '* エラー発生時の処理
            excel_read = False
            ' The exception reaches the caller, so the False set above is not seen there.
            Throw ex
        End Try
    End Function

#End Region

#Region "Excelファイル読込"
    Private Function File_Read(ByVal strExcelFileName As String) As Boolean

        File_Read = False

        Try
            ' A fresh book is used for each read; the inner Try/Finally clears it on every exit
            ' path.
            Dim xlBook As C1XLBook = New C1XLBook()
            Try
                '' ファイルオープン
                xlBook.Load(strExcelFileName)

                Dim liSheetName As List(Of String) = New List(Of String)

                ' The sheet names are collected, but only their count is used; sheets are chosen
                ' by position, not by name.
                For iSheet As Integer = 0 To xlBook.Sheets.Count - 1
                    liSheetName.Add(xlBook.Sheets(iSheet).Name)
                Next

                ' Zero or one sheet: a warning and False. Two or more: sheets 0 and 1 are read,
                ' and any extra sheets are ignored.
                Select Case liSheetName.Count
                    Case 0
                        ' シートが１つもない場合
                        MessageBox.Show(msg_cnt_9004, msg_cnt_9006, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False

                    Case 1
                        ' シートが１つのみの場合
                        MessageBox.Show(msg_cnt_9005, msg_cnt_9006, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False

                    Case Else
                        ' その他の場合
                        ' 受診履歴用のExcelデータ読込
                        If read_xl_sheet1(strExcelFileName, xlBook.Sheets(0)) = False Then
                            Return False
                        End If

                        ' 処方・注射実施用のExcelデータ読込
                        If read_xl_sheet2(strExcelFileName, xlBook.Sheets(1)) = False Then
                            Return False
                        End If
                End Select

            Finally
                ' Runs for the Return statements inside the Select too, so the loaded content is
                ' cleared even when validation fails.
                If Not xlBook Is Nothing Then
                    ' ワークブックを閉じる
                    xlBook.Clear()
                End If
            End Try

            ' Reached only when both sheet reads returned True.
            File_Read = True

        Catch ex As Exception
            File_Read = False
            ' Load failures, such as a missing or unreadable file, reach the caller as exceptions.
            Throw ex
        End Try
    End Function
#End Region

#Region "検証関数"

    '********************************************************************************
    '*　名称　：　数値範囲検証処理（1行単位）
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, a_str_column 項目名, row_index 行位置
    '********************************************************************************
    Private Function check_xl_sheet_by_range(ByVal a_str_target As String, _
                                             ByVal a_str_column As String, _
                                             ByVal row_index As Integer) As Boolean
        ' Only the final Else branch returns True.
        check_xl_sheet_by_range = False

        Try
            Dim strMsg As String = ""

            '* 引数チェック (未入力エラー)
            If a_str_target = "" Then
                ' Empty input gets its own message; the row shown is row_index + 1, so index 9 is
                ' reported as row 10.
                strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9049 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9076
                check_xl_sheet_by_range = False
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ElseIf Not IsNumeric(a_str_target) OrElse HasDecimalPlace(a_str_target) OrElse CInt(a_str_target) < 0 OrElse CInt(a_str_target) > 99 Then
                ' The outer test uses OrElse, so CInt runs only on numeric values without
                ' decimals; the inner chain checks the same conditions in the same order to choose
                ' the message. The valid range is 0–99 inclusive: "5" passes, "5.5" gets the
                ' decimal message, "100" the range message, "abc" the non-numeric one.
                If Not IsNumeric(a_str_target) Then
                    '* 数字以外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9058
                ElseIf HasDecimalPlace(a_str_target) Then
                    '* 正の整数以外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9056
                ElseIf CInt(a_str_target) < 0 OrElse CInt(a_str_target) > 99 Then
                    '* 範囲外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9059
                End If
                ' The row number, column name and rejected value are appended to whichever message
                ' was chosen above.
                strMsg = strMsg & msg_cnt_9077 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9078 & a_str_target
                check_xl_sheet_by_range = False
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else
                ' A numeric value outside Integer range, such as "1E20", makes CInt throw; the
                ' Catch then returns False with no message box.
                check_xl_sheet_by_range = True
            End If

        Catch ex As Exception
            '* エラー発生時の処理
            check_xl_sheet_by_range = False
        End Try

    End Function

    '********************************************************************************
    '*　名称　：　数量検証処理（1行単位）
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, row_index 行位置
    '********************************************************************************
    Private Function check_xl_sheet_by_quantity(ByVal a_str_target As String, _
                                                ByVal row_index As Integer) As Boolean
        ' Same structure as the range check, but the valid range is 1–999, so "0" fails here.
        check_xl_sheet_by_quantity = False

        Try
            Dim strMsg As String = ""
            ' Uses the same label as column 2 of the second header row.
            Dim a_str_column As String = msg_cnt_9027

            '* 引数チェック (未入力エラー)
            If a_str_target = "" Then
                strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9047 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9076
                check_xl_sheet_by_quantity = False
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ElseIf Not IsNumeric(a_str_target) OrElse HasDecimalPlace(a_str_target) OrElse CInt(a_str_target) < 1 OrElse CInt(a_str_target) > 999 Then
                If Not IsNumeric(a_str_target) Then
                    '* 数字以外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9052
                ElseIf HasDecimalPlace(a_str_target) Then
                    '* 正の整数以外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9051
                ElseIf CInt(a_str_target) < 1 OrElse CInt(a_str_target) > 999 Then
                    '* 範囲外エラー
                    strMsg = msg_cnt_9074 & a_str_column & msg_cnt_9050
                End If
                strMsg = strMsg & msg_cnt_9077 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9078 & a_str_target
                check_xl_sheet_by_quantity = False
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else
                check_xl_sheet_by_quantity = True
            End If

        Catch ex As Exception
            '* エラー発生時の処理
            check_xl_sheet_by_quantity = False
            ' Unlike check_xl_sheet_by_range, exceptions such as an Integer overflow in CInt are
            ' rethrown to the caller.
            Throw ex
        End Try

    End Function

#End Region

#Region "検証関数(区分コードチェック)"

    '********************************************************************************
    '*　名称　：　区分コードチェック
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, refCode エラーメッセージ, row_index 行位置
    '********************************************************************************
    Private Function check_xl_sheet_by_code(ByVal a_str_target As String, ByRef refCode As String, ByVal row_index As Integer) As Boolean

        '* 未入力エラーチェック
        If a_str_target = "" Then
            ' The message is both shown and returned through refCode so the caller can use it;
            ' there is no Try, so an overflow in CInt propagates.
            refCode = msg_cnt_9053 & CStr(idx_doing) & msg_cnt_9079 & CStr(row_index + 1) & msg_cnt_9080
            MessageBox.Show(msg_cnt_9046 & refCode, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            check_xl_sheet_by_code = False

        ElseIf Not IsNumeric(a_str_target) OrElse HasDecimalPlace(a_str_target) OrElse CInt(a_str_target) <> idx_doing Then
            ' A value passes only when it is a whole number equal to idx_doing; the inner chain
            ' picks the message for the first failed condition.
            If Not IsNumeric(a_str_target) Then
                refCode = msg_cnt_9062
            ElseIf HasDecimalPlace(a_str_target) Then
                refCode = msg_cnt_9081
            ElseIf CInt(a_str_target) <> idx_doing Then
                refCode = msg_cnt_9055 & CStr(idx_doing) & msg_cnt_9082
            End If
            ' The expected code, row number and rejected value are appended to the chosen message.
            refCode = refCode & CStr(idx_doing) & msg_cnt_9079 & CStr(row_index + 1) & msg_cnt_9083 & a_str_target
            MessageBox.Show(msg_cnt_9046 & refCode, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            check_xl_sheet_by_code = False

        ElseIf CInt(a_str_target) <= 0 Then
            ' Reached only when the value equals idx_doing and idx_doing is zero or less; refCode
            ' is set but no message box is shown.
            refCode = msg_cnt_9043 & CStr(row_index + 1) & msg_cnt_9044 & a_str_target
            check_xl_sheet_by_code = False

        Else
            ' Any valid code equals idx_doing.
            check_xl_sheet_by_code = True
        End If

    End Function

#End Region

#Region "検証関数(文字数)"
    '********************************************************************************
    '*　名称　：　文字数検証処理
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, a_max_len 文字数, row_index 行位置, codeName 項目名
    '********************************************************************************
    Private Function check_xl_sheet_by_string_len(ByVal a_str_target As String, ByVal a_max_len As Integer, ByVal row_index As Integer, ByVal codeName As String) As Boolean

        ' Empty input passes here, because only the length is checked.
        Try
            '文字数カウント
            If lenb(a_str_target) > a_max_len Then

                ' The limit is shown in two forms, a_max_len \ 2 and a_max_len; for example, 80 is
                ' shown as 40 and 80, with integer division rounding down an odd limit.
                Dim strMsg As String = msg_cnt_9074 & codeName & msg_cnt_9054 & codeName & msg_cnt_9084 & CStr(a_max_len \ 2) & msg_cnt_9085 & CStr(a_max_len) & msg_cnt_9086 & CStr(row_index + 1) & msg_cnt_9075 & codeName & msg_cnt_9078 & a_str_target
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                check_xl_sheet_by_string_len = False
                Exit Function

            End If

        Catch ex As Exception
            '* エラー発生時の処理
            Throw ex
        End Try

        ' Reached only when the length check passes.
        check_xl_sheet_by_string_len = True
    End Function
#End Region

#Region "検証関数(文字数2)"

    '********************************************************************************
    '*　名称　：　文字数検証処理
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, row_index 行位置
    '********************************************************************************
    Private Function check_xl_sheet_by_string_len(ByVal a_str_target As String, ByVal row_index As Integer) As Boolean

        Try
            ' Fixed to the column labeled msg_cnt_9020, column 3 of the first header row, with a
            ' limit of 80 measured by lenb.
            Dim a_str_column As String = msg_cnt_9020
            Dim a_max_len As Integer = 80

            '* 未入力エラー
            If a_str_target = "" Then
                ' Unlike the four-argument overload, an empty value is rejected here before the
                ' length check.
                Dim strMsg As String = msg_cnt_9074 & a_str_column & msg_cnt_9087 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9076
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                check_xl_sheet_by_string_len = False
                Exit Function
            End If

            '* 文字数超過エラー
            If lenb(a_str_target) > a_max_len Then
                ' Same message layout as the other overload, with 80 shown as 40 and 80.
                Dim strMsg As String = msg_cnt_9074 & a_str_column & msg_cnt_9054 & a_str_column & msg_cnt_9084 & CStr(a_max_len \ 2) & msg_cnt_9085 & CStr(a_max_len) & msg_cnt_9086 & CStr(row_index + 1) & msg_cnt_9075 & a_str_column & msg_cnt_9078 & a_str_target
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                check_xl_sheet_by_string_len = False
                Exit Function
            End If

        Catch ex As Exception
            '* エラー発生時の処理
            Throw ex
        End Try

        ' Reached only when the value is non-empty and within the limit.
        check_xl_sheet_by_string_len = True
    End Function

    '********************************************************************************
    '*　名称　：　数値検証処理
    '*　機能　：　Excelデータを検証する (True 正常終了 False 警告終了 )
    '*　引数　：   a_str_target 検査対象文字列, row_index 行位置
    '********************************************************************************
    Private Function check_xl_sheet_by_numeric(ByVal a_str_target As String, ByVal row_index As Integer) As Boolean
        ' Only non-empty, non-numeric text fails; empty passes, and there is no decimal or range
        ' check, so "1.5" and "-3" are accepted.
        Try

            If Not IsNumeric(a_str_target) AndAlso a_str_target <> "" Then
                Dim strMsg As String = msg_cnt_9061 & CStr(row_index + 1) & msg_cnt_9088 & a_str_target
                MessageBox.Show(msg_cnt_9046 & strMsg, msg_cnt_9029, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                check_xl_sheet_by_numeric = False
                Exit Function
            End If

        Catch ex As Exception
            '* エラー発生時の処理
            Throw ex
        End Try

        ' Reached for empty or numeric input.
        check_xl_sheet_by_numeric = True
    End Function
#End Region

End Class
