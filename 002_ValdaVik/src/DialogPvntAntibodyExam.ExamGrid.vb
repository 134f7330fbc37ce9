' Builds and maintains three grids on the antibody and vaccine check dialog from in-memory
' DataTables: the antibody items (c1fg_abt), the results for the selected item (c1fg_abt_result),
' and the vaccine checks (c1fg_vacchk). Selecting an item row reloads the result grid and moves
' the guide-line label. Double-click or the edit buttons open edit dialogs, and on OK the affected
' grid is rebuilt. Checkbox edits, edits confirmed with OK and fee-code changes write back into
' DtExmkdOriginal, ExaminfoOriginal, VacchkOriginal or AbtMasterOriginal, and checkbox and dialog
' edits set HasChanges. The Get*string functions turn every row of those tables into text records.
Imports ValdaVik.Branch.LibPCK4.Material
Imports ValdaVik.Branch.LibPCK4.Pvnt

Partial Public Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

#Region "Field"

    'データ変更がある場合=True
    Private HasChanges As Boolean

#End Region

#Region "Method"

    ''' <summary>
    ''' 抗体検査項目の表示
    ''' </summary>
    ''' <param name="LineNo"></param>
    ''' <remarks></remarks>
    Private Sub DispAbtExaminfo(ByVal LineNo As String)

        'グリッド描画を停止（遅いので）
        c1fg_abt.BeginUpdate()

        'グリッドクリア　選択されている行を初期化
        c1fg_abt.Row = -1

        'グリッドクリア　０行目以外を全部削除
        For i As Integer = c1fg_abt.Rows.Count - 1 To c1fg_abt.Rows.Fixed Step -1
            ' Each call removes one row, and the loop runs once for every non-fixed row, so only
            ' the header rows remain afterwards.
            c1fg_abt.RemoveItem()
        Next

        'グリッド描画を再開（遅いので）
        c1fg_abt.EndUpdate()
        ' Ending the update lets the emptied grid repaint once; drawing is suspended again for the
        ' refill.
        c1fg_abt.BeginUpdate()

        '#Selectで取得した行の分だけループ
        For Each row As DataRow In DtExmkdOriginal.Select(ColName_LineNo & "=" & LineNo & "", ColName_ExamCode)

            'データ項目に代入
            Dim ExamId As Integer = CInt(row.Item(ColName_ExamId))
            ' AddItem fills cells by position, so the grid's columns must follow the order ExamId,
            ' check state, name, code. c1fg_abt_CellChecked later reads the check and ExamId
            ' columns back by name. DefaultValue holds 1 or 0 (see c1fg_abt_CellChecked), and
            ' CBool turns that into the check state.
            Dim StstChck As Boolean = CBool(row.Item(ColName_DefaultValue))
            Dim ItemName As String = CStr(row.Item(ColName_Item_Name))
            Dim ExamCode As Integer = CInt(row.Item(ColName_ExamCode))

            '行に値をセット
            Dim values As Object() = {ExamId, StstChck, ItemName, ExamCode}

            '行の挿入
            c1fg_abt.AddItem(values)

        Next

        c1fg_abt.EndUpdate()

    End Sub

    ''' <summary>
    ''' 抗体検査項目のグリッドで行を選択した場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_abt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg_abt.DoubleClick

    End Sub

    ''' <summary>
    ''' 抗体検査項目のグリッドのラベル上でチェックしたよう場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_abt_CellChecked(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_abt.CellChecked

        'チェック状態の取得
        Dim StstChck As Boolean = CBool(c1fg_abt.Item(e.Row, ColName_StatusChk))

        '検査IDの取得
        Dim ExamId As Integer = CInt(c1fg_abt.Item(e.Row, ColName_ExamId))
        ' The grid's check state is copied into DefaultValue of the DtExmkdOriginal row with the
        ' same ExamId, stored as 1 or 0. Select(...)(0) throws if no row has that ExamId.
        DtExmkdOriginal.Select(ColName_ExamId & " = " & ExamId)(0).Item(ColName_DefaultValue) = If(StstChck, 1, 0)

        'データの変更があった事を設定
        HasChanges = True

    End Sub

    ''' <summary>
    ''' c1fg_abtセル選択時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_abt_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_abt.SelChange
        '見出し行の場合
        If c1fg_abt.Row < c1fg_abt.Rows.Fixed Then
            ' With a header row selected, the guide line is hidden and the result grid keeps its
            ' previous contents.
            lbl_guide_line.Visible = False
            Return
        End If


        ' Any failure while reading the row or rebuilding the results, including one rethrown by
        ' DispAbtResult, is reported through DispError.
        Try

            '抗体検査項目情報のExamIDを取得する。
            Dim ExmId As Integer = CInt(c1fg_abt.Item(c1fg_abt.Row, ColName_ExamId))
            ' The item name label is filled from the Abt_Name column of the selected row.
            lbl_abt_name.Text = CStr(c1fg_abt.Item(c1fg_abt.Row, ColName_Abt_Name))

            ' The label's Top moves down by DefaultSize - 1 for every row below row 1, and its
            ' Height shrinks by the same amount. Example: with DefaultSize 20 and Row 3, Top =
            ' grid Top + 33 + 19 * 2 = grid Top + 71, and Height = 96 - 38 = 58.
            lbl_guide_line.Visible = True

            '罫線の開始位置
            lbl_guide_line.Top = c1fg_abt.Top +
                                   33 + (c1fg_abt.Rows.DefaultSize - 1) * (c1fg_abt.Row - 1)
            '罫線の長さ
            lbl_guide_line.Height = 96 - ((c1fg_abt.Rows.DefaultSize - 1) * (c1fg_abt.Row - 1))
            ' The label is raised above the grid so the line drawn in lbl_guide_line_Paint stays
            ' visible.
            lbl_guide_line.BringToFront()

            '抗体検査結果一覧の再表示
            DispAbtResult(ExmId)

            ' After the rebuild, the first data row of the result grid becomes the selected row.
            c1fg_abt_result.Row = c1fg_abt_result.Rows.Fixed

        Catch ex As Exception
            DispError()
            Return
        End Try

    End Sub

    ''' <summary>
    ''' 抗体検査結果一覧表示
    ''' </summary>
    ''' <param name="ExmId">検体ID</param>
    ''' <remarks></remarks>
    Private Sub DispAbtResult(ExmId As Integer)

        ' The Finally block resumes drawing even when building a row fails. The exception is
        ' rethrown as a plain Exception carrying only the message, and c1fg_abt_SelChange handles
        ' it.
        Try
            c1fg_abt_result.BeginUpdate()

            'グリッドクリア　選択されている行を初期化
            c1fg_abt_result.Row = -1

            'グリッドクリア　０行目以外を全部削除
            For i As Integer = c1fg_abt_result.Rows.Count - 1 To c1fg_abt.Rows.Fixed Step -1
                ' Each call removes one row from c1fg_abt_result until the loop bound is reached.
                c1fg_abt_result.RemoveItem()
            Next

            '#Selectで取得した行の分だけループ
            '検体IDで該当行を取得する
            For Each row As DataRow In ExaminfoOriginal.Select(ColName_ExamId & " = " & ExmId, ColName_SortNo)

                '列に代入
                Dim ExamCode As Integer = CInt(row.Item(ColName_ExmId))
                ' Rows come from ExaminfoOriginal filtered by the item's ExamId and ordered by
                ' SortNo. The six values later fill the result grid's columns in this order.
                Dim LineNo As Integer = CInt(row.Item(ColName_LineNo))
                Dim KenType As String = CStr(row.Item(ColName_KensaTypeCd))

                ' A KensaTypeCd that matches none of the three cases leaves the result text empty.
                Dim Result As String = ""

                Select Case KenType
                    Case KensaTypeCode.PNTypeCdNo
                        ' For PN results, the text is Value1, then the unit mark, then the
                        ' positive or negative mark chosen by HanteiFlag1.
                        Result = CStr(row.Item(ColName_Value1)) + ExaminfoMark.Unit + If(CBool(row.Item(ColName_HanteiFlag1)), ExaminfoMark.Positive, ExaminfoMark.Negative)
                    Case KensaTypeCode.NumericTypeCdNo
                        ' For numeric results, the text is Value1, the Istr text, Value2 and then
                        ' the unit mark.
                        Result = CStr(row.Item(ColName_Value1)) + ExaminfoIstr.Istr + CStr(row.Item(ColName_Value2)) + ExaminfoMark.Unit
                    Case KensaTypeCode.PN2TypeCdNo
                        ' For PN2 results, the text uses Value2 with HanteiFlag2, and a true flag
                        ' shows the Positive2 mark instead of Positive.
                        Result = CStr(row.Item(ColName_Value2)) + ExaminfoMark.Unit + If(CBool(row.Item(ColName_HanteiFlag2)), ExaminfoMark.Positive2, ExaminfoMark.Negative)
                End Select

                ' MeterAge and SortNo go into the last two result columns.
                Dim MeterAge As String = CStr(row.Item(ColName_MeterAge))
                Dim SortNo As Integer = CInt(row.Item(ColName_SortNo))

                '行に値をセット
                Dim values As Object() = {ExamCode, LineNo, KenType, Result, MeterAge, SortNo}

                '行の挿入
                c1fg_abt_result.AddItem(values)

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            c1fg_abt_result.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' 抗体検査結果一覧の詳細を表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_abt_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abt_edit_item.Click

        ' The edit needs a selected data row in both grids: the item grid gives the
        ' DtExmkdOriginal row and the result grid gives the ExaminfoOriginal row.
        If c1fg_abt.Row < c1fg_abt.Rows.Fixed OrElse c1fg_abt.Row > c1fg_abt.Rows.Count - 1 Then
            MessageBox.Show("行が選択されていません", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Row -1, left by a grid rebuild, is also rejected by this check.
        If c1fg_abt_result.Row < c1fg_abt_result.Rows.Fixed OrElse c1fg_abt_result.Row > c1fg_abt_result.Rows.Count - 1 Then
            MessageBox.Show("行が選択されていません", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' If either Select finds no row, indexing (0) throws, and the Catch reports it through
        ' DispError.
        Try
            '検体idの取得
            Dim Exm_ID_AntiBody As Integer = CInt(c1fg_abt.Item(c1fg_abt.Row, c1fg_abt.Cols.IndexOf(ColName_ExamId)))

            '検体情報の取得
            Dim ExamRo As DataRow() = DtExmkdOriginal.Select(ColName_ExamId & " = " & Exm_ID_AntiBody)
            ' The first row with this ExamId is handed to the edit dialog.
            Dim ExamRow As DataRow = ExamRo(0)

            '抗体検査結果
            Dim Exm_ID_Result As Integer = CInt(c1fg_abt_result.Item(c1fg_abt_result.Row, c1fg_abt_result.Cols.IndexOf(ColName_ExmId)))

            '検診情報の取得
            Dim ExaminfoRo As DataRow() = ExaminfoOriginal.Select(ColName_ExmId & " = " & Exm_ID_Result)
            ' The first ExaminfoOriginal row with this ExmId is handed to the edit dialog.
            Dim ExaminfoRow As DataRow = ExaminfoRo(0)

            '編集ダイアログの表示
            Using dlg As New DialogPvntAntibodyEdit(ExamRow, ExaminfoRow)
            ' Only OK rebuilds the result list. The selection is restored by row position, so
            ' after the reload it points to whatever row now sits at that index.
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                '行の再選択
                Dim selRow As Integer = Me.c1fg_abt_result.Row

                '抗体検査結果一覧の再表示
                DispAbtResult(Exm_ID_AntiBody)

                '行の再選択
                Me.c1fg_abt_result.Row = selRow

                'データの変更があった事を設定
                HasChanges = True
            End If
            End Using

        Catch ex As Exception

            ' The grids are left as they were when the dialog or a lookup fails.
            DispError()
            Return
        End Try
    End Sub

    ''' <summary>
    ''' 抗体検査結果一覧の詳細を表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_abt_result_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_abt_result.DoubleClick
        ' MouseRow is the row under the cursor, so double-clicking a header row does nothing. The
        ' button handler then edits the currently selected row.
        If c1fg_abt_result.MouseRow < c1fg_abt_result.Rows.Fixed Then Return

        ' Calling the button handler directly reuses its selection checks and error handling.
        btn_abt_edit_item_Click(btn_abt_edit_item, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' グリッドの書式を作成する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grid_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_abt_result.OwnerDrawCell

        ' The grid is taken from sender, although only c1fg_abt_result is wired to this handler.
        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Header rows and fixed columns keep their normal style.
        If e.Row < fg.Rows.Fixed OrElse e.Col < fg.Cols.Fixed Then Return

        Select Case fg.Cols(e.Col).Name
            Case ColName_Result
                ' Only cells in the Result column get a style, chosen by the row's ItemKndcd
                ' value. Any value other than the three listed keeps the default style.
                Select Case CInt(fg(e.Row, fg.Cols.IndexOf(ColName_ItemKndcd)))
                    Case ItemKndcd.Result_three
                        e.Style = cs_abt_mark_1
                    Case ItemKndcd.Result_five
                        e.Style = cs_abt_mark_2
                    Case ItemKndcd.Result_othres
                        e.Style = cs_abt_mark_3
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' 入力された内容より初期バウメイトマトリックスリストを作成する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetVitminString() As String

        'バウメイトマトリックスリスト
        Dim _Result As New System.Text.StringBuilder

        ' Every row of DtExmkdOriginal, not only the rows shown for the current LineNo, produces
        ' one record ending in DataZero.
        Try
            '入力されたバウメイトマトリックスの数分Loop
            For Each DtExmkdRow As DataRow In DtExmkdOriginal.Rows

                '現在行の値取得
                Dim ExamId As Integer = CInt(DtExmkdRow.Item(ColName_ExamId))
                Dim StstChck As Boolean = CBool(DtExmkdRow.Item(ColName_DefaultValue))
                Dim ItemName As String = CStr(DtExmkdRow.Item(ColName_Item_Name))

                '値の連結
                _Result.Append(Material.Bom.Ins & TableName.PvntExmkd)
                ' A checked item writes DataExecute and an unchecked one writes DataCancel.
                _Result.Append(PrtCls.CommasSeparated & If(StstChck, ExaminfoData.DataExecute, ExaminfoData.DataCancel))
                _Result.Append(ExaminfoData.DataNothing & ItemName & "")
                _Result.Append(ExaminfoData.DataSeparator & ExamId)
                _Result.Append(ExaminfoData.DataZero)
            Next

        Catch ex As Exception
            ' Conversion failures are rethrown as a plain Exception carrying only the message.
            Throw New Exception(ex.Message)
        End Try

        ' With no rows in the table, the result is an empty string.
        Return _Result.ToString()

    End Function

    ''' <summary>
    ''' 入力された内容より初期抗体検診マトリックスリストを作成する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetAbtstring() As String

        'AbtマトリックスリストStringBuilder
        Dim _Result As New System.Text.StringBuilder

        ' One record is written for every ExaminfoOriginal row, regardless of which item is
        ' currently selected.
        Try
            '入力されたAbtマトリックスの数分Loop
            For Each ExaminfoRow As DataRow In ExaminfoOriginal.Rows

                Dim ExamCode As Integer = CInt(ExaminfoRow.Item(ColName_ExmId))
                Dim KenType As String = CStr(ExaminfoRow.Item(ColName_KensaTypeCd))
                ' Value1 and Value2 are converted with CInt here, so a non-numeric value throws
                ' and is rethrown from the Catch.
                Dim Value1 As Integer = CInt(ExaminfoRow.Item(ColName_Value1))
                Dim Value2 As Integer = CInt(ExaminfoRow.Item(ColName_Value2))
                Dim LineNo As Integer = CInt(ExaminfoRow.Item(ColName_LineNo))
                Dim MeterAge As String = CStr(ExaminfoRow.Item(ColName_MeterAge))

                '値の連結
                _Result.Append(Material.Bom.Ins & TableName.PvntAbt)
                _Result.Append(PvntAbtData.KensaTypeCd & KenType & "")
                _Result.Append(PvntAbtData.Value1 & Value1)
                ' Both judgement flags are written as 1 or 0.
                _Result.Append(PvntAbtData.HanteiFlag1 & If(CBool(ExaminfoRow.Item(ColName_HanteiFlag1)), 1, 0))
                _Result.Append(PvntAbtData.Value2 & Value2)
                _Result.Append(PvntAbtData.HanteiFlag2 & If(CBool(ExaminfoRow.Item(ColName_HanteiFlag2)), 1, 0))
                _Result.Append(PvntAbtData.LineNo & LineNo)
                _Result.Append(PvntAbtData.MeterAge & MeterAge & "")
                _Result.Append(PvntAbtData.ExamCode & ExamCode)

                ' DataZero closes each record.
                _Result.Append(ExaminfoData.DataZero)

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

        Return _Result.ToString()

    End Function

    ''' <summary>
    ''' 料金番号が変わった場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_abt_ryokin_no_TextChanged(sender As Object, e As EventArgs) Handles tbx_abt_ryokin_no.TextChanged

        'ラベルを一度空欄にする
        lbl_abt_ryokin_name.Text = ""
        ' Both labels are cleared first, so a code that GetRyokinPrice cannot match does not leave
        ' the previous name and price showing.
        lbl_abt_ryokin_price.Text = ""

        '入力された内容より料金名と料金額を取得する
        GetRyokinPrice(tbx_abt_ryokin_no.Text, lbl_abt_ryokin_name, lbl_abt_ryokin_price)

    End Sub

    ''' <summary>
    ''' 料金コードが変更された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_abt_ryokin_no_Leave(sender As Object, e As EventArgs) Handles tbx_abt_ryokin_no.Leave

        '料金コードの取得
        Dim RyokinNo As String = tbx_abt_ryokin_no.Text

        '空白以外でかつ抗体検査マスタに存在しない料金コードの場合にメッセージを表示する
        If RyokinNo <> "" AndAlso Not ChkRyokin(RyokinNo) Then
            ' A non-empty code that fails ChkRyokin shows E022 and leaves the master table
            ' unchanged. An empty code skips this check and is written as an empty fee code.
            MessageBox.Show(My.Resources.E022, My.Resources.ErrorText, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Try
            ' The master row is found with ExmId fixed at 0 and the pet kind text from
            ' cbbx_pet_kind. That text is placed into the filter without quotes.
            Dim Master_No As Integer = 0
            Dim Pet_Kind As String = Me.cbbx_pet_kind.Text

            'マスタの更新
            AbtMasterOriginal.Select(ColName_ExmId & "=" & Master_No & " AND " & ColName_Pet_Kind_CD & "=" & Pet_Kind & "")(0).Item(ColName_RyokinNo) = RyokinNo


        Catch ex As Exception
            ' A missing master row or a bad filter makes Select(...)(0) throw, and DispRegistError
            ' reports it.
            DispRegistError()
        End Try

    End Sub

    ''' <summary>
    ''' 罫線を描画する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lbl_guide_line_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles lbl_guide_line.Paint

        ' A new pen is created on each paint and disposed in Finally.
        Dim guideLinePen As Pen = New Pen(SystemColors.ControlDark, 1)

        Try
            'Pen(色)を使用して線を引く
            e.Graphics.DrawLines(guideLinePen, New Point() {
                 New Point(1, 1),
                 New Point(lbl_guide_line.Width - 1, 1),
                 New Point(lbl_guide_line.Width - 1, lbl_guide_line.Height)
                })

        Finally

            ' This check guards the Dispose call in Finally.
            If guideLinePen IsNot Nothing Then

                guideLinePen.Dispose()

            End If

        End Try

    End Sub

    ''' <summary>
    ''' ワクチンチェック一覧を初期表示
    ''' </summary>
    ''' <param name="PK_Code">動物コード[0:犬 1:猫]</param>
    ''' <remarks></remarks>
    Private Sub DispVacchkInfo(ByVal PK_Code As String)

        'グリッド描画を停止（遅いので）
        c1fg_vacchk.BeginUpdate()

        'グリッドクリア　選択されている行を初期化
        c1fg_vacchk.Row = -1

        'グリッドクリア　０行目以外を全部削除
        For i As Integer = c1fg_vacchk.Rows.Count - 1 To c1fg_vacchk.Rows.Fixed Step -1
            ' This is the same clearing loop as DispAbtExaminfo, leaving only the fixed rows.
            c1fg_vacchk.RemoveItem()
        Next

        'グリッド描画を再開（遅いので）
        c1fg_vacchk.EndUpdate()
        ' The cleared grid repaints once before drawing is suspended again for the refill.
        c1fg_vacchk.BeginUpdate()

        '#Selectで取得した行の分だけループ
        For Each row As DataRow In VacchkOriginal.Select(ColName_Pet_Kind_CD + "=" + PK_Code + "", ColName_Mastervactype) '動物区分で取得

            ' Rows come from VacchkOriginal filtered by PK_Code and ordered by Mastervactype.
            ' PK_Code is placed into the filter unquoted. The five values fill the grid's columns
            ' in this order.
            Dim VacchkId As Integer = CInt(row.Item(ColName_VacchkId))
            Dim Num As Integer = CInt(row.Item(ColName_Num))
            Dim VacType As Integer = CInt(row.Item(ColName_Mastervactype))

            Dim VacchkName As String = CStr(row.Item(ColName_Master_Name))
            Dim MeterAge As String = CStr(row.Item(ColName_Meter_Age))

            '行に値をセット
            Dim values As Object() = {VacchkId, Num, VacType, VacchkName, MeterAge}

            '行の挿入
            c1fg_vacchk.AddItem(values)

        Next

        c1fg_vacchk.EndUpdate()

    End Sub

    ''' <summary>
    ''' ワクチンチェック項目のグリッドの書式を作成する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grid_OwnerDrawCell_BI(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_vacchk.OwnerDrawCell

        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Header rows and fixed columns are skipped.
        If e.Row < fg.Rows.Fixed OrElse e.Col < fg.Cols.Fixed Then Return

        Select Case fg.Cols(e.Col).Name
            Case ColName_Vacchk_Result
                ' Only the vaccine check result column is styled, chosen by ItemKndcd compared
                ' with the MasterVacType values. Any other value keeps the default style.
                Select Case CInt(fg(e.Row, fg.Cols.IndexOf(ColName_ItemKndcd)))
                    Case MasterVacType.Cvv
                        e.Style = cs_vacchk_mark_1
                    Case MasterVacType.Hepatitis
                        e.Style = cs_vacchk_mark_2
                    Case MasterVacType.Diblak
                        e.Style = cs_vacchk_mark_3
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' ワクチンチェック項目のグリッドのラベル上でダブルクリックした場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_vacchk_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg_vacchk.DoubleClick

        ' Double-clicking a header row does nothing. Otherwise the selected row is edited through
        ' the button handler.
        If c1fg_vacchk.MouseRow < c1fg_vacchk.Rows.Fixed Then Return
        btn_vacchk_edit_item_Click(btn_vacchk_edit_item, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' ワクチンチェック項目詳細表示ボタンをクリックした場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_vacchk_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_vacchk_edit_item.Click

        ' Row -1, left by DispVacchkInfo, is also rejected by this check.
        If c1fg_vacchk.Row < c1fg_vacchk.Rows.Fixed OrElse c1fg_vacchk.Row > c1fg_vacchk.Rows.Count - 1 Then
            MessageBox.Show("行が選択されていません", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The VacchkId column is found by name, not by position.
        Dim VacchkId As Integer = CInt(c1fg_vacchk.Item(c1fg_vacchk.Row, c1fg_vacchk.Cols.IndexOf(ColName_VacchkId)))

        'データの取得
        Dim DtExmKenRow As DataRow = VacchkOriginal.Select(ColName_VacchkId + " = " + VacchkId.ToString)(0)

        ' There is no Try in this handler, so a VacchkId with no matching row makes Select(...)(0)
        ' throw out of the click handler.
        Using dlg As New DialogPvntVacChkEdit(DtExmKenRow)
        ' On OK, the list is rebuilt from cbbx_pet_kind.Text and the selection is restored by row
        ' index.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '行の再選択
            Dim selRow As Integer = Me.c1fg_vacchk.Row

            'ワクチンチェック項目一覧を表示します。
            DispVacchkInfo(Me.cbbx_pet_kind.Text)

            '行の再選択
            Me.c1fg_vacchk.Row = selRow

            'データの変更があった事を設定
            HasChanges = True

        End If
        End Using

    End Sub

    ''' <summary>
    ''' 入力された内容より初期抗体検診マトリックスリストを作成する。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetVacchkAbtstring() As String

        'AbtマトリックスリストStringBuilder
        Dim _Result As New System.Text.StringBuilder

        Try
            '入力されたアニコールの数分Loop
            For Each DtVacRow As DataRow In VacchkOriginal.Rows

                '値の連結
                _Result.Append(Material.Bom.Ins & TableName.PvntVactype & PvntVactype.Ins)
                ' One record is written for every VacchkOriginal row, regardless of the pet kind
                ' filter used for display.
                _Result.Append(PvntVactype.MasterName & CStr(DtVacRow.Item(ColName_Master_Name)) & "")
                _Result.Append(PvntVactype.Num & CInt(DtVacRow.Item(ColName_Num)))
                _Result.Append(PvntVactype.MeterAge & CStr(DtVacRow.Item(ColName_Meter_Age)) & "")
                _Result.Append(PvntVactype.VacchkId & CInt(DtVacRow.Item(ColName_VacchkId)))
                ' DataZero closes each record, the same as in the other Get*string functions.
                _Result.Append(ExaminfoData.DataZero)
            Next

        Catch ex As Exception
            ' Conversion failures are rethrown with only the message.
            Throw New Exception(ex.Message)
        End Try

        ' With no rows in VacchkOriginal, the result is an empty string.
        Return _Result.ToString()

    End Function

#End Region

End Class
