' A settings dialog that loads the flag for using credit cards and the credit card master list,
' and lets the user toggle, reorder, add, edit and delete cards. All edits go to the in-memory
' table _dataTableCreditCard. DrawCreditCardGrid rebuilds the grid from that table after each
' change, so the grid only displays the table. Nothing is written until OK is confirmed.
' UpdateSpecCreditCard then clears the card table, reinserts every in-memory row in seq order and
' updates the setting flag, all in one transaction. _is_change records unsaved edits so that
' Cancel can ask before discarding them.
Imports System.Text
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class DialogSpecEtcCreditCard

    ''' <summary>
    ''' Working copy of the card master. Grid handlers look up rows in it by credit_card_id, and the
    ''' same instance is handed to the add/edit dialog.
    ''' </summary>
    Private _dataTableCreditCard As New DataTable

    ''' <summary>
    ''' 変更フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _is_change As Boolean = False

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogSpecEtcCreditCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the first row of the settings table is read, so that table must hold at least one
        ' row or Rows(0) throws.
        Dim daSetting = New SqlDataAdapter(ConstSql.SELECT_TABLE & ConstTable.MST_SPEC_ACCNT_SETTING, ConstTable.CONNECTION_STRING)
        Dim _dtSetting = New DataTable
        Try
            'データセット
            daSetting.Fill(_dtSetting)
            'クレジットカードを使用するかのフラグをセット
            cbx_is_use_creditcard.Checked = _dtSetting.Rows(0).Item(ConstColumn.SPEC_ODR_USE_CREDITCARD_INFO)
        Finally
            If daSetting IsNot Nothing Then
                daSetting.Dispose()
            End If
        End Try

        ' Rows arrive ordered by seq and keep every database column, including credit_card_id,
        ' which all later lookups depend on.
        Dim daCreditCard = New SqlDataAdapter(ConstSql.SELECT_TABLE & ConstTable.MST_CREDITCARD & ConstSql.ORDER_BY & ConstColumn.SPEC_ODR_SEQ, ConstTable.CONNECTION_STRING)
        Try
            'データセット
            daCreditCard.Fill(_dataTableCreditCard)
        Finally
            If daCreditCard IsNot Nothing Then
                daCreditCard.Dispose()
            End If
        End Try

        'グリッドレイアウトセット
        CommonModule.SetC1FlexGridBase(c1fg_creditcard)
        CommonModule.SetC1RowGlyph(c1fg_creditcard)

        'グリッド描画
        DrawCreditCardGrid()
        'カーソル設定
        If c1fg_creditcard.Rows.Count > c1fg_creditcard.Rows.Fixed Then
            ' Puts the cursor on the first data row when any exist, so Edit and Delete have a
            ' target straight away.
            c1fg_creditcard.Row = c1fg_creditcard.Rows.Fixed
        End If
    End Sub

    Private Sub DialogSpecEtcCreditCard_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The owner stays hidden while this dialog is open; FormClosing makes it visible again.
        Me.Owner.Visible = False
        ' Setting Checked in Load raises CheckedChanged, which sets the flag, so it is reset here
        ' once the form is shown.
        _is_change = False
    End Sub

    Private Sub DialogSpecEtcCreditCard_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Owner.Visible = True
    End Sub

    ''' <summary>
    ''' チェックボックス判定でフラグ変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbx_is_use_creditcard_CheckedChanged(sender As Object, e As EventArgs) Handles cbx_is_use_creditcard.CheckedChanged
        ' Any toggle counts as a change, even one that restores the original value.
        _is_change = True
    End Sub

    ''' <summary>
    ''' OKボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        'お知らせを消す
        CommonModule.EraseNotice()

        ' Button2 makes No the default, so pressing Enter does not save.
        Dim dr_result As DialogResult = MessageBox.Show(PublicConstant.Message.INF_C_00013, _
                                                        ConstStr.MSG_TITLE_DEFAULT, _
                                                        MessageBoxButtons.YesNo, _
                                                        MessageBoxIcon.Information, _
                                                        MessageBoxDefaultButton.Button2)

        If dr_result = Windows.Forms.DialogResult.Yes Then
            ' If saving fails, DialogResult is left unset and the dialog stays open; the error has
            ' already been shown by UpdateSpecCreditCard.
            If UpdateSpecCreditCard() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        'お知らせを消す
        CommonModule.EraseNotice()

        ' Cancel asks for confirmation only when something was edited; answering No keeps the
        ' dialog open with its edits.
        If _is_change Then
            If MessageBox.Show(PublicConstant.Message.WNG_C_00001, _
                                 PublicConstant.Message.INF_C_00014, _
                                 MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Information, _
                                 MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' グリッド描画処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DrawCreditCardGrid()

        Try
            c1fg_creditcard.BeginUpdate()

            ' Clears the cursor before the rows are removed; callers restore a row index after
            ' redrawing.
            c1fg_creditcard.Row = -1

            ' Each pass removes one data row, from Count-1 down to Fixed, so only the fixed header
            ' rows remain.
            For i As Integer = c1fg_creditcard.Rows.Count - 1 To c1fg_creditcard.Rows.Fixed Step -1
                c1fg_creditcard.RemoveItem()
            Next


            ' With no cards there is nothing to edit or delete, so both buttons are disabled.
            If 0 = _dataTableCreditCard.Rows.Count Then
                '編集、削除ボタンisEnabled=False
                btn_edit_item.Enabled = False
                btn_delete_item.Enabled = False
            Else
                '編集、削除ボタンisEnabled=True
                btn_edit_item.Enabled = True
                btn_delete_item.Enabled = True

                ' Sorting by seq here makes the grid order follow seq, whatever the physical order
                ' of rows in the DataTable.
                For Each drd_result As DataRow In _dataTableCreditCard.Select(Nothing, ConstColumn.SPEC_ODR_SEQ)

                    Dim credit_card_id As Integer = CInt(drd_result.Item("credit_card_id"))
                    Dim item_name As String = CStr(drd_result.Item(ConstColumn.SPEC_ITM_NAME))
                    Dim is_visible As Boolean = CBool(drd_result.Item(ConstColumn.SPEC_ODR_USE))
                    Dim seq As Integer = CInt(drd_result.Item(ConstColumn.SPEC_ODR_SEQ))

                    'グリッドへデータセット
                    Dim rowItem() As Object = {"", credit_card_id, item_name, is_visible, seq}
                    ' Cell order is a blank first cell, id, name, use flag and seq; other handlers
                    ' read these cells by column name.
                    c1fg_creditcard.AddItem(rowItem)

                Next
            End If
        Catch ex As Exception
        Finally
            ' Inside Finally, so redraw is resumed even when filling the grid throws.
            c1fg_creditcard.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' 編集ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_creditcard_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_creditcard.DoubleClick
        ' Double-click goes through the edit handler, including its check that a data row is
        ' selected.
        btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub

    ''' <summary>
    ''' チェックボックスON/OFF処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_creditcard_CellChecked(sender As Object, e As RowColEventArgs) Handles c1fg_creditcard.CellChecked

        ' The checkbox state is read from the column named SPEC_ITM_CODE1 and stored in the table
        ' as 1 or 0 on the row with the same id.
        Dim is_visible As Boolean = CBool(c1fg_creditcard(e.Row, ConstColumn.SPEC_ITM_CODE1))
        Dim credit_card_id As Integer = CInt(c1fg_creditcard(e.Row, "credit_card_id"))
        _dataTableCreditCard.Select("credit_card_id" & ConstSql.EQUAL & credit_card_id)(0).Item(ConstColumn.SPEC_ODR_USE) = If(is_visible, 1, 0)
        _is_change = True
    End Sub

    ''' <summary>
    ''' グリッドのドラック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_creditcard_AfterDragRow(sender As Object, e As DragRowColEventArgs) Handles c1fg_creditcard.AfterDragRow
        ' After a drag, the grid order is the new order. Data rows are numbered top to bottom from
        ' 1. For example, cards A, B, C dragged into the order C, A, B get seq C=1, A=2, B=3.
        Dim new_seq As Integer = 1

        For i As Integer = c1fg_creditcard.Rows.Fixed To c1fg_creditcard.Rows.Count - 1
            Dim credit_card_id As Integer = CInt(c1fg_creditcard(i, "credit_card_id"))
            _dataTableCreditCard.Select("credit_card_id" & ConstSql.EQUAL & credit_card_id)(0).Item(ConstColumn.SPEC_ODR_SEQ) = new_seq
            new_seq += 1
        Next

        ' The grid is rebuilt so its seq cells show the new numbers, and the cursor returns to the
        ' same index.
        Dim row_index As Integer = c1fg_creditcard.Row
        'グリッド描画
        DrawCreditCardGrid()
        c1fg_creditcard.Row = row_index
        _is_change = True

    End Sub

    ''' <summary>
    ''' 追加ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_add_item_Click(sender As Object, e As EventArgs) Handles btn_add_item.Click
        'お知らせを消す
        CommonModule.EraseNotice()

        ' Nothing as the second argument opens the dialog for a new card; after OK the grid is
        ' redrawn from the shared table.
        If New DialogSpecEtcCreditCardAddEdit(_dataTableCreditCard, Nothing).ShowDialog(Me) = DialogResult.OK Then
            'グリッド描画
            DrawCreditCardGrid()
            'カーソル設定
            c1fg_creditcard.Row = c1fg_creditcard.Rows.Count - 1
            'お知らせ
            CommonModule.ShowNotice(PublicConstant.Message.INF_C_00021, Me)
            _is_change = True
        End If

    End Sub

    ''' <summary>
    ''' 編集ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_edit_item_Click(sender As Object, e As EventArgs) Handles btn_edit_item.Click
        'お知らせを消す
        CommonModule.EraseNotice()

        'ヘッダー行選択チェック
        If c1fg_creditcard.Row < c1fg_creditcard.Rows.Fixed Then
            ' Reached when the cursor is on a header row, or on no row after a redraw.
            MessageBox.Show(PublicConstant.Message.WNG_C_00008, _
                            PublicConstant.Message.ERR_C_00032, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Finds the table row behind the selected grid row by its id, so the dialog edits that
        ' DataRow directly.
        Dim dr_result As DataRow = _dataTableCreditCard. _
                               Select("credit_card_id" & ConstSql.EQUAL & CInt(c1fg_creditcard(c1fg_creditcard.Row, "credit_card_id")))(0)

        If New DialogSpecEtcCreditCardAddEdit(_dataTableCreditCard, dr_result).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Because the redraw sorts by seq, restoring the same index normally lands back on the
            ' edited card.
            Dim row_index As Integer = c1fg_creditcard.Row
            'グリッド再描画
            DrawCreditCardGrid()
            'カーソル設定
            c1fg_creditcard.Row = row_index
            CommonModule.ShowNotice(PublicConstant.Message.INF_C_00022, Me)
            _is_change = True
        End If

    End Sub

    ''' <summary>
    ''' 削除ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_delete_item_Click(sender As Object, e As EventArgs) Handles btn_delete_item.Click

        'お知らせを消す
        CommonModule.EraseNotice()

        'ヘッダー行選択チェック
        If c1fg_creditcard.Row < c1fg_creditcard.Rows.Fixed Then
            MessageBox.Show(PublicConstant.Message.WNG_C_00008, _
                             PublicConstant.Message.WNG_C_00005, _
                             MessageBoxButtons.OK, _
                             MessageBoxIcon.Information)
            Exit Sub
        End If

        'グリッドが最低一行残るかチェック
        If c1fg_creditcard.Rows.Count - c1fg_creditcard.Rows.Fixed = 1 Then
            ' Reached when exactly one data row remains; at least one card must always be kept.
            MessageBox.Show(PublicConstant.Message.WNG_C_00006, _
                            PublicConstant.Message.WNG_C_00005, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The name is taken before removal so it can still appear in the confirmation and the
        ' notice.
        Dim item_name As String = CStr(c1fg_creditcard(c1fg_creditcard.Row, ConstColumn.SPEC_ITM_NAME))

        Dim dr_result As DialogResult = MessageBox.Show(ConstStr.CREDITCARD & item_name & PublicConstant.Message.WNG_C_00012, _
                                                        PublicConstant.Message.INF_C_00023,
                                                        MessageBoxButtons.OKCancel,
                                                        MessageBoxIcon.Information,
                                                        MessageBoxDefaultButton.Button2)

        If dr_result = Windows.Forms.DialogResult.OK Then
            Dim drd_result() As DataRow = _dataTableCreditCard. _
                         Select("credit_card_id" & ConstSql.EQUAL & CInt(c1fg_creditcard(c1fg_creditcard.Row, "credit_card_id")))

            ' The row is removed outright rather than marked deleted, because saving rewrites the
            ' whole card table from what remains.
            _dataTableCreditCard.Rows.Remove(drd_result(0))

            'seq番号振り直し
            Dim dr_temp() As DataRow = _dataTableCreditCard.Select(Nothing, ConstColumn.SPEC_ODR_SEQ)
            ' Closes the gap left in seq. For example, 1,2,3,4 with 2 deleted becomes 1,3,4 and is
            ' renumbered to 1,2,3.
            For i As Integer = 0 To dr_temp.Count - 1
                dr_temp(i).Item(ConstColumn.SPEC_ODR_SEQ) = i + 1
            Next

            Dim row_index As Integer = c1fg_creditcard.Row
            ' SelectNearRow is given the old index, since that row no longer exists after the
            ' redraw.
            DrawCreditCardGrid()
            'カーソル設定
            CommonModule.SelectNearRow(row_index, c1fg_creditcard)

            'お知らせ
            CommonModule.ShowNotice(ConstStr.CREDITCARD & item_name & PublicConstant.Message.INF_C_00024, Me)
            _is_change = True
        End If

    End Sub

    ''' <summary>
    ''' クレジットカードテーブル更新処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UpdateSpecCreditCard() As Boolean

        ' Stays False unless every statement runs and the commit succeeds.
        Dim result As Boolean = False

        Using cn = New SqlConnection(ConstTable.CONNECTION_STRING)

            Dim com As SqlCommand
            Dim tran As SqlTransaction

            com = cn.CreateCommand
            cn.Open()
            ' A single transaction covers the delete, insert and update, so any failure leaves the
            ' stored data as it was.
            tran = cn.BeginTransaction
            com.Transaction = tran

            Try
                ' Clears the card table; its contents are then re-created entirely from the
                ' in-memory rows.
                com.CommandText = ConstSql.DELETE_TABLE & ConstTable.MST_CREDITCARD & ""
                If com.CommandText <> "" Then
                    com.ExecuteNonQuery()
                End If
                com.CommandText = insertCreditSpecOrder()
                ' When the in-memory table is empty, the insert builder returns an empty string
                ' and this step is skipped.
                If com.CommandText <> "" Then
                    com.ExecuteNonQuery()
                End If
                com.CommandText = createUpdateKubunSetting()
                If com.CommandText <> "" Then
                    com.ExecuteNonQuery()
                End If

                ' Commits only after all three statements have run.
                tran.Commit()
                result = True

            Catch ex As Exception
                ' After rolling back, the message is shown here and False is returned, so
                ' btn_ok_Click leaves the dialog open.
                tran.Rollback()
                MessageBox.Show(ex.Message)
                result = False
            End Try
            cn.Close()
        End Using
        Return result
    End Function

    ''' <summary>
    ''' 区分設定テーブルアップデート用クエリー作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function createUpdateKubunSetting() As String
        Dim sql_update_setting = New StringBuilder
        ' UPDATE_TABLE is used as a format string, filled with the settings table name and the
        ' TRUE or FALSE constant chosen from the checkbox.
        sql_update_setting.Append(String.Format(ConstSql.UPDATE_TABLE, _
                                                ConstTable.MST_SPEC_ACCNT_SETTING, _
                                                If(cbx_is_use_creditcard.Checked, _
                                                    ConstSql.TRUE, _
                                                    ConstSql.FALSE)))

        Return sql_update_setting.ToString
    End Function

    ''' <summary>
    ''' クレジットカードテーブル追加クエリー作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function insertCreditSpecOrder() As String

        Dim sql_insert_invoice_order = New StringBuilder

        ' Builds one INSERT per row in seq order, each ended with C_END, and they run as a single
        ' batch. credit_card_id is not in the column list.
        For Each pva_result As DataRow In _dataTableCreditCard.Select(Nothing, ConstColumn.SPEC_ODR_SEQ)
            Dim item_name As String = CStr(pva_result.Item(ConstColumn.SPEC_ITM_NAME))
            Dim is_visible As Boolean = CBool(pva_result.Item(ConstColumn.SPEC_ODR_USE))
            Dim odr_no As Integer = CInt(pva_result.Item(ConstColumn.SPEC_ODR_SEQ))

            sql_insert_invoice_order.Append(ConstSql.INSERT_INTO & ConstTable.MST_CREDITCARD)

            sql_insert_invoice_order.Append(ConstSql.BRACKET_L & ConstColumn.CREDITCARD_NAME & ConstSql.COMMA)
            sql_insert_invoice_order.Append(ConstColumn.SPEC_ODR_USE & ConstSql.COMMA)
            sql_insert_invoice_order.Append(ConstColumn.SPEC_ODR_SEQ)

            sql_insert_invoice_order.Append(ConstSql.BRACKET_R & ConstSql.VALUES & ConstSql.BRACKET_L)

            ' Single quotes are doubled so a name stays inside the literal; for example A'B
            ' becomes 'A''B'.
            sql_insert_invoice_order.Append(ConstSql.SINGLE_QUOTATION & Replace(item_name, "'", "''") & ConstSql.SINGLE_QUOTATION)

            ' The Boolean use flag is written as 1 or 0.
            sql_insert_invoice_order.Append(ConstSql.COMMA & If(is_visible, 1, 0))
            sql_insert_invoice_order.Append(ConstSql.COMMA & odr_no)

            sql_insert_invoice_order.Append(ConstSql.BRACKET_R & ConstSql.C_END)
        Next
        Return sql_insert_invoice_order.ToString
    End Function
End Class
