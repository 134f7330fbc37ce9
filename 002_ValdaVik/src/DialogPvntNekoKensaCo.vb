Imports System.Data.SqlClient
Imports W


''' <summary>
''' Maintains a list of entries, each with a seq, a general name, an inspection item name and a
''' print order, edited in memory and written back to the database only on OK. Load fills the
''' DataTable dt from the database, and the parameterless Refresh_ redraws the grid from dt sorted
''' by print order after every add, edit, delete or drag. Rows are matched between grid and dt by
''' their print order value, so print order must stay unique; delete and drag renumber it from 1.
''' Save reloads the database rows and compares their seqs with dt, then runs delete, insert and
''' update statements in one transaction.
''' </summary>
Public Class DialogPvntNekoKensaCo

    ''' <summary>
    ''' Working copy of the table, shared with the add/edit dialog and changed in place; the
    ''' database is not touched until Save.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Set after any successful add, edit, delete or drag, so Cancel asks before discarding
    ''' changes.
    ''' </summary>
    Private is_edit_mode_ As Boolean = False


    Private Sub DialogPvntNeko_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills dt once per dialog. Later edits work only on this in-memory copy until OK is
        ' pressed.
        Dim adapter As New SqlDataAdapter(ClsConst.SELECT_ + ClsConst.MST_PVNT_PRT_NEKO_KENSA_CO, ClsConst.CONN_STR_1)
        Try
            adapter.Fill(dt)
        Finally
            If Not adapter Is Nothing Then adapter.Dispose()
        End Try

        W.CommonModule.SetC1FlexGridBase(Me.c1fg_neko_kensa_co)
        W.CommonModule.SetC1RowGlyph(Me.c1fg_neko_kensa_co)

        Me.c1fg_neko_kensa_co.Rows(0).Height = 20
        Me.c1fg_neko_kensa_co.Rows.DefaultSize = 50

        Refresh_()
    End Sub


    ''' <summary>
    ''' Hides the owner while this dialog is open, and FormClosing shows it again, so the dialog
    ''' must be shown with an owner, or Me.Owner is Nothing here.
    ''' </summary>
    Private Sub DialogPvntNeko_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Owner.Visible = False
    End Sub


    Private Sub DialogPvntNeko_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Owner.Visible = True
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        W.CommonModule.EraseNotice()
        ' DialogResult stays unset when Save fails, so the dialog stays open and the edits are
        ' kept.
        If MessageBox.Show(ap.OK上書き保存します, ap.上書き保存, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            If Save() Then
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()
        ' OrElse skips the confirmation box when nothing was edited.
        If is_edit_mode_ = False OrElse MessageBox.Show(ap.Ω編集を破棄しますか, ap.バツイチ編集を破棄する, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub Refresh_()
        ' Removes the non-fixed rows from the bottom up, leaving only the header.
        For i As Integer = Me.c1fg_neko_kensa_co.Rows.Count - 1 To Me.c1fg_neko_kensa_co.Rows.Fixed Step -1
            Me.c1fg_neko_kensa_co.RemoveItem()
        Next

        ' A null filter selects every row, sorted by print order, so grid order matches print
        ' order.
        Dim rows() As DataRow = Me.dt.Select(Nothing, ap.印字順)
        For Each row As DataRow In rows
            Dim seq As Integer = CType(row(ap.seq_), Integer)

            Dim neko As String = CType(row(ap.一般名), String)
            Dim kensa_co As String = CType(row(ap.検査項目名), String)
            Dim output_seq As Integer
            output_seq = CType(row(ap.印字順), Integer)

            ' The leading empty cell fills the first column, which SetC1RowGlyph prepared; the
            ' other values follow the grid's column order.
            Dim row_data As Object() = New Object() {"", seq, neko, kensa_co, output_seq}
            Me.c1fg_neko_kensa_co.AddItem(row_data)
        Next
    End Sub

    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        W.CommonModule.EraseNotice()
        If New DialogPvntNekoKensaCoAddEdit(Me.dt, Nothing).ShowDialog(Me) = DialogResult.OK Then
            Refresh_()
            ' Selects the last grid row after the refresh.
            Me.c1fg_neko_kensa_co.Row = Me.c1fg_neko_kensa_co.Rows.Count - 1
            W.CommonModule.ShowNotice(ap.登録_, Me)
            is_edit_mode_ = True
        End If
    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        W.CommonModule.EraseNotice()
        ' Row is below Rows.Fixed when nothing or only the header is selected. Double-click comes
        ' through this check too.
        If Me.c1fg_neko_kensa_co.Row < Me.c1fg_neko_kensa_co.Rows.Fixed Then
            MessageBox.Show(ap.選択し操作を実行してください, ap.確認, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim seq As Integer = CType(Me.c1fg_neko_kensa_co.Item(Me.c1fg_neko_kensa_co.Row, ap.印字順), Integer)
        ' Looks up the dt row by the print order shown in the grid; this relies on print order
        ' being unique, and an empty result would throw on (0).
        Dim row As DataRow = Me.dt.Select(ap.印字順_is_equal_ + CStr(seq))(0)
        If New DialogPvntNekoKensaCoAddEdit(Me.dt, row).ShowDialog(Me) = DialogResult.OK Then
            Refresh_()
            ' Reselects the edited row by searching the print order column for its value, because
            ' re-sorting may have moved it.
            Me.c1fg_neko_kensa_co.Row = Me.c1fg_neko_kensa_co.FindRow(row(ap.印字順), Me.c1fg_neko_kensa_co.Rows.Fixed, Me.c1fg_neko_kensa_co.Cols(ap.印字順).Index, True)
            W.CommonModule.ShowNotice(ap.更新_, Me)
            is_edit_mode_ = True
        End If
    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        W.CommonModule.EraseNotice()

        With Me.c1fg_neko_kensa_co
            If .Row < .Rows.Fixed Then
                MessageBox.Show(ap.選択し操作を実行してください, ap.削除, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ' Refuses to delete the last remaining data row.
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(ap.少なくとも1行は残してくださいよぅ, ap.削除2_, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim 一般名 As String = CStr(.Item(.Row, ap.一般名_col_))
            If MessageBox.Show(ap.delete_ + 一般名 + ap.を削除します, ap.delete_done, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim seq_colname As String = ap.印字順
                Dim delete_row As DataRow = Me.dt.Select(seq_colname + ap._is_equal + CStr(CType(.Item(.Row, seq_colname), Integer)))(0)
                Me.dt.Rows.Remove(delete_row)

                ' Renumbers the remaining rows by their sorted print order so no gaps are left,
                ' e.g. orders 1,2,3,4 with 2 deleted become 1,2,3.
                Dim rows() As DataRow = Me.dt.Select(Nothing, seq_colname + ap.SORT_ORDER_)
                For i As Integer = 0 To rows.Count - 1
                    rows(i).Item(seq_colname) = i + 1
                Next

                ' Keeps the old row index so a row near the deleted one can be selected after the
                ' grid is rebuilt.
                Dim pre_row As Integer = .Row
                Refresh_()
                W.CommonModule.SelectNearRow(pre_row, Me.c1fg_neko_kensa_co)

                W.CommonModule.ShowNotice(ap.delete_ + CStr(.Item(.Row, ap.一般名_col_)) + ap.を削除しました, Me)
                is_edit_mode_ = True
            End If
        End With
    End Sub

    Private Sub c1fg_neko_kensa_co_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_neko_kensa_co.BeforeDragRow
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        Dim seq_cn As String = ap.印字順

        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            ' Negating every print order before the drag keeps the old values apart from the new
            ' values 1..n assigned in AfterDragRow, so a lookup by old value never hits a row that
            ' was already renumbered.
            c1fg(i, seq_cn) = CType(c1fg(i, seq_cn), Integer) * -1 'それぞれ、seqにマイナスを付与する
        Next

        For Each dr As DataRow In Me.dt.Rows
            dr(seq_cn) = CType(dr(seq_cn), Integer) * -1
        Next
    End Sub

    ''' <summary>
    ''' Walks the grid top to bottom after the drop. It reads each row's negated old value, finds
    ''' the dt row carrying that value, and gives both the 1-based position. With Rows.Fixed = 1,
    ''' grid row 3 gets order 3.
    ''' </summary>
    Private Sub c1fg_neko_kensa_co_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_neko_kensa_co.AfterDragRow
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        Dim seq_cn As String = ap.印字順

        'グリッドは、seqをマイナスにし、上から順番に、1から入れ直す
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            Dim org_seq As Integer = CType(c1fg(i, seq_cn), Integer)
            c1fg(i, seq_cn) = 1 + i - c1fg.Rows.Fixed
            Dim dr() As DataRow = Me.dt.Select(seq_cn + ap._is_equal + CStr(org_seq))
            dr(0)(seq_cn) = 1 + i - c1fg.Rows.Fixed
        Next
        is_edit_mode_ = True
    End Sub

    ''' <summary>
    ''' Reuses the edit button handler, including its selection check and dialog.
    ''' </summary>
    Private Sub c1fg_neko_kensa_co_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg_neko_kensa_co.DoubleClick
        Me.btn_edit_item_Click(Me.btn_edit_item, Nothing)
    End Sub

    ''' <summary>
    ''' Returns True only when all statements committed. On any exception everything is rolled back,
    ''' the message is shown and False is returned.
    ''' </summary>
    Private Function Save() As Boolean
        Dim is_success As Boolean = False

        Dim update_rows As New List(Of Integer)
        Dim insert_rows As New List(Of Integer)
        ' The first list receives seqs that exist both in the database and in dt; the second
        ' receives seqs that exist only in the database.
        Refresh_(update_rows, insert_rows)

        Using sqlconn As New SqlConnection(ClsConst.CONN_STR_1)
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlconn.Open()
            ' One transaction covers all three statements, so a failure in any of them undoes the
            ' others.
            sqlcmd.Transaction = sqlconn.BeginTransaction

            Try
                '削除
                AddQueryParameters(sqlcmd, insert_rows, update_rows)
                sqlcmd.CommandText = delete_query_(insert_rows)
                ' Each builder may return an empty string, and that statement is then skipped
                ' rather than executing empty SQL.
                If sqlcmd.CommandText <> "" Then
                    sqlcmd.ExecuteNonQuery()
                End If

                '挿入
                sqlcmd.CommandText = insert_query_(update_rows)
                If sqlcmd.CommandText <> "" Then
                    sqlcmd.ExecuteNonQuery()
                End If

                '更新
                sqlcmd.CommandText = update_query_(Me.dt.Select(ap.UPDATE_FILTER_))
                If sqlcmd.CommandText <> "" Then
                    sqlcmd.ExecuteNonQuery()
                End If

                sqlcmd.Transaction.Commit()

                is_success = True
            Catch ex As Exception
                sqlcmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                is_success = False
            End Try

            sqlconn.Close()
        End Using

        Return is_success
    End Function


    ''' <summary>
    ''' Re-reads the current database rows into a separate table, so dt and the grid stay unchanged,
    ''' and sorts each database seq into one of the two lists depending on whether dt still holds a
    ''' row with that seq.
    ''' </summary>
    Private Sub Refresh_(ByRef r_update_rows As List(Of Integer), ByRef r_insert_rows As List(Of Integer))
        Dim dt_tmp As New DataTable

        Dim adapter As New SqlDataAdapter(ClsConst.SELECT_ + ClsConst.MST_PVNT_PRT_NEKO_KENSA_CO, ClsConst.CONN_STR_1)
        Try
            adapter.Fill(dt_tmp)
        Finally
            If Not adapter Is Nothing Then adapter.Dispose()
        End Try

        For Each dr As DataRow In dt_tmp.Rows
            Dim seq As Integer = CType(dr(ap.seq_), Integer)
            If Me.dt.Select(ap.seq_is_equal_ + CStr(seq)).Length <> 0 Then
                r_update_rows.Add(seq)
            Else
                r_insert_rows.Add(seq)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends one UPDATE statement per row into a single batch. An empty array gives an empty
    ''' string, which Save treats as nothing to run.
    ''' </summary>
    Private Function update_query_(drs() As DataRow) As String
        Dim query As New System.Text.StringBuilder

        For Each dr As DataRow In drs
            ' Doubling single quotes keeps the names intact inside the quoted SQL literals built
            ' below.
            Dim neko As String = CStr(dr(ap.一般名)).Replace("'", "''")
            Dim item As String = CStr(dr(ap.検査項目名)).Replace("'", "''")
            Dim output_seq As Integer = CType(dr(ap.印字順), Integer)

            query.Append(ClsConst.UPDATE_ + ClsConst.MST_PVNT_PRT_NEKO_KENSA_CO)
            query.Append(ClsConst._SET)
            query.Append(ap.UPDATE_SET_1_)
            query.Append(ap.UPDATE_SET_2_)
            query.Append(ap.UPDATE_WHERE_1_)
            query.Append(ap.E + neko + ap.E)
            query.Append(ap.UPDATE_WHERE_2_ + item + ap.E)
            query.Append(ap.UPDATE_WHERE_3_ + CStr(output_seq))
            query.Append(ap.UPDATE_END_)
        Next

        Return query.ToString
    End Function
End Class
