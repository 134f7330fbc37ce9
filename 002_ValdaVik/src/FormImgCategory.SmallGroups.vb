' Handles the small-group grid and the other grid beneath it on the category master form, and
' writes all four category tables back to the database. The handlers keep the in-memory tables
' dt_small_grp and dt_other_grp in step with the grids. Selecting a small-group row loads its
' other rows through set_other_grp. Add, edit, delete and drag handlers change the DataTables and
' then reload the grid from them. Deletes and drags renumber the group-number column so each
' parent's children stay numbered 1..n in display order. update_category_tables then turns dt_ctg,
' dt_large_grp, dt_small_grp and dt_other_grp into SQL through the four get_*_sql builders, in
' category, large, small, other order.
Imports System.Data.SqlClient

Partial Public Class FormImgCategory
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

#Region "イベント"
    ''' <summary>
    ''' 中分類マスタ 小分類グリッド 行削除ボタン押下時
    ''' </summary>
    ''' <param name="sender">イベント送信オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub btn_small_grp_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_small_grp_delete.Click
        Call Global.W.CommonModule.EraseNotice()

        With c1fg_small_grp
            ' A selection still on a fixed row means no data row is chosen, so nothing is deleted.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(CStr(Global.W.ap.hic()), CStr(Global.W.ap.hid()), _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ' With only one data row left the delete is refused, so the grid always keeps at least
            ' one row; e.g. Rows.Fixed 1 and Rows.Count 2 gives 2 - 1 = 1 and stops here.
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(CStr(Global.W.ap.hie()), _
                CStr(Global.W.ap.hif()), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '中分類名を取得する
            Dim gb_nm2 As String = CStr(.Item(.Row, CStr(Global.W.ap.hhz())))

            '削除しようとしていることを確認する
            If MessageBox.Show(CStr(Global.W.ap.bes()) & gb_nm2 & CStr(Global.W.ap.hig()), _
                        CStr(Global.W.ap.dcn()), MessageBoxButtons.OKCancel, _
                        MessageBoxIcon.Information, _
                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                '削除対象大分類ID
                Dim _grp_large_id As Integer = CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, CStr(Global.W.ap.fux())))

                '削除対象小ID
                Dim _grp_small_id As Integer = CInt(.Item(.Row, CStr(Global.W.ap.fux())))

                '削除対象の小分類情報を取得して削除する
                Dim _dr_small As DataRow = dt_small_grp.Select(CStr(Global.W.ap.hhw()) & _grp_small_id)(0)
                ' Indexing (0) assumes the selected grid row has a counterpart in dt_small_grp;
                ' only that first match is removed.
                dt_small_grp.Rows.Remove(_dr_small)

                Dim rows() As DataRow
                '削除対象の小分類を持っているその他情報を削除する
                For Each _dr_other As DataRow In dt_other_grp.Select(CStr(Global.W.ap.hhw()) & _grp_small_id)
                    ' Other rows under the removed small group are dropped too, so
                    ' get_other_grp_sql never writes rows whose small-group ID is gone. Removing
                    ' inside the For Each works because Select returned a separate DataRow array.
                    dt_other_grp.Rows.Remove(_dr_other)
                Next

                'グループ番号を振りなおす
                rows = dt_small_grp.Select(CStr(Global.W.ap.hih()) & _grp_large_id, CStr(Global.W.ap.hii()))
                For i As Integer = 0 To rows.Count() - 1
                    rows(i)(CStr(Global.W.ap.hgy())) = i + 1
                Next

                '現在の行を保持
                Dim _row As Integer = .Row
                ' The row index was captured before this rebind from dt_small_grp, so
                ' SelectNearRow can place the cursor near where the deleted row was.
                Call Bind_SmallGrp(_grp_large_id)

                '削除した後、カーソルを次の行に移動させる
                Call Global.W.CommonModule.SelectNearRow(_row, c1fg_small_grp)

                '通知メッセージ表示
                Call Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.bes()) & gb_nm2 & CStr(Global.W.ap.bew()), Me)

                '点数変更フラグを立てる
                afi = True
            End If
        End With
    End Sub

    '中分類マスタ 小分類グリッド セル選択行変更時
    Private Sub c1fg_small_grp_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_small_grp.SelChange
        With DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            ' Ignored while the selection sits on a fixed row, whose cells hold no ID.
            If .Row >= .Rows.Fixed Then
                Call set_other_grp(CInt(.Item(.Row, CStr(Global.W.ap.fux()))))
                ' After reloading, the first data row of the other grid is selected when one
                ' exists.
                If c1fg_other_grp.Rows.Count > c1fg_other_grp.Rows.Fixed Then
                    c1fg_other_grp.Row = c1fg_other_grp.Rows.Fixed
                End If
            End If
        End With

    End Sub

    '中分類マスタ 小分類グリッド セルダブルクリック時
    Private Sub c1fg_small_grp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_small_grp.DoubleClick
        '編集ボタン押下処理
        btn_small_grp_edit_Click(btn_small_grp_edit, Nothing)
    End Sub

    '中分類マスタ 小分類グリッド 行ドラッグ＆ドロップ後実行
    Private Sub c1fg_small_grp_AfterDragRow(ByVal sender As Object, _
                                            ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_small_grp.AfterDragRow
        With DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            Dim _grp_large_id As Integer = CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, CStr(Global.W.ap.fux())))

            '行の番号を順に振りなおす
            Dim i_grp As Integer = 1
            ' The dragged grid order becomes the stored order: each row's 1-based position is
            ' written both to dt_small_grp and to the grid cell; e.g. with one fixed row and rows
            ' A,B,C after the drag, i runs 1..3 and they get 1,2,3.
            For i As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim _small_id As Integer = CInt(.Item(i, CStr(Global.W.ap.fux())))
                ' Select(...)(0) throws if no dt_small_grp row matches the ID, so every grid row must have
                ' a matching row in dt_small_grp.
                dt_small_grp.Select(CStr(Global.W.ap.hhw()) & _small_id)(0)(CStr(Global.W.ap.hgy())) = i_grp
                .Item(i, CStr(Global.W.ap.fuz())) = i_grp
                i_grp += 1
            Next
        End With
        ' Marks the form's data as changed after a reorder.
        data_changed = True
    End Sub

    'その他グリッドに選択された小分類のその他情報を表示する
    Private Sub set_other_grp(ByVal grp_small_id As Integer)
        ' Rebuilds the other grid from dt_other_grp for one small-group ID, with rows sorted by
        ' the group-number column given as the sort string.
        init_list(c1fg_other_grp)
        ' BeginUpdate and EndUpdate hold painting while rows are added one by one, so the grid
        ' redraws once.
        c1fg_other_grp.BeginUpdate()
        For Each _dr As DataRow In dt_other_grp.Select(CStr(Global.W.ap.hhw()) & grp_small_id, CStr(Global.W.ap.hgq()))
            Dim _other_id As Integer = CInt(_dr(CStr(Global.W.ap.hgr())))
            ' A DBNull name is shown as an empty string rather than failing in CStr.
            Dim _other_nm As String = If(IsDBNull(_dr(CStr(Global.W.ap.hgt()))), "", CStr(_dr(CStr(Global.W.ap.hgt()))))
            Dim _grp_no As Integer = CInt(_dr(CStr(Global.W.ap.hgq())))
            ' The values go into the row in array order, with an empty first value ahead of ID,
            ' name and group number.
            Dim _items() As Object = New Object() {"", _other_id, _other_nm, _grp_no}
            c1fg_other_grp.AddItem(_items)
        Next
        c1fg_other_grp.EndUpdate()
        ' Edit and delete are enabled only when the small group has at least one other row, since
        ' both act on the selected row.
        If c1fg_other_grp.Rows.Count > c1fg_other_grp.Rows.Fixed Then
            btn_other_grp_edit.Enabled = True
            btn_other_grp_delete.Enabled = True
        Else
            btn_other_grp_edit.Enabled = False
            btn_other_grp_delete.Enabled = False
        End If
    End Sub

    'その他グリッド　追加ボタン押下時
    Private Sub btn_other_grp_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_other_grp_add.Click
        Call Global.W.CommonModule.EraseNotice()

        '現在選択行の大分類名、中分類名を取得
        Dim gb_nm1 As String = CStr(c1fg_category.Item(c1fg_category.Row, CStr(Global.W.ap.hhy())))
        ' The names of the selected category, large group and small group go to the dialog
        ' together with the small-group ID of the selected row.
        Dim gb_nm2 As String = CStr(c1fg_large_grp.Item(c1fg_large_grp.Row, CStr(Global.W.ap.cal())))
        Dim gb_nm3 As String = CStr(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.hhz())))
        '中分類ID
        Dim grp_small_id As Integer = CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.fux())))

        ' Only an OK result reloads the grid, selects its last row and sets afi.
        If New DialogImgOtherGrpAddEdit(dt_other_grp, gb_nm1, gb_nm2, gb_nm3, grp_small_id).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '通知メッセージ表示
            Call Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.hib()), Me)
            Call set_other_grp(grp_small_id)
            ' Rows.Count - 1 is the index of the last grid row.
            c1fg_other_grp.Row = c1fg_other_grp.Rows.Count - 1
            '点数変更フラグを立てる
            afi = True
        End If
    End Sub

    'その他グリッド 編集ボタン押下時
    Private Sub btn_other_grp_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_other_grp_edit.Click
        Call Global.W.CommonModule.EraseNotice()
        '現在選択行の大分類名、中分類名を取得
        Dim gb_nm1 As String = CStr(c1fg_category.Item(c1fg_category.Row, CStr(Global.W.ap.hhy())))
        Dim gb_nm2 As String = CStr(c1fg_large_grp.Item(c1fg_large_grp.Row, CStr(Global.W.ap.cal())))
        Dim gb_nm3 As String = CStr(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.hhz())))
        '選んだその他ID
        Dim grp_other_id As Integer = CInt(c1fg_other_grp.Item(c1fg_other_grp.Row, CStr(Global.W.ap.fux())))
        '選択されているその他情報を取得
        Dim _dr As DataRow = dt_other_grp.Select(CStr(Global.W.ap.hhr()) & grp_other_id)(0)

        ' Unlike the add case, the dialog gets the existing DataRow looked up by other ID instead
        ' of a small-group ID.
        If New DialogImgOtherGrpAddEdit(dt_other_grp, gb_nm1, gb_nm2, gb_nm3, _dr).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '通知メッセージ表示
            Call Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.hia()), Me)
            ' The selected index is saved before set_other_grp rebuilds the grid and is restored
            ' afterward.
            Dim _row As Integer = c1fg_other_grp.Row
            Call set_other_grp(CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.fux()))))
            c1fg_other_grp.Row = _row
            '点数変更フラグを立てる
            afi = True
        End If
    End Sub

    'その他グリッド 行削除ボタン押下時
    Private Sub btn_other_grp_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_other_grp_delete.Click
        Call Global.W.CommonModule.EraseNotice()
        With c1fg_other_grp

            ' Same guards as the small-group delete: nothing happens on a fixed row, and the last
            ' remaining other row cannot be deleted.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(CStr(Global.W.ap.hhs()), CStr(Global.W.ap.hht()), _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(CStr(Global.W.ap.hhu()), _
                CStr(Global.W.ap.hhv()), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '小分類名を取得する
            Dim gb_nm As String = CStr(.Item(.Row, CStr(Global.W.ap.dpu())))

            '削除しようとしていることを確認する
            If MessageBox.Show(CStr(Global.W.ap.bes()) & gb_nm & CStr(Global.W.ap.bet()), _
                        CStr(Global.W.ap.dcn()), MessageBoxButtons.OKCancel, _
                        MessageBoxIcon.Information, _
                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                '小分類ID
                Dim _grp_small_id As Integer = CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.fux())))
                'その他ID
                Dim _grp_other_id As Integer = CInt(.Item(.Row, CStr(Global.W.ap.fux())))
                '選択されているその他情報を取得して削除する
                Dim _dr As DataRow = dt_other_grp.Select(CStr(Global.W.ap.hhr()) & _grp_other_id)(0)
                ' The row is found by its other ID; Select(...)(0) throws if the grid row has no
                ' counterpart in dt_other_grp.
                dt_other_grp.Rows.Remove(_dr)

                'ｸﾞﾙｰﾌﾟ番号を修正
                Dim rows() As DataRow = dt_other_grp.Select(CStr(Global.W.ap.hhw()) & _grp_small_id, CStr(Global.W.ap.hhx()))
                ' Only rows of the same small group are renumbered 1..n, in the order given by the
                ' sort string, so the numbering closes the gap left by the deleted row.
                For i As Integer = 0 To rows.Count() - 1
                    rows(i)(CStr(Global.W.ap.hgq())) = i + 1
                Next

                ' Saved before set_other_grp rebuilds the grid so SelectNearRow can reselect near
                ' the deleted position.
                Dim _row As Integer = .Row
                'その他情報を再描画
                Call set_other_grp(_grp_small_id)
                Call Global.W.CommonModule.SelectNearRow(_row, c1fg_other_grp)
                '通知メッセージ表示
                Call Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.bes()) & gb_nm & CStr(Global.W.ap.bew()), Me)
                '点数変更フラグを立てる
                afi = True
            End If
        End With
    End Sub

    'その他グリッド セルダブルクリック時
    Private Sub c1fg_other_grp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_other_grp.DoubleClick
        '編集ボタン押下処理
        Call btn_other_grp_edit_Click(btn_other_grp_edit, Nothing)
    End Sub

    'その他グリッド 行ドラッグ＆ドロップ後実行
    Private Sub c1fg_other_grp_AfterDragRow(ByVal sender As Object, _
                                            ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_other_grp.AfterDragRow
        With DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            Dim _grp_small_id As Integer = CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, CStr(Global.W.ap.fux())))

            '行の番号を順に振りなおす
            Dim i_grp As Integer = 1
            ' Same renumbering as the small-group drag, writing each row's 1-based position into
            ' dt_other_grp and into the grid.
            For i As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim _other_id As Integer = CInt(.Item(i, CStr(Global.W.ap.fux())))
                ' Every other-grid row must have a matching row in dt_other_grp, or indexing (0) throws.
                dt_other_grp.Select(CStr(Global.W.ap.hhr()) & _other_id)(0)(CStr(Global.W.ap.hgq())) = i_grp
                .Item(i, CStr(Global.W.ap.fuz())) = i_grp
                i_grp += 1
            Next
        End With
    End Sub

#End Region

#Region "DB更新"
    ''' <summary>
    ''' 商品分類関連マスタを一括更新する
    ''' </summary>
    ''' <returns>True:成功、False:失敗</returns>
    Private Function update_category_tables() As Boolean
        ' result stays False unless every statement runs and the commit succeeds.
        Dim result As Boolean = False
        ' One connection and one transaction carry all the commands, so the four tables are
        ' updated together or not at all.
        Using cn As New SqlConnection(Global.W.ClsConst.CONN_STR_1)
            Dim cmd As SqlCommand = cn.CreateCommand()
            ' Open and BeginTransaction run outside the Try, so a failure there reaches the caller
            ' as an exception instead of returning False.
            cn.Open()
            cmd.Transaction = cn.BeginTransaction()
            Try
                ' A command built around each table name runs for all four tables before any
                ' generated SQL.
                cmd.CommandText = CStr(Global.W.ap.efn()) & Global.W.ClsConst.MST_IMG_CATEGORY & CStr(Global.W.ap.bcv())
                cmd.ExecuteNonQuery()
                cmd.CommandText = CStr(Global.W.ap.efn()) & Global.W.ClsConst.MST_IMG_LARGE_GRP & CStr(Global.W.ap.bcv())
                cmd.ExecuteNonQuery()
                cmd.CommandText = CStr(Global.W.ap.efn()) & Global.W.ClsConst.MST_IMG_SMALL_GRP & CStr(Global.W.ap.bcv())
                cmd.ExecuteNonQuery()
                cmd.CommandText = CStr(Global.W.ap.efn()) & Global.W.ClsConst.MST_IMG_OTHER_GRP & CStr(Global.W.ap.bcv())
                cmd.ExecuteNonQuery()

                ' Generated batches run in category, large, small, other order, each carrying its
                ' parent's ID. An empty table yields an empty string, and that call is skipped
                ' because SqlCommand rejects an empty CommandText.
                cmd.CommandText = get_category_sql()
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = get_large_grp_sql()
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = get_small_grp_sql()
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = get_other_grp_sql()
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                ' Commit happens only after every batch has succeeded.
                cmd.Transaction.Commit()
                result = True
            Catch ex As Exception
                ' Any failure in the commands rolls back everything done on this transaction,
                ' shows the exception message and returns False.
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                result = False
            End Try
            cn.Close()
        End Using
        Return result
    End Function

    '商品分類マスタ登録SQL作成
    Private Function get_category_sql() As String
        Dim sb As New System.Text.StringBuilder
        ' Select with no filter returns all rows sorted by the group-number column. One statement
        ' per row is appended into a single batch string.
        For Each _dr As DataRow In dt_ctg.Select(Nothing, CStr(Global.W.ap.hhm()))
            Dim _id As Integer = CInt(_dr(CStr(Global.W.ap.hhh())))
            Dim _nm As String = CStr(_dr(CStr(Global.W.ap.hhn())))
            Dim _grp_no As Integer = CInt(_dr(CStr(Global.W.ap.hhm())))
            sb.Append(CStr(Global.W.ap.bcn()) & Global.W.ClsConst.MST_IMG_CATEGORY)
            sb.Append(CStr(Global.W.ap.hho()))
            sb.Append(CStr(Global.W.ap.hhp()))
            sb.Append(CStr(Global.W.ap.hhq()))
            sb.Append(CStr(Global.W.ap.bcq()))
            sb.Append(_id)
            ' Single quotes in the name are doubled so it stays inside its SQL string literal;
            ' e.g. A'B becomes A''B. Numeric values are appended as they are.
            sb.Append(CStr(Global.W.ap.bel()) & _nm.Replace("'", "''") & CStr(Global.W.ap.bcr()))
            sb.Append(CStr(Global.W.ap.bcs()) & _grp_no)
            sb.Append(CStr(Global.W.ap.bct()))
        Next
        Return sb.ToString()
    End Function

    '大分類マスタ登録SQL作成
    Private Function get_large_grp_sql() As String
        Dim sb As New System.Text.StringBuilder
        For Each _dr As DataRow In dt_large_grp.Select(Nothing, CStr(Global.W.ap.hhf()))
            Dim _id As Integer = CInt(_dr(CStr(Global.W.ap.hgz())))
            Dim _nm As String = CStr(_dr(CStr(Global.W.ap.hhg())))
            Dim _category_id As Integer = CInt(_dr(CStr(Global.W.ap.hhh())))
            Dim _grp_no As Integer = CInt(_dr(CStr(Global.W.ap.hhf())))
            sb.Append(CStr(Global.W.ap.bcn()) & Global.W.ClsConst.MST_IMG_LARGE_GRP)
            sb.Append(CStr(Global.W.ap.hhi()))
            sb.Append(CStr(Global.W.ap.hhj()))
            sb.Append(CStr(Global.W.ap.hhk()))
            sb.Append(CStr(Global.W.ap.hhl()))
            sb.Append(CStr(Global.W.ap.bcq()))
            sb.Append(_id)
            ' Each large-group statement carries its category ID, tying it to a row written by
            ' get_category_sql earlier in the same transaction.
            sb.Append(CStr(Global.W.ap.bcs()) & _category_id)
            sb.Append(CStr(Global.W.ap.bel()) & _nm.Replace("'", "''") & CStr(Global.W.ap.bcr()))
            sb.Append(CStr(Global.W.ap.bcs()) & _grp_no)
            sb.Append(CStr(Global.W.ap.bct()))
        Next
        Return sb.ToString()
    End Function

    '中分類マスタ登録SQL作成
    Private Function get_small_grp_sql() As String
        Dim sb As New System.Text.StringBuilder
        For Each _dr As DataRow In dt_small_grp.Select(Nothing, CStr(Global.W.ap.hgy()))
            Dim _id As Integer = CInt(_dr(CStr(Global.W.ap.hgs())))
            Dim _large_id As Integer = CInt(_dr(CStr(Global.W.ap.hgz())))
            Dim _nm As String = CStr(_dr(CStr(Global.W.ap.hha())))
            Dim _grp_no As Integer = CInt(_dr(CStr(Global.W.ap.hgy())))
            sb.Append(CStr(Global.W.ap.bcn()) & Global.W.ClsConst.MST_IMG_SMALL_GRP)
            sb.Append(CStr(Global.W.ap.hhb()))
            sb.Append(CStr(Global.W.ap.hhc()))
            sb.Append(CStr(Global.W.ap.hhd()))
            sb.Append(CStr(Global.W.ap.hhe()))
            sb.Append(CStr(Global.W.ap.bcq()))
            sb.Append(_id)
            ' Each small-group statement carries its large-group ID, written after the large-group
            ' batch.
            sb.Append(CStr(Global.W.ap.bcs()) & _large_id)
            sb.Append(CStr(Global.W.ap.bel()) & _nm.Replace("'", "''") & CStr(Global.W.ap.bcr()))
            sb.Append(CStr(Global.W.ap.bcs()) & _grp_no)
            sb.Append(CStr(Global.W.ap.bct()))
        Next
        Return sb.ToString()
    End Function

    '商品分類その他マスタ登録SQL作成
    Private Function get_other_grp_sql() As String
        Dim sb As New System.Text.StringBuilder
        ' Rows are sorted by group number across all small groups together. Each statement carries
        ' its small-group ID.
        For Each _dr As DataRow In dt_other_grp.Select(Nothing, CStr(Global.W.ap.hgq()))
            Dim _id As Integer = CInt(_dr(CStr(Global.W.ap.hgr())))
            Dim _small_id As Integer = CInt(_dr(CStr(Global.W.ap.hgs())))
            Dim _nm As String = CStr(_dr(CStr(Global.W.ap.hgt())))
            Dim _grp_no As Integer = CInt(_dr(CStr(Global.W.ap.hgq())))
            sb.Append(CStr(Global.W.ap.bcn()) & Global.W.ClsConst.MST_IMG_OTHER_GRP)
            sb.Append(CStr(Global.W.ap.hgu()))
            sb.Append(CStr(Global.W.ap.hgv()))
            sb.Append(CStr(Global.W.ap.hgw()))
            sb.Append(CStr(Global.W.ap.hgx()))
            sb.Append(CStr(Global.W.ap.bcq()))
            sb.Append(_id)
            sb.Append(CStr(Global.W.ap.bcs()) & _small_id)
            sb.Append(CStr(Global.W.ap.bel()) & _nm.Replace("'", "''") & CStr(Global.W.ap.bcr()))
            sb.Append(CStr(Global.W.ap.bcs()) & _grp_no)
            sb.Append(CStr(Global.W.ap.bct()))
        Next
        ' Returns an empty string when dt_other_grp has no rows, and update_category_tables then
        ' skips execution.
        Return sb.ToString()
    End Function
#End Region

    ''' <summary>点数変更flg</summary>
    Private afi As Boolean

End Class
