' A dialog for editing the reserve label master table. On load, the table's rows go into an
' in-memory DataTable, minus the row whose no is 0. The grid is then drawn from that table in
' sort_no order. Add, edit, delete and drag reordering each change only the DataTable, then
' rebuild the grid and set the change flag. Saving with OK runs one transaction: it deletes every
' row, inserts the fixed row 0, then inserts every remaining DataTable row. If that succeeds, the
' dialog closes with an OK result.
Imports System.Text

Partial Public Class DialogReserveLabel
    ''' <summary>
    ''' Working copy of the master. Rows are found by their "no" value, and nothing here reaches the
    ''' database until master_reserve_label_Update runs.
    ''' </summary>
    Dim dt_Reserve As New DataTable
    'カスタムセルスタイル
    Dim cell_style_list As New List(Of C1.Win.C1FlexGrid.CellStyle)

    '予約ラベル追加/更新フラグ
    Dim is_change_reserve As Boolean = False

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' The handler is attached with AddHandler instead of Handles, so it must come after
        ' InitializeComponent has created the grid.
        AddHandler c1fg_rsvlbl.OwnerDrawCell, AddressOf c1fg_rsvlbl_OwnerDrawCell
    End Sub

#Region "フォームロード"
    Private Sub DialogReserveLabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '**********************************************
        '予約ラベルマスタの読込み及び、表示設定
        '**********************************************
        Using da_reserve_label As New System.Data.SqlClient.SqlDataAdapter( _
                           "SELECT *" + _
                           " FROM " + W.ClsConst.MST_RESERVE_LABEL + _
                           " ORDER BY kubun, no",
                           W.ClsConst.CONN_STR_1)
            ' The ORDER BY only affects how the rows are loaded; the grid order always comes from
            ' sort_no in c1fg_rsvlbl_Show.
            da_reserve_label.Fill(dt_Reserve) '読込み
        End Using
        ' The fixed row (no 0) is written by every save itself, so it stays out of the working copy.
        For Each dr_fixed As DataRow In dt_Reserve.Select("no = 0")
            ' Select returns an array, so removing rows while looping over it does not disturb the
            ' loop.
            dt_Reserve.Rows.Remove(dr_fixed)
        Next

        '一覧設定
        W.CommonModule.SetC1FlexGridBase(c1fg_rsvlbl)
        W.CommonModule.SetC1RowGlyph(c1fg_rsvlbl)

        c1fg_rsvlbl_Show()
    End Sub
#End Region

#Region "OKボタン"
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        W.CommonModule.EraseNotice()
        If MessageBox.Show("現在の設定で保存を行います。よろしいですか？", "保存処理", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' DialogResult is set only when the save succeeds, so after a failed save the dialog
            ' stays open with its edits kept.
            If master_reserve_label_Update() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
#End Region

#Region "キャンセルボタン"
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()
        ' Add, edit, delete and a drag reorder set this flag, and any of them triggers the prompt.
        If is_change_reserve Then
            If MessageBox.Show("保存されていない変更があります。よろしいですか？", "キャンセル処理", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' Setting DialogResult closes the modal dialog without touching the database.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "予約ラベルマスタ　一覧表示メソッド"
    Private Sub c1fg_rsvlbl_Show()

        c1fg_rsvlbl_ClearRows()

        ' RemoveItem with no index removes the last row, so each pass drops one trailing row until
        ' only the fixed header rows remain.
        For i As Integer = c1fg_rsvlbl.Rows.Count - 1 To c1fg_rsvlbl.Rows.Fixed Step -1
            c1fg_rsvlbl.RemoveItem()
        Next

        Dim dr_rsvlbl() As DataRow
        ' With no filter and "sort_no" as the sort, every row comes back ordered by sort_no; rows
        ' with sort_no 3, 1, 2 are shown as 1, 2, 3.
        dr_rsvlbl = dt_Reserve.Select(Nothing, "sort_no")

        For Each rsv As DataRow In dr_rsvlbl
            Dim mes_no As Integer = CInt(rsv("no"))
            Dim mes_name As String = CStr(rsv("name"))
            Dim mes_sort As Integer = CInt(rsv("sort_no"))
            ' The values fill the grid columns left to right, so this array's order must match the
            ' grid's column layout, including the two blank columns.
            c1fg_rsvlbl.AddItem(New Object() {"", mes_no, "", mes_name, mes_sort})
        Next

    End Sub
#End Region

#Region "予約ラベルマスタ　予約ラベル追加ボタンクリック"
    Private Sub btn_rsvlbl_add_Click(sender As Object, e As EventArgs) Handles btn_rsvlbl_add.Click

        ' Nothing as the row argument means a new label. The grid is rebuilt and the flag set only
        ' when that dialog returns OK.
        If New DialogReserveLabelAddEdit(dt_Reserve, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            W.CommonModule.ShowNotice("予約ラベルを追加しました。", Me)

            c1fg_rsvlbl_Show()
            c1fg_rsvlbl.Row = c1fg_rsvlbl.Rows.Count - 1

            is_change_reserve = True

        End If
    End Sub
#End Region

#Region "予約ラベルマスタ 編集ボタンクリック"
    Private Sub btn_rsvlbl_edit_Click(sender As Object, e As EventArgs) Handles btn_rsvlbl_edit.Click

        ' A row index below Rows.Fixed means no data row is selected, and in that case edit does
        ' nothing.
        If c1fg_rsvlbl.Row >= c1fg_rsvlbl.Rows.Fixed Then

            '選択された行から予約ラベル番号を取得
            Dim dr_rsvlbl As DataRow = dt_Reserve.Select("no = " + CStr(CInt(c1fg_rsvlbl.Item(c1fg_rsvlbl.Row, "no"))))(0)

            ' Unlike add, edit passes the DataRow found for the selected no.
            If New DialogReserveLabelAddEdit(dt_Reserve, dr_rsvlbl).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                W.CommonModule.ShowNotice("予約ラベルを編集しました。", Me)

                ' The row index is saved because c1fg_rsvlbl_Show rebuilds every row, and that
                ' clears the selection.
                Dim rsvlbl_row As Integer = c1fg_rsvlbl.Row

                c1fg_rsvlbl_Show()

                c1fg_rsvlbl.Row = rsvlbl_row

                is_change_reserve = True

            End If
        End If

    End Sub
#End Region

#Region "予約ラベルマスタ 削除ボタンクリック"
    Private Sub btn_rsvlbl_delete_Click(sender As Object, e As EventArgs) Handles btn_rsvlbl_delete.Click
        W.CommonModule.EraseNotice()

        With c1fg_rsvlbl

            If .Row < .Rows.Fixed Then
                MessageBox.Show("選択されていません。", "削除処理", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' At least one data row must remain, so deleting the only label is refused.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show("マスター項目は１つ以上必要なため削除できません。", "削除処理", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim rsvlbl_name As String = CStr(.Item(.Row, "name"))

            If MessageBox.Show("「" + rsvlbl_name + "」を削除します。よろしいですか？", "削除処理", MessageBoxButtons.OKCancel,
                                MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                Dim dr_rsvlbl As DataRow = dt_Reserve.Select("no = " + CStr(CInt(.Item(.Row, "no"))))(0)
                ' Rows.Remove takes the row out of the table entirely rather than marking it
                ' deleted, so later Selects and the save do not see it.
                dt_Reserve.Rows.Remove(dr_rsvlbl)

                Dim dra() As DataRow = dt_Reserve.Select(Nothing, "sort_no")
                ' Closes the gap left by the deleted row: sort_no values 1, 2, 3, 4 with 2 removed
                ' become 1, 2, 3.
                For i As Integer = 0 To dra.Count - 1
                    dra(i)("sort_no") = i + 1
                Next

                Dim now_row As Integer = .Row

                c1fg_rsvlbl_Show()

                ' The selection is placed using the index the deleted row had before the rebuild.
                W.CommonModule.SelectNearRow(now_row, c1fg_rsvlbl)

                W.CommonModule.ShowNotice("「" + rsvlbl_name + "」を削除しました。", Me)

                is_change_reserve = True

            End If
        End With

    End Sub
#End Region

#Region "予約ラベルマスタ 予約ラベル入替"
    '入替後の表示順を入れ替え
    Private Sub c1fg_rsvlbl_AfterDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_rsvlbl.AfterDragRow

        ' This local variable takes the name of the form's grid field and refers to the grid that
        ' raised the event.
        Dim c1fg_rsvlbl As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        Dim sort_no As Integer = 1
        Dim rsvlbl_no As Integer

        ' Walks the data rows in their new visual order and writes 1, 2, 3… to both the DataTable
        ' and the grid. For example, the order no 5, 2, 7 gives 5 sort 1, 2 sort 2 and 7 sort 3.
        For i As Integer = c1fg_rsvlbl.Rows.Fixed To c1fg_rsvlbl.Rows.Count - 1
            rsvlbl_no = CInt(c1fg_rsvlbl.Item(i, "no"))
            dt_Reserve.Select("no = " + CStr(rsvlbl_no))(0).Item("sort_no") = sort_no
            c1fg_rsvlbl.Item(i, "rsvlbl_sort_no") = sort_no
            sort_no = sort_no + 1
        Next

        is_change_reserve = True

    End Sub
#End Region

#Region "予約ラベルマスタ 一覧ダブルクリック"
    Private Sub c1fg_rsvlbl_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_rsvlbl.DoubleClick
        ' The edit handler runs only when the double-click lands on a data row, not on a header
        ' row or empty space below the rows.
        If c1fg_rsvlbl.MouseRow >= c1fg_rsvlbl.Rows.Fixed AndAlso c1fg_rsvlbl.MouseRow < c1fg_rsvlbl.Rows.Count Then
            btn_rsvlbl_edit_Click(Me.btn_rsvlbl_edit, Nothing)
        End If
    End Sub
#End Region

#Region "ここから更新処理に関するロジック"

    ''' <summary>
    ''' 予約ラベルマスタの更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function master_reserve_label_Update() As Boolean

        ' Assigning to the function name sets its return value; it stays False unless the commit
        ' is reached.
        master_reserve_label_Update = False
        Using sqlConnection1 As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
            Dim cmd As SqlClient.SqlCommand = sqlConnection1.CreateCommand

            sqlConnection1.Open()
            ' The delete and all inserts share this transaction, so the table is either fully
            ' replaced or left unchanged.
            cmd.Transaction = sqlConnection1.BeginTransaction
            Try
                'マスタ削除
                cmd.CommandText = "DELETE " + W.ClsConst.MST_RESERVE_LABEL
                ' With no WHERE clause, this removes every row in the table.
                cmd.ExecuteNonQuery()

                'マスタ追加
                Dim sql_reserve As New StringBuilder
                sql_reserve.Append("INSERT INTO " + W.ClsConst.MST_RESERVE_LABEL)
                sql_reserve.Append(" (no")
                sql_reserve.Append(", name")
                sql_reserve.Append(", cl_no")
                sql_reserve.Append(", sort_no")
                sql_reserve.Append(") VALUES (")
                ' The fixed row is always saved with no 0, an empty name and zeros for cl_no and
                ' sort_no.
                sql_reserve.Append("0")
                sql_reserve.Append(",''")
                sql_reserve.Append(",0")
                sql_reserve.Append(",0")
                sql_reserve.Append(")")

                cmd.CommandText = sql_reserve.ToString
                cmd.ExecuteNonQuery()

                '予約ラベル
                cmd.CommandText = reserve_log_toString()
                ' The insert batch is empty only when the DataTable has no rows, and then only the
                ' fixed row is saved.
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                cmd.Transaction.Commit()
                master_reserve_label_Update = True

            Catch ex As Exception
                ' After rollback the DataTable and the change flag are left as they were, so the
                ' user can try again.
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                master_reserve_label_Update = False
            End Try
            sqlConnection1.Close()
        End Using
        Return master_reserve_label_Update
    End Function

    ''' <summary>
    ''' Builds one INSERT per DataTable row in sort_no order, written back to back as a single
    ''' batch. Numbers come from CInt, and the name's single quotes are doubled, so O'Neil is
    ''' written as 'O''Neil'.
    ''' </summary>
    Private Function reserve_log_toString() As String
        Dim LogStr As New StringBuilder

        '予約ラベル
        Dim drReserve() As DataRow = dt_Reserve.Select(Nothing, "sort_no")
        For Each mst_row As DataRow In drReserve
            Dim reserve_no As Integer = CInt(mst_row("no"))
            Dim reserve_name As String = CStr(mst_row("name"))
            Dim cl_no As Integer = CInt(mst_row("cl_no"))
            Dim sort_no As Integer = CInt(mst_row("sort_no"))
            LogStr.Append("INSERT INTO " + W.ClsConst.MST_RESERVE_LABEL)
            LogStr.Append(" (no")
            LogStr.Append(", name")
            LogStr.Append(", cl_no")
            LogStr.Append(", sort_no")
            LogStr.Append(") VALUES (")
            LogStr.Append(reserve_no)
            LogStr.Append(",'" + Replace(reserve_name, "'", "''") + "'")
            LogStr.Append("," + CStr(cl_no))
            LogStr.Append("," + CStr(sort_no))
            LogStr.Append(")")
        Next

        Return LogStr.ToString

    End Function
#End Region

End Class
