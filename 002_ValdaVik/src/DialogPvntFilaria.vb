''' <summary>
''' Lets the user review and change the rows of the MST_PVNT_FILARIA table one animal kind at a
''' time, then saves every change at once. Load fills kind_dt and fila_dt from the database. fila_dt
''' is the working copy: the add, edit, delete, drag and checkbox handlers change it, and
''' FilaListSet rebuilds the whole grid from it after each change. The order column
''' (GRID_FIL_CRITI_ID) is both shown in the grid and used as the key for finding a grid row's table
''' row. fila_edited records any change so Cancel can warn, and OK hands fila_dt to update_data,
''' which runs delete, update and insert statements in one transaction.
''' </summary>
Public Class DialogPvntFilaria

#Region "Declare"

  Private Shared ReadOnly GRID_STYLE_EVEN As String = StringD.C1FG_FILA_EVEN
  Private Shared ReadOnly GRID_STYLE_ODD As String = StringD.C1FG_FILA_ODD
  Private kind_dt As New DataTable     'フィラリア用紐付き種別マスタデータテーブル
  ''' <summary>
  ''' Rows are found with Select on the order value, so that value has to stay unique across the
  ''' whole table; the delete and drag handlers renumber it to keep it so.
  ''' </summary>
  Private fila_dt As New DataTable     'フィラリアマスタデータテーブル
  ''' <summary>
  ''' Only handlers that change fila_dt set this, and it is never reset, so once it is true Cancel
  ''' always asks before closing.
  ''' </summary>
  Private fila_edited As Boolean = False   '1～12回項目を編集したかどうか

#End Region


#Region "Form Event"

  ''' <summary
  ''' フォームのLoad
  ''' </summary>
  Private Sub DialogPvntFilaria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    '種別マスタの読込み
    Dim dpt_v_cmd As New SqlClient.SqlDataAdapter(StringD.SS_SELECT_ALL & MST_PET_KIND, ConnectionString)
    Try
      dpt_v_cmd.Fill(kind_dt)
    Catch ex As Exception
      ' Setting DialogResult inside Load closes the modal dialog straight away, so a failed read
      ' never reaches the grid setup below.
      MessageBox.Show(ex.Message)
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Exit Sub
    Finally
      If dpt_v_cmd IsNot Nothing Then
        dpt_v_cmd.Dispose()
      End If
    End Try

    'フィラリアマスタの読込み
    Dim fila_v_cmd As New SqlClient.SqlDataAdapter(StringD.SS_SELECT_ALL & MST_PVNT_FILARIA, ConnectionString)
    Try
      fila_v_cmd.Fill(fila_dt)
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Exit Sub
    Finally
      If fila_v_cmd IsNot Nothing Then
        fila_v_cmd.Dispose()
      End If
    End Try

    'グリッドの初期処理
    SetC1FlexGridBase(c1fg_fila)
    SetC1RowGlyph(c1fg_fila)
    ' These two style names are the ones OwnerDrawCell picks between, so the rows alternate
    ' between colorG1 and white.
    c1fg_fila.Styles.Add(GRID_STYLE_ODD).BackColor = colorG1
    c1fg_fila.Styles.Add(GRID_STYLE_EVEN).BackColor = Color.White

    'グリッド1行目以降に表示する行の設定
    FilaListCreate()

    '種別コンボボックスの設定
    cbbx_kind.SelectedIndex = 0

  End Sub

  ''' <summary>
  ''' 種別コンボボックスの設定
  ''' </summary>
  Private Sub FilaListCreate()
    cbbx_kind.SelectedIndex = -1
    cbbx_kind.Items.Clear()

    '絞り込み用にコンボボックスに種別を追加
    Dim piaArr() As DataRow = kind_dt.Select(StringD.PET_ANIMAL_KIND_INACTIVE, StringD.DISP_ORDER + " asc")
    For Each kind As DataRow In piaArr
      Dim str_kkBuf As String = kind.Item(StringD.KIND_NAME_PET_ANIMAL)
      If str_kkBuf = StringD.FOX_CAT OrElse str_kkBuf = StringD.DOG_FOX OrElse str_kkBuf = StringD.DOG_CAT_FOX Then
        cbbx_kind.Items.Add(str_kkBuf)
      End If
    Next

  End Sub

  ''' <summary
  ''' 種別コンボが選択された場合
  ''' </summary>
  Private Sub cbbx_kind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbx_kind.SelectedIndexChanged
    ' Load sets index 0, which raises this event; that is how the grid is first filled. Rows of
    ' other kinds stay in the grid but hidden, so the loop picks the first visible row instead of
    ' the first row.
    FilaListSet()
    For rwIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      If c1fg_fila.Rows(rwIdx).Visible Then
        c1fg_fila.Row = rwIdx
        Exit For
      End If
    Next
    c1fg_fila.Focus()
  End Sub

  ''' <summary
  ''' OKボタン押下時
  ''' </summary>
  Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
    EraseNotice()
    ' The default button is No. If update_data fails, DialogResult stays unset and the dialog
    ' stays open, so the user can try again.
    If MessageBox.Show(StringD.MSVALID_UPDATE, StringD.STR_GuideIcon, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      If update_data() = True Then
        Me.DialogResult = Windows.Forms.DialogResult.OK
      End If
    End If
  End Sub

  ''' <summary>
  ''' キャンセルボタン押下時
  ''' </summary>
  Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
    EraseNotice()
    ' OrElse skips the question when nothing was edited, so an unchanged dialog closes without a
    ' prompt.
    If fila_edited = False OrElse MessageBox.Show(StringD.MSVALID_CLOSE_NO_SAVE, StringD.STR_GuideIconClose, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End If
  End Sub

  ''' <summary>
  ''' 1～12回追加ボタン押下時
  ''' </summary>
  Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
    EraseNotice()
    Dim resultDiag As DialogResult
    ' The dialog receives the shared fila_dt and passes Nothing as the row. The grid only picks up
    ' the result when FilaListSet rebuilds it from fila_dt.
    Using addDiag As New DialogPvntFilariaAddEdit(fila_dt, cbbx_kind.Text, Nothing)
      resultDiag = addDiag.ShowDialog(Me)
    End Using
    If resultDiag = Windows.Forms.DialogResult.OK Then
      FilaListSet()
      c1fg_fila.Row = c1fg_fila.Rows.Count - 1
      fila_edited = True
    End If
  End Sub

  ''' <summary>
  ''' 1～12回編集ボタン押下時
  ''' </summary>
  Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
    EraseNotice()
    ' Row is below Fixed when nothing is selected; FilaListSet leaves it at -1.
    If c1fg_fila.Row < c1fg_fila.Rows.Fixed Then
      MessageBox.Show(StringD.MSERR_SELECT_INF, StringD.STR_GuideIconEdit, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    Dim critiD As Integer = CInt(c1fg_fila.Item(c1fg_fila.Row, GRID_FIL_CRITI_ID))
    ' Select(...)(0) requires a table row with the order value shown in the grid; if the two drift
    ' apart this throws.
    Dim filaRow As DataRow = fila_dt.Select(StringD.FILA_ORDER_FILTER & critiD)(0)
    Dim resultDiag As DialogResult
    Using editDiag As New DialogPvntFilariaAddEdit(fila_dt, cbbx_kind.Text, filaRow)
      resultDiag = editDiag.ShowDialog(Me)
    End Using
    If resultDiag = Windows.Forms.DialogResult.OK Then
      FilaListSet()
      ' The order value is read from filaRow after the dialog closes, so if the dialog changed it,
      ' FindRow searches for the new value.
      c1fg_fila.Row = c1fg_fila.FindRow(filaRow.Item(GRID_FIL_CRITI_ID), c1fg_fila.Rows.Fixed, c1fg_fila.Cols.Item(GRID_FIL_CRITI_ID).Index, True)
      fila_edited = True
    End If
  End Sub

  ''' <summary
  ''' グリッドラベル削除押下時
  ''' </summary>
  Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
    EraseNotice()
    If c1fg_fila.Row < c1fg_fila.Rows.Fixed Then
      MessageBox.Show(StringD.MSERR_SELECT_INF, StringD.STR_GuideIconDelete, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    Dim critiN As String = CStr(c1fg_fila.Item(c1fg_fila.Row, GRD_FIL_CRITICALN))
    If MessageBox.Show("フィラリア設定（" + critiN + "）を削除します。" + vbCrLf _
          + "この操作は元に戻せません。" + vbCrLf _
          + "よろしいですか？", _
             StringD.STR_GuideIconDeleteConfirm, _
             MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
      Exit Sub
    End If
    Dim rowVisBuf As Integer = 0
    For rwIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      If c1fg_fila.Rows(rwIdx).Visible Then
        rowVisBuf += 1
      End If
    Next
    ' Only rows of the selected kind are visible, so a count of 1 means this is the kind's last
    ' setting, and deleting it here is refused.
    If rowVisBuf = 1 Then
      MessageBox.Show("すべて削除を行う場合は、種別毎に設定を「削除」して下さい。", StringD.STR_GuideIconDelete, MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    Dim pilaRow As DataRow = fila_dt.Select(StringD.FILA_ORDER_FILTER & CInt(c1fg_fila.Item(c1fg_fila.Row, GRID_FIL_CRITI_ID)))(0)
    fila_dt.Rows.Remove(pilaRow)
    ' After the removal, the remaining rows are renumbered 1..n in the order
    ' StringD.FILA_ORDER_SORT gives. For example, if that sort follows the order column, 1, 3, 4
    ' left after deleting 2 become 1, 2, 3. This closes the gap and keeps the values unique.
    Dim rowArr() As DataRow = fila_dt.Select(Nothing, StringD.FILA_ORDER_SORT)
    For rwIdx As Integer = 0 To rowArr.Count - 1
      rowArr(rwIdx).Item(GRID_FIL_CRITI_ID) = rwIdx + 1
    Next
    Dim oldSelRow As Integer = c1fg_fila.Row
    FilaListSet()
    ' The selected row no longer exists after the rebuild, so the old index is used to pick a row
    ' close to it.
    SelectNearRow(oldSelRow, c1fg_fila)
    fila_edited = True

  End Sub

  ''' <summary>
  ''' グリッド上でのマウスダブルクリック時
  ''' </summary>
  Private Sub c1fg_fila_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_fila.DoubleClick
    '編集ボタン押下と同じ動作
    btn_edit_item_Click(btn_edit_item, Nothing)
  End Sub

  ''' <summary>
  ''' 行を移動直前に行う処理
  ''' </summary>
  Private Sub c1fg_fila_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_fila.BeforeDragRow
    '移動する行をマイナス値にしておく。マイナスにしておかないと移動後の処理で値の不整合が発生する
    For rowIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      ' Each grid value and table value becomes negative (3 becomes -3). AfterDragRow can then
      ' write new positive values without matching a row that already holds that value.
      c1fg_fila.Item(rowIdx, GRID_FIL_CRITI_ID) = CInt(c1fg_fila.Item(rowIdx, GRID_FIL_CRITI_ID)) * -1
    Next

    For Each fila_row As DataRow In fila_dt.Rows
      fila_row.Item(GRID_FIL_CRITI_ID) = CInt(fila_row.Item(GRID_FIL_CRITI_ID)) * -1
    Next

  End Sub

  ''' <summary
  ''' 行を移動直後に行う処理（実際はグリッドの行番号の割り直しを行っている）
  ''' </summary>
  Private Sub c1fg_fila_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_fila.AfterDragRow
    For rowIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      Dim critiD As Integer = CInt(c1fg_fila.Item(rowIdx, GRID_FIL_CRITI_ID))
      ' Rows are numbered by grid position from 1. Example: order values 1, 2, 3 with row 3
      ' dragged to the top give -3, -1, -2 here; the table rows holding -3, -1 and -2 become 1, 2
      ' and 3.
      c1fg_fila.Item(rowIdx, GRID_FIL_CRITI_ID) = 1 + rowIdx - c1fg_fila.Rows.Fixed
      ' critiD is still the negated value, so it matches exactly one table row that has not yet
      ' been renumbered.
      Dim filaArr() As DataRow = fila_dt.Select(StringD.FILA_ORDER_FILTER & critiD)
      filaArr(0).Item(GRID_FIL_CRITI_ID) = 1 + rowIdx - c1fg_fila.Rows.Fixed
    Next
    Dim seqNum As Integer = 1
    ' The 1/-1 pattern restarts over the visible rows in their new order so the colours still
    ' alternate; hidden rows keep the values they had.
    For rwIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      If c1fg_fila.Rows(rwIdx).Visible Then
        c1fg_fila.Item(rwIdx, GRID_FIL_SEQUENCE_NUM) = seqNum
        seqNum *= -1
      End If
    Next
    fila_edited = True

  End Sub

  ''' <summary
  ''' セル表示前のイベントハンドラー
  ''' </summary>
  Private Sub c1fg_fila_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_fila.OwnerDrawCell

    Dim fla_grid As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

    If e.Row >= fla_grid.Rows.Fixed And e.Col >= fla_grid.Cols.Fixed Then
      ' The current row is skipped so it keeps the grid's selection style. Other rows take a style
      ' from their sequence value: visible rows 1, -1, 1 are drawn odd, even, odd.
      If e.Row <> fla_grid.Row Then
        If fla_grid.Visible Then
          If CInt(fla_grid.Item(e.Row, GRID_FIL_SEQUENCE_NUM)) = 1 Then
            e.Style = fla_grid.Styles(GRID_STYLE_ODD)
          Else
            e.Style = fla_grid.Styles(GRID_STYLE_EVEN)
          End If
        End If
      End If
    End If
  End Sub

  ''' <summary
  ''' セル値変更後のイベントハンドラー
  ''' </summary>
  Private Sub c1fg_fila_CellChecked(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_fila.CellChecked
    Dim critiD As Integer = CInt(c1fg_fila.Item(e.Row, GRID_FIL_CRITI_ID))
    ' The checkbox state is written back to the matching table row as 1 or 0 in NO_VISIT_F, so the
    ' save includes it.
    fila_dt.Select(StringD.FILA_ORDER_FILTER & critiD)(0).Item(StringD.NO_VISIT_F) = If(CBool(c1fg_fila.Item(e.Row, GRID_COLUMN_NOTHING_CHECKBOX)), 1, 0)
    fila_edited = True
  End Sub

#End Region

#Region "Function"


  ''' <summary
  ''' グリッドに表示する行の設定
  ''' </summary>
  Private Sub FilaListSet()

    c1fg_fila.BeginUpdate()

    ' Clearing the selection first keeps the cursor off rows that are about to go. RemoveItem with
    ' no index drops the last row, and the loop runs once for each non-fixed row.
    c1fg_fila.Row = -1
    For rowIdx As Integer = c1fg_fila.Rows.Count - 1 To c1fg_fila.Rows.Fixed Step -1
      c1fg_fila.RemoveItem()
    Next

    ' Rows are added sorted by order value, so the grid order matches the stored order. The same
    ' value goes into the sequence slot of new_row, and the loop below overwrites it.
    For Each fila_row As DataRow In fila_dt.Select(Nothing, GRID_FIL_CRITI_ID)
      Dim crit_id As Integer = fila_row.Item(StringD.CRITICAL_PREVENTION_ID)
      Dim crit_na As String = fila_row.Item(StringD.CRITICAL_PREVENTION_NAME)
      Dim no_vis_f As Boolean = fila_row.Item(StringD.NO_VISIT_F)
      Dim kinds_na As String = fila_row.Item(StringD.FILARIA_KINDS)
      Dim vis_care As String = If(CBool(fila_row.Item(StringD.FILARIA_VISIT_CARE)), StringD.CAUTION_VISIT_CARE, "")
      Dim vis_val As String = vis_cond_disp(fila_row)
      Dim seq_num As Integer = fila_row.Item(GRID_FIL_CRITI_ID)
      Dim vis_mont As String = If(IsNumeric(fila_row.Item(StringD.VISIT_MONTHS)), CStr(fila_row.Item(StringD.VISIT_MONTHS)), "")
      ' The element order must match the grid's column order; the empty strings fill columns that
      ' this code does not set.
      Dim new_row() As Object = {"", crit_id, crit_na, no_vis_f, kinds_na, vis_care, vis_val, seq_num, "", vis_mont}
      c1fg_fila.AddItem(new_row)
    Next
    For rwIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      ' A row stays visible only when its kind text equals the combo text exactly; all other rows
      ' are hidden, not removed.
      c1fg_fila.Rows(rwIdx).Visible = (CStr(c1fg_fila.Item(rwIdx, StringD.ANIMAL_KIND_TEXT)) = cbbx_kind.Text)
    Next

    Dim visIdx As Integer = 1
    ' Visible rows get 1, -1, 1, … in turn and hidden rows get -1. OwnerDrawCell treats only 1 as
    ' the odd style.
    For rwIdx As Integer = c1fg_fila.Rows.Fixed To c1fg_fila.Rows.Count - 1
      If c1fg_fila.Rows(rwIdx).Visible Then
        c1fg_fila.Item(rwIdx, GRID_FIL_SEQUENCE_NUM) = visIdx
        visIdx *= -1
      Else
        c1fg_fila.Item(rwIdx, GRID_FIL_SEQUENCE_NUM) = -1
      End If
    Next

    c1fg_fila.EndUpdate()

  End Sub

  ''' <summary>
  ''' 受診コンディション表示用
  ''' </summary>
  ''' <param name="fila_row"> 受診コンディションが含まれる行の情報</param> 
  ''' <returns>受診コンディション表示文字列</returns>
  Private Function vis_cond_disp(ByVal fila_row As DataRow) As String

    Dim dispStr As String = ""
    ' An unknown visit type returns an empty string. For FollowUp, month 12 has its own text; any
    ' other month puts the number in front, so 3 gives 3 & STR_VisitTypeF.
    Select Case CInt(fila_row.Item(GRD_FIL_VIS_TYPE))
      Case VisitType.Copy
        dispStr = StringD.STR_VisitTypeC
      Case VisitType.Agreement1
        dispStr = StringD.STR_VisitTypeA1
      Case VisitType.Agreement2
        dispStr = StringD.STR_VisitTypeA2
      Case VisitType.FollowUp
        Dim fMonth As Integer = CInt(fila_row.Item(GRD_FIL_VIS_MONT))
        dispStr = If(fMonth = 12, StringD.STR_VisitTypeF12, fMonth & StringD.STR_VisitTypeF)
    End Select

    Return dispStr

  End Function

  ''' <summary>
  ''' データの更新処理
  ''' </summary>
  Private Function update_data() As Boolean
    Dim result As Boolean = False
    Dim delQueArr As New List(Of Integer)
    Dim insQueArr As New List(Of Integer)
    Try
      ' Any read error here returns False before a connection opens, so nothing has been written.
      select_del_ins(delQueArr, insQueArr)
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      Return False
    End Try

    Dim conn As New SqlClient.SqlConnection(ConnectionString)

    Try
      Dim sqlCmd As SqlClient.SqlCommand = Nothing

      sqlCmd = conn.CreateCommand()
      conn.Open()
      sqlCmd.Transaction = conn.BeginTransaction()
      ' The delete, update and insert run on one command inside one transaction, so any failure
      ' rolls back all three. An empty CommandText means there is nothing to do and the statement
      ' is skipped.
      Try
        'Deleteの実行
        AddFilaParameters(sqlCmd, insQueArr, delQueArr)
        ' del_sql_str receives the ids that are in the database but no longer in fila_dt, and
        ' upd_sql_str receives those found in both.
        sqlCmd.CommandText = del_sql_str(insQueArr)
        If sqlCmd.CommandText <> "" Then sqlCmd.ExecuteNonQuery()

        'Updateの実行
        sqlCmd.CommandText = upd_sql_str(delQueArr)
        If sqlCmd.CommandText <> "" Then sqlCmd.ExecuteNonQuery()

        'Insertの実行
        sqlCmd.CommandText = fnstrv(fila_dt.Select(StringD.EXECUTION_CONTENT & StringD.EXECUTION_INS))
        If sqlCmd.CommandText <> "" Then sqlCmd.ExecuteNonQuery()

        sqlCmd.Transaction.Commit()
        result = True

      Catch e As Exception
        sqlCmd.Transaction.Rollback()
        MessageBox.Show(e.Message)
        result = False
      End Try
      conn.Close()
    Catch ex As Exception
      ' This outer catch handles failures in Open or BeginTransaction, before any transaction
      ' exists to roll back. Finally disposes the connection in every case.
      MessageBox.Show(ex.Message)
      result = False
    Finally
      If conn IsNot Nothing Then
        conn.Dispose()
      End If
    End Try

    Return result
  End Function

  ''' <summary>
  ''' 追加作業を行うか、削除してから追加作業を行うか
  ''' </summary>
  ''' <param name="delQue"> 削除・追加作業を行うフィラリアの情報</param>
  ''' <param name="insQue"> 追加作業を行うフィラリアの情報（削除作業は行わない）</param>
  Private Sub select_del_ins(ByRef delQue As List(Of Integer), ByRef insQue As List(Of Integer))
    Dim db_dt As New DataTable
    Dim fila_cmd As New SqlClient.SqlDataAdapter(StringD.SS_SELECT_ALL & MST_PVNT_FILARIA, ConnectionString)
    Try
      ' With no Catch here, a read failure propagates to update_data, which shows the message and
      ' returns False.
      fila_cmd.Fill(db_dt)
    Finally
      If fila_cmd IsNot Nothing Then
        fila_cmd.Dispose()
      End If
    End Try

    ' Each database id goes into exactly one list: ids still present in fila_dt go to delQue, and
    ' missing ids go to insQue. The lists are filled in place; the caller passes in empty ones.
    For Each dbRow As DataRow In db_dt.Rows
      Dim crid As Integer = dbRow.Item(StringD.CRITICAL_PREVENTION_ID)
      If fila_dt.Select(StringD.CRITICAL_PREVENTION_ID_FILTER & crid).Length <> 0 Then
        delQue.Add(crid)
      Else
        insQue.Add(crid)
      End If
    Next
  End Sub

  ''' <summary>
  ''' 引数のDataRow変数に格納されたフィラリア情報をINSERT文として変換する
  ''' </summary>
  ''' <param name="fr_arr"> フィラリア情報が入った行</param>
  ''' <returns>INSERT文として変換された文字列</returns>
  Private Function fnstrv(ByVal fr_arr() As DataRow) As String

    Dim str As New Text.StringBuilder

    ' Each row adds one complete INSERT, so several rows make a single batch run by one
    ' ExecuteNonQuery.
    For Each fr As DataRow In fr_arr

      Dim knds As String = CStr(fr.Item(StringD.CRITICAL_PREVENTION_NAME))
      Dim fcar As String = CStr(fr.Item(StringD.FILARIA_KINDS))
      Dim canf As Boolean = fr.Item(StringD.NO_VISIT_F)
      Dim c4vf As Boolean = fr.Item(StringD.FILARIA_VISIT_CARE)
      Dim cr66 As Integer = fr.Item(GRD_FIL_VIS_TYPE)
      Dim cr12 As Integer = fr.Item(GRD_FIL_VIS_MONT)
      Dim dodr As Integer = fr.Item(GRID_FIL_CRITI_ID)
      Dim visn As String = If(IsDBNull(fr.Item(StringD.VISIT_MONTHS)), Nothing, CStr(fr.Item(StringD.VISIT_MONTHS)))

      str.Append(StringH.INSERT & MST_PVNT_FILARIA)
      str.Append(StringD.INS_STR1)
      str.Append(StringD.INS_STR2)
      str.Append(StringD.INS_STR3)
      str.Append(StringD.INS_STR4)
      str.Append(StringD.INS_STR5)
      str.Append(StringD.INS_STR6)
      str.Append(StringD.INS_STR7)
      str.Append(StringD.INS_STR8)
      str.Append(StringD.INS_STR9)

      ' Single quotes in text values are doubled, so a name containing ' is stored as written
      ' instead of ending the SQL literal.
      str.Append(StringD.SQL_QUOTE & Replace(knds, "'", "''") & StringD.SQL_QUOTE)
      str.Append(StringD.SQL_COMMA_QUOTE & Replace(fcar, "'", "''") & StringD.SQL_QUOTE)
      str.Append(StringD.SQL_COMMA & If(canf, 1, 0))
      str.Append(StringD.SQL_COMMA & If(c4vf, 1, 0))
      str.Append(StringD.SQL_COMMA & cr66)
      str.Append(StringD.SQL_COMMA & cr12)
      str.Append(StringD.SQL_COMMA & dodr)
      ' A DBNull month becomes VISIT_MONTHS_NONE. A numeric one is written with the invariant
      ' culture, so a culture that uses a comma for the decimal separator cannot split the value
      ' into two columns. Any other text is quoted.
      If visn Is Nothing Then
        str.Append(StringD.SQL_COMMA & StringD.VISIT_MONTHS_NONE)
      ElseIf IsNumeric(visn) Then
        str.Append(StringD.SQL_COMMA & CDec(visn).ToString(Globalization.CultureInfo.InvariantCulture))
      Else
        str.Append(StringD.SQL_COMMA_QUOTE & Replace(visn, "'", "''") & StringD.SQL_QUOTE)
      End If
      str.Append(StringD.INS_STREND)

    Next

    Return str.ToString

  End Function

#End Region

End Class
