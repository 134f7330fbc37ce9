' Imports a fee file into this dialog from a CSV, Excel or tab-delimited text file, and checks CSV
' contents row by row before they are accepted. The click handler first requires a choice in each
' of three radio groups (range, method, file type). It then opens a file dialog filtered for the
' chosen type and hands the file to the reader for that type; on success it sets is_imported and
' closes the form. importFile_validateCsv takes a DataTable whose row 0 is a header, checks each
' data row column by column through the per-column helpers, and stops at the first problem, whose
' text comes back through the ByRef errorMsg. Row numbers in these messages are 1-based file
' lines, row + 1.
Imports W
Imports C1.Win.C1FlexGrid

Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    ''' <summary>インポートを実行したかどうか。</summary>
    Friend is_imported As Boolean

    ''' <summary>CSV　認識データ　総項目数</summary>
    Private ReadOnly csv_item_count As Integer


    ''' <summary>エクセル　認識データ　総項目数</summary>
    Private ReadOnly excel_item_count As Integer


#Region " サブルーチン "

#Region "入力データ チェック"

    ''' <summary>インポートファイルを読み込む。</summary>
    ''' <param name="sender">イベントソース。</param>
    ''' <param name="e">イベントデータを格納しているEventArgsオブジェクト。</param>
    Private Sub importFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_import.Click

        ' Nothing happens, not even the file dialog, until importWarn reports that range, method
        ' and file type are all chosen.
        If importWarn() Then

            Dim openFileDialog As OpenFileDialog = New OpenFileDialog

            ' The filter, filter index and title come from ap texts for the chosen type;
            ' importWarn has already ensured one of the three buttons is checked, so one branch
            ' runs.
            If rbtn_import_csv.Checked Then
                openFileDialog.Filter = ap.ezm
                openFileDialog.FilterIndex = ap.ezn
                openFileDialog.Title = ap.ezo


            ElseIf rbtn_import_xls.Checked Then
                openFileDialog.Filter = ap.btk
                openFileDialog.FilterIndex = ap.btl
                openFileDialog.Title = ap.btm

            ElseIf rbtn_import_tabtxt.Checked Then
                openFileDialog.Filter = ap.ezp
                openFileDialog.FilterIndex = ap.ezq
                openFileDialog.Title = ap.ezr
            End If

            ' Cancelling the file dialog leaves the form open with is_imported unchanged.
            If openFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then


                ' CSV and tab-delimited text both go through SubImportCsv; only the notice shown
                ' afterwards differs.
                If rbtn_import_csv.Checked Then

                    ' On a failed import the dialog stays open and is_imported stays False.
                    If Not SubImportCsv(openFileDialog.FileName) Then
                        Exit Sub
                    End If

                    Global.W.CommonModule.ShowNotice(ap.ezs, Me)

                ElseIf rbtn_import_xls.Checked Then

                    ' Excel files go through readFile_v1 instead; a False result leaves the dialog
                    ' open, as in the other branches.
                    If Not readFile_v1(openFileDialog.FileName) Then

                        Exit Sub
                    End If

                    Global.W.CommonModule.ShowNotice(ap.ezt, Me)

                ElseIf rbtn_import_tabtxt.Checked Then
                    If Not SubImportCsv(openFileDialog.FileName) Then

                        Exit Sub
                    End If

                    Global.W.CommonModule.ShowNotice(ap.ezu, Me)
                End If

                ' is_imported is set before Close, so the caller reads True only after a successful
                ' import.
                is_imported = True

                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>インポート処理に必要最低限の情報が整っているかチェックする。</summary>
    ''' <returns>True=OK、False=NG(入力保留)</returns>
    ''' <remarks>必要最低限の情報とは、「範囲」「方法」「ファイル形式」を指す。</remarks>
    Private Function importWarn() As Boolean

        ' Each group with no checked button adds its warning label, so all missing choices blink
        ' together in a single BlinkLabel call.
        Dim masterLabels As List(Of Label) = New List(Of Label)

        If Not rbtn_import_range_all.Checked AndAlso Not rbtn_import_range_category.Checked Then
            masterLabels.Add(lbl_import_range_warn)


        End If

        If Not rbtn_import_override.Checked AndAlso Not rbtn_import_new.Checked AndAlso Not rbtn_import_leave_org.Checked Then
            masterLabels.Add(lbl_import_method_warn)
        End If

        If Not rbtn_import_csv.Checked AndAlso Not rbtn_import_xls.Checked AndAlso Not rbtn_import_tabtxt.Checked Then
            masterLabels.Add(lbl_import_type_warn)

        End If

        ' Any collected label holds the import back; importFile then does nothing further.
        If masterLabels.Count > 0 Then

            Global.W.CommonModule.BlinkLabel(masterLabels)
            Return False
        End If

        Return True

    End Function


#Region "CSV"

    ''' <summary>CSVファイルの内容に問題が無いことを確認する。</summary>
    ''' <param name="dt">一時的な入力チェック用テーブル。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <returns>True=問題無し、False=NG(インポート停止)</returns>
    Private Function importFile_validateCsv(ByVal dt As DataTable, ByRef errorMsg As String) As Boolean

        ' Holds the codes of data rows already seen, in row order, so list index i belongs to
        ' table row i + 1.
        Dim masterFurikomi As List(Of String) = New List(Of String)

        For row As Integer = 0 To dt.Rows.Count - 1

            Dim dr As DataRow = dt.Rows(row)
            ' The 15 columns are read by position, and DBNull becomes "", so empty cells reach the
            ' helpers as blank strings; a table with fewer than 15 columns would throw here.
            Dim allcode As String = If(dr.Item(0) Is DBNull.Value, "", dr.Item(0))
            Dim ryokinBunruiName As String = If(dr.Item(1) Is DBNull.Value, "", dr.Item(1))
            Dim gaiyo As String = If(dr.Item(2) Is DBNull.Value, "", dr.Item(2))
            Dim ryokinSyubetu As String = If(dr.Item(3) Is DBNull.Value, "", dr.Item(3))
            Dim rishiRitu As String = If(dr.Item(4) Is DBNull.Value, "", dr.Item(4))
            Dim norokigenCount As String = If(dr.Item(5) Is DBNull.Value, "", dr.Item(5))
            Dim norokigenNyuryoku As String = If(dr.Item(6) Is DBNull.Value, "", dr.Item(6))
            Dim roudouSanjou As String = If(dr.Item(7) Is DBNull.Value, "", dr.Item(7))
            Dim keiyakuHaraikomi As String = If(dr.Item(8) Is DBNull.Value, "", dr.Item(8))
            Dim itiziKyuyo As String = If(dr.Item(9) Is DBNull.Value, "", dr.Item(9))
            Dim nenkanHosyo As String = If(dr.Item(10) Is DBNull.Value, "", dr.Item(10))
            Dim zappiKisetu As String = If(dr.Item(11) Is DBNull.Value, "", dr.Item(11))
            Dim taisyokusinHeikin As String = If(dr.Item(12) Is DBNull.Value, "", dr.Item(12))
            Dim kontei As String = If(dr.Item(13) Is DBNull.Value, "", dr.Item(13))
            Dim ryokinSeikyu As String = If(dr.Item(14) Is DBNull.Value, "", dr.Item(14))

            ' Row 0 is the header: every column title must equal its expected ap text exactly, or
            ' the whole file is rejected with a single message.
            If row = 0 Then

                If allcode <> ap.erb OrElse ryokinBunruiName <> ap.bjm OrElse gaiyo <> ap.evt OrElse ryokinSyubetu <> ap.evu OrElse
                    rishiRitu <> ap.bji OrElse norokigenCount <> ap.evv OrElse norokigenNyuryoku <> ap.evw OrElse roudouSanjou <> ap.evx OrElse
                    keiyakuHaraikomi <> ap.evy OrElse itiziKyuyo <> ap.evz OrElse nenkanHosyo <> ap.ewa OrElse zappiKisetu <> ap.ewb OrElse
                    taisyokusinHeikin <> ap.ewc OrElse kontei <> ap.ewd OrElse ryokinSeikyu <> ap.ewe Then
                    errorMsg = ap.ezj
                    Return False
                End If

            Else

                If masterFurikomi.Contains(allcode) Then
                    errorMsg = ap.ezk &
                   masterFurikomi.IndexOf(allcode) + 2 & ap.bcs & row + 1 & ap.ezl & allcode
                    Return False
                End If

                masterFurikomi.Add(allcode)


                ' The checks run in column order and the first failure returns at once, so
                ' errorMsg holds only that one message.
                If Not importFile_validateCsvAllCode(allcode, errorMsg, row) Then
                    Return False
                End If

                If Not importFile_validateCsvName(ryokinBunruiName, errorMsg, row, ap.bjm) Then

                    Return False

                End If


                If Not importFile_validateCsvName(gaiyo, errorMsg, row, ap.evt) Then

                    Return False

                End If

                If Not importFile_validateCsvName(ryokinSyubetu, errorMsg, row, ap.evu) Then

                    Return False

                End If

                ' The rate is checked before the two amount columns because
                ' importFile_validateCsvKingaku converts it with CInt, which needs numeric text.
                If Not importFile_validateCsvRishiRitu(rishiRitu, errorMsg, row) Then
                    Return False
                End If

                If Not importFile_validateCsvFlag(norokigenCount, errorMsg, row, ap.evv) Then

                    Return False

                End If

                If Not importFile_validateCsvFlag(norokigenNyuryoku, errorMsg, row, ap.evw) Then

                    Return False

                End If

                If Not importFile_validateCsvFlag(roudouSanjou, errorMsg, row, ap.evx) Then
                    Return False
                End If


                If Not importFile_validateCsvFlag(keiyakuHaraikomi, errorMsg, row, ap.evy) Then

                    Return False

                End If

                If Not importFile_validateCsvFlag(itiziKyuyo, errorMsg, row, ap.evz) Then

                    Return False

                End If

                If Not importFile_validateCsvFlag(nenkanHosyo, errorMsg, row, ap.ewa) Then

                    Return False

                End If

                If Not importFile_validateCsvFlag(zappiKisetu, errorMsg, row, ap.ewb) Then

                    Return False

                End If


                If Not importFile_validateCsvTaisyokusinHeikin(taisyokusinHeikin, errorMsg, row) Then
                    Return False
                End If

                ' The rate is passed as the original cell text, not as the rounded value
                ' importFile_validateCsvRishiRitu measured.
                If Not importFile_validateCsvKingaku(kontei, errorMsg, row, ap.ewd, rishiRitu) Then

                    Return False

                End If

                If Not importFile_validateCsvKingaku(ryokinSeikyu, errorMsg, row, ap.ewe, rishiRitu) Then

                    Return False

                End If


            End If

        Next

        ' A table that is empty or holds only a header also reaches this line and passes.
        Return True

    End Function

#End Region

#End Region

#End Region

#Region " ファンクション "

#Region " CSV "

    ''' <summary>CSVファイルの[全科目コード]の内容に問題が無いことを確認する。</summary>
    ''' <param name="allcode">全科目コード。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvAllCode(ByVal allcode As String, ByRef errorMsg As String, ByVal row As Integer) As Boolean

        ' A blank code gets its own message, which does not include the value.
        If allcode = "" Then
            errorMsg = ap.ezc & row + 1 & ap.ezd
            Return False
        End If

        ' The three conditions are tested again below only to choose the message, and the first
        ' that applies wins; for example, "abc" gets the non-numeric message even though its
        ' length is also wrong.
        If Not IsNumeric(allcode) OrElse Global.W.CommonModule.HasDecimalPlace(allcode) OrElse allcode.Length <> 5 Then

            If Not IsNumeric(allcode) Then
                errorMsg = ap.eze
            ElseIf Global.W.CommonModule.HasDecimalPlace(allcode) Then
                errorMsg = ap.ezf
            ElseIf allcode.Length <> 5 Then
                errorMsg = ap.ezg
            End If

            errorMsg = errorMsg & ap.ezh & row + 1 & ap.bse & allcode
            Return False
        End If

        ' Five numeric characters are still not enough: a value below 10000, such as "01234", is
        ' rejected, so accepted codes run from 10000 to 99999.
        If CInt(allcode) < 10000 Then
            errorMsg = ap.ezi & row + 1 & ap.bse & allcode
            Return False
        End If

        Return True

    End Function

    ''' <summary>CSVファイルの名称項目の長さに問題が無いことを確認する。</summary>
    ''' <param name="value">項目の値。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <param name="colName">列名。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvName(ByVal value As String, ByRef errorMsg As String, ByVal row As Integer, ByVal colName As String) As Boolean

        ' Blank names pass; only the length as measured by GetLenBByTextBox is limited, to 60.
        If Global.W.CommonModule.GetLenBByTextBox(value) > 60 Then
            ' The message names colName several times and ends with the offending value.
            errorMsg = ap.brn & colName & ap.brr & colName & ap.ezb & row + 1 & ap.brp & colName & ap.bow & value
            Return False
        End If

        Return True

    End Function

    ''' <summary>CSVファイルの[利子率]の内容に問題が無いことを確認する。</summary>
    ''' <param name="rishiRitu">利子率。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvRishiRitu(ByVal rishiRitu As String, ByRef errorMsg As String, ByVal row As Integer) As Boolean

        ' Unlike the amount and years columns, the rate may not be blank.
        If rishiRitu = "" Then
            errorMsg = ap.eyw & row + 1 & ap.eyx
            Return False
        End If

        If Not IsNumeric(rishiRitu) Then
            errorMsg = ap.eyy
            errorMsg = errorMsg & ap.eyz & row + 1 & ap.eyk & rishiRitu
            Return False
        End If

        ' Text containing ap.ehk is rounded half away from zero to a whole number before its
        ' length is measured. For example, 2.5 becomes "3" and 123456.7 becomes "123457", which
        ' still fits six characters; the caller's text is unchanged because the parameter is
        ' ByVal.
        If rishiRitu.Contains(ap.ehk) Then
            rishiRitu = CStr(CInt(Math.Round(CDbl(rishiRitu), MidpointRounding.AwayFromZero)))
        End If

        ' A sign counts toward the six characters, so "-12345" passes and "-123456" does not.
        If rishiRitu.Length > 6 Then
            errorMsg = ap.eza
            errorMsg = errorMsg & ap.eyz & row + 1 & ap.eyk & rishiRitu
            Return False
        End If

        Return True

    End Function

    ''' <summary>CSVファイルの区分項目の値に問題が無いことを確認する。</summary>
    ''' <param name="value">項目の値。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <param name="colName">列名。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvFlag(ByVal value As String, ByRef errorMsg As String, ByVal row As Integer, ByVal colName As String) As Boolean

        ' Only the two ap values are accepted. A blank cell also fails, and the message shows
        ' ap.eyv in place of the empty value.
        If value <> ap.bhr AndAlso value <> ap.bhs Then
            errorMsg = ap.brn & colName & ap.eyu & row + 1 & ap.brp & colName & ap.bow & If(value = "", ap.eyv, value)
            Return False
        End If

        Return True

    End Function

    ''' <summary>CSVファイルの[退職所得平均勤続年数]の内容に問題が無いことを確認する。</summary>
    ''' <param name="taisyokusinHeikin">退職所得平均勤続年数。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvTaisyokusinHeikin(ByVal taisyokusinHeikin As String, ByRef errorMsg As String, ByVal row As Integer) As Boolean

        ' This column may be left blank.
        If taisyokusinHeikin = "" Then
            Return True
        End If

        If Not IsNumeric(taisyokusinHeikin) Then
            errorMsg = ap.eyq & row + 1 & ap.eyr & taisyokusinHeikin
            Return False
        End If

        ' At most six characters in total, and when ap.ehk appears, at most two digits after the
        ' first "."; for example, "12.345" fails on its three decimals and "1234.56" fails on its
        ' length of 7.
        If taisyokusinHeikin.Length >= 7 OrElse (taisyokusinHeikin.Contains(ap.ehk) AndAlso taisyokusinHeikin.Split("."c)(1).Length > 2) Then
            errorMsg = ap.eys & row + 1 & ap.eyr & taisyokusinHeikin
            Return False
        End If

        ' The value is compared without rounding, so any negative value, e.g. -0.4, is rejected.
        If CDbl(taisyokusinHeikin) < 0 Then
            errorMsg = ap.eyt & row + 1 & ap.eyr & taisyokusinHeikin
            Return False
        End If

        Return True

    End Function

    ''' <summary>CSVファイルの金額項目の内容に問題が無いことを確認する。</summary>
    ''' <param name="value">項目の値。</param>
    ''' <param name="errorMsg">エラーメッセージを格納する。</param>
    ''' <param name="row">行番号。</param>
    ''' <param name="colName">列名。</param>
    ''' <param name="rishiRitu">利子率。</param>
    ''' <returns>True=問題無し、False=NG</returns>
    Private Function importFile_validateCsvKingaku(ByVal value As String, ByRef errorMsg As String, ByVal row As Integer, ByVal colName As String, ByVal rishiRitu As String) As Boolean

        ' A blank amount is allowed.
        If value = "" Then
            Return True
        End If

        ' ap.dks is removed before every later test, so both the ap.bhr comparison and the numeric
        ' checks see the value without it.
        value = value.Replace(ap.dks, "")

        If value = ap.bhr Then
            Return True
        End If

        ' This relies on the rate having already passed importFile_validateCsvRishiRitu, since
        ' CInt throws on non-numeric text. A negative rate rejects every non-blank amount in the
        ' row other than ap.bhr.
        If CInt(rishiRitu) < 0 Then
            errorMsg = ap.eyj & row + 1 & ap.eyk & rishiRitu & ap.btu & colName & ap.bow & value
            Return False
        End If

        ' A value containing ap.eez is treated as a percentage: the rest must be numeric, at most
        ' 100 and whole. CInt rounds before the cap is applied, so "100.4" passes the cap and is
        ' then rejected as a fraction.
        If value.Contains(ap.eez) Then

            If Not IsNumeric(value.Replace(ap.eez, "")) Then
                errorMsg = ap.brn & colName & ap.eyl & row + 1 & ap.brp & colName & ap.bow & value
                Return False
            End If

            If CInt(value.Replace(ap.eez, "")) > 100 Then
                errorMsg = ap.brn & colName & ap.eym & row + 1 & ap.brp & colName & ap.bow & value
                Return False
            End If

            Dim percent As Double = CDbl(value.Replace(ap.eez, ""))

            If percent - Int(percent) = 0 Then
                Return True
            End If

            errorMsg = ap.brn & colName & ap.eyn & row + 1 & ap.brp & colName & ap.bow & value
            Return False

        End If

        ' From here on the value is a plain amount, not a percentage.
        If Not IsNumeric(value) Then
            errorMsg = ap.brn & colName & ap.eyl & row + 1 & ap.brp & colName & ap.bow & value
            Return False
        End If

        ' A rate of 0 disables the cap. The amount is rounded before comparing, so "5.4" against
        ' a rate of 5 passes here and is then rejected as a fraction below.
        If CInt(rishiRitu) > 0 AndAlso Math.Round(CDbl(value)) > CInt(rishiRitu) Then
            errorMsg = ap.brn & colName & ap.eyo & row + 1 & ap.eyk & rishiRitu & ap.btu & colName & ap.bow & value
            Return False
        End If

        Dim kingaku As Double = CDbl(value)

        ' Only amounts of 1 or more must be whole numbers, so 0.5 or -2.5 passes while 1.5 is
        ' rejected.
        If kingaku >= 1 Then

            If kingaku - Int(kingaku) = 0 Then
                Return True
            End If

            errorMsg = ap.brn & colName & ap.eyp & row + 1 & ap.brp & colName & ap.bow & value
            Return False

        End If

        Return True

    End Function

    ''' <summary>読み込んだデータの項目数を確認し、内容に問題が無いことを確認する。</summary>
    ''' <param name="rows">一時的な行データ。</param>
    ''' <param name="colName">列名。「項目番号」を想定。</param>
    ''' <returns>True=問題無し、False=NG(インポート停止)</returns>
    Private Function importFile_validateCsvColumnCount(ByVal rows As DataRow(), Optional ByVal colName As String = "項目番号") As Boolean


        ' Only the first row's column count is checked, and it may equal either accepted count;
        ' rows must hold at least one element, because rows(0) is read without a length check.
        If rows(0).ItemArray.Count <> excel_item_count AndAlso rows(0).ItemArray.Count <> csv_item_count Then

            ' The warning shows both accepted counts followed by the count found.
            MessageBox.Show(ap.eyg & excel_item_count & ap.ewo & csv_item_count & ap.eyh &
                            rows(0).ItemArray.Count, ap.eyi, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End If

        ' Once the count matches, the result is whatever subCheckDuplicateData returns for the
        ' colName column.
        Return subCheckDuplicateData(rows, colName)

    End Function

#End Region

#End Region

#Region "テキスト"


#End Region

End Class
