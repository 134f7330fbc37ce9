' Lets the user maintain a master table of rows with an install line number, item number, work
' name and display order. The rows are loaded into result_DataTable and edited only there until OK
' is pressed. Add, edit, delete and row drag each change result_DataTable first and then rebuild
' the grid from it through DisplayGrid, so the table, not the grid, holds the data. OK writes
' everything back in one transaction: current database rows are compared with the table to choose
' deletes and inserts, and then updates are applied. The owner form is hidden while the dialog is
' open.
Option Strict On

Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports W

Public Class DialogPvntPrtFilaKensaCo

    ''' <summary>
    ''' Working copy of the master rows, passed as the same object to the add/edit dialog. Deleted
    ''' rows are dropped with Rows.Remove, so they carry no Deleted state and deletions are found
    ''' only by comparing with the database in MakeInsertOrDeleteDataList.
    ''' </summary>
    Dim result_DataTable As DataTable = New DataTable
    ''' <summary>
    ''' Set true after any add, edit, delete or drag; Cancel asks for confirmation only when it is
    ''' true.
    ''' </summary>
    Dim frm_edited As Boolean = False

    Private Sub DialogPvntPrtFilaKensa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '①データ取得
        Dim sda As New System.Data.SqlClient.SqlDataAdapter(ap.bcw & ClsConst.MST_PVNT_PRT_FILA_KENSA_CO, ClsConst.CONN_STR_1)
        ' Finally disposes the adapter even when Fill throws; the exception still leaves Load.
        Try
            sda.Fill(result_DataTable)
        Finally
            sda.Dispose()
        End Try

        'フィルグリッドの設定
        'VBの場合はC1FlexGridの型が合わないため、ここで再設定を行う

        Dim c1fg_fila_kensa_co_tmp As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_fila_kensa_co
        W.CommonModule.SetC1FlexGridBase(c1fg_fila_kensa_co_tmp)
        c1fg_fila_kensa_co = c1fg_fila_kensa_co_tmp

        W.CommonModule.SetC1RowGlyph(c1fg_fila_kensa_co)
        c1fg_fila_kensa_co.Rows(0).Height = 20
        c1fg_fila_kensa_co.Rows.DefaultSize = 50

        '②データ表示
        DisplayGrid()

    End Sub

    Private Sub DialogPvntPrtFilaKensa_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Assumes the dialog was opened with an owner; if Me.Owner is Nothing this throws.
        Me.Owner.Visible = False
    End Sub

    Private Sub DialogPvntPrtFilaKensa_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close path (OK, Cancel or the window's close box), so the owner always
        ' becomes visible again.
        Me.Owner.Visible = True
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes a modal form, so the dialog stays open when the user answers No
    ''' or updateData fails, and the user can retry or cancel.
    ''' </summary>
    Private Sub DialogFilaKensaCo_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        W.CommonModule.EraseNotice()

        '①確認メッセージ
        If MessageBox.Show(ap.jfs, ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            '②DB更新
            If updateData() = True Then

                '③ウィンドウクローズ
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub


    Private Sub DialogFilaKensaCo_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        W.CommonModule.EraseNotice()

        ' OrElse short-circuits, so with no edits the question is never shown.
        If frm_edited = False _
            OrElse MessageBox.Show(ap.Ο, ap.bci, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from result_DataTable. It removes rows from the end until only fixed rows
    ''' remain, then adds one row per DataRow in display-order sequence, so the grid order follows
    ''' the numbers stored in the table.
    ''' </summary>
    Private Sub DisplayGrid()

        While c1fg_fila_kensa_co.Rows.Count - 1 >= c1fg_fila_kensa_co.Rows.Fixed
            c1fg_fila_kensa_co.RemoveItem()
        End While

        ' ap.ixx is also used as a column name, so as a sort expression it orders ascending.
        For Each result_Row In result_DataTable.Select(Nothing, ap.ixx)

            ' These CType conversions throw if a field is DBNull.
            Dim install_line_no As Integer = CType(result_Row(ap.ixv), Integer)
            Dim line_item_no As String = CType(result_Row(ap.ixw), String)
            Dim work_name As String = CType(result_Row(ap.egy), String)
            Dim disp_no As Integer = CType(result_Row(ap.ixx), Integer)

            'データセットの行
            Dim DataSet_Row As Object() = New Object() {"", install_line_no, line_item_no, work_name, disp_no}

            'グリッドにデータ行追加
            c1fg_fila_kensa_co.AddItem(DataSet_Row)

        Next

    End Sub

    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click

        W.CommonModule.EraseNotice()

        'ダイアログを開く

        If New DialogPvntFilaKensaCoAddEdit(result_DataTable, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'フィルグリッド表示へ
            DisplayGrid()
            c1fg_fila_kensa_co.Row = c1fg_fila_kensa_co.Rows.Count - 1

            W.CommonModule.ShowNotice(ap.bfa, Me)

            frm_edited = True

        End If

    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click

        W.CommonModule.EraseNotice()

        'ダイアログを開く
        If c1fg_fila_kensa_co.Row < c1fg_fila_kensa_co.Rows.Fixed Then
            ' Row is below Rows.Fixed when no data row is selected, so editing stops with a
            ' notice.
            MessageBox.Show(ap.bep, ap.bex, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The display order identifies the record. Index (0) expects at least one match; an empty
        ' Select result would throw IndexOutOfRangeException.
        Dim disp_no As Integer = CType(c1fg_fila_kensa_co.Item(c1fg_fila_kensa_co.Row, ap.ixx), Integer)
        Dim result_Row = result_DataTable.Select(ap.jfr & CStr(disp_no))(0)

        If New DialogPvntFilaKensaCoAddEdit(result_DataTable, result_Row).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            DisplayGrid()

            ' After the rebuild, the row is found by its display-order value, so the selection
            ' follows the record even if its position in the grid changed.
            c1fg_fila_kensa_co.Row = c1fg_fila_kensa_co.FindRow(result_Row(ap.ixx), c1fg_fila_kensa_co.Rows.Fixed, c1fg_fila_kensa_co.Cols(ap.ixx).Index, True)

            W.CommonModule.ShowNotice(ap.bez, Me)

            frm_edited = True

        End If

    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click

        W.CommonModule.EraseNotice()

        With c1fg_fila_kensa_co

            '明細行が無い場合
            If .Row < .Rows.Fixed Then
                MessageBox.Show(ap.bep, ap.beq, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            '1行しか無い場合は削除を許可しない
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(ap.ber, ap.beq, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If


            ' The work name from column ap.bef is used in both the confirmation text and the
            ' notice text.
            Dim work_name As String = CType(.Item(.Row, ap.bef), String)
            If MessageBox.Show(ap.bes & work_name & ap.bet, ap.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                Dim disp_no_col As String = ap.ixx
                ' The filter is the column name, ap.beo and the selected row's display order.
                Dim result_Row As DataRow = result_DataTable.Select(disp_no_col & ap.beo & CInt(.Item(.Row, disp_no_col)))(0)
                result_DataTable.Rows.Remove(result_Row)

                ' Renumbers the remaining rows 1..n in the order of this sort. If that sort is
                ' ascending, orders 1,3,4 left after deleting 2 become 1,2,3.
                Dim sorted_Rows As DataRow() = result_DataTable.Select(Nothing, disp_no_col & ap.bev)
                For i As Integer = 0 To sorted_Rows.Count - 1
                    sorted_Rows(i).Item(disp_no_col) = i + 1
                Next

                ' The old index is kept so SelectNearRow can pick a nearby row; after the removal
                ' that index may be past the end.
                Dim tmp_row As Integer = .Row
                DisplayGrid()
                W.CommonModule.SelectNearRow(tmp_row, c1fg_fila_kensa_co)

                W.CommonModule.ShowNotice(ap.bes & work_name & ap.bew, Me)

                frm_edited = True

            End If

        End With

    End Sub

    ''' <summary>
    ''' Negates every display order in both grid and table before the drag. AfterDragRow can then
    ''' assign new positive numbers while still finding each record by its old, now negative, value
    ''' without hitting a row it has already renumbered.
    ''' </summary>
    Private Sub c1fg_fila_kensa_co_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_fila_kensa_co.BeforeDragRow
        Dim grid As C1FlexGrid = CType(sender, C1FlexGrid)
        Dim col_no As String = ap.ixx
        For i As Integer = grid.Rows.Fixed To grid.Rows.Count - 1
            grid.Item(i, col_no) = 0 - CInt(grid.Item(i, col_no))
        Next
        For Each result_Row As DataRow In result_DataTable.Rows
            result_Row(col_no) = 0 - CInt(result_Row(col_no))
        Next
    End Sub

    ''' <summary>
    ''' Renumbers rows by their new grid position. Example: orders 1,2,3 become -1,-2,-3; after row
    ''' 3 is dragged to the top the grid holds -3,-1,-2; the loop sets the row with -3 to 1, -1 to 2
    ''' and -2 to 3.
    ''' </summary>
    Private Sub c1fg_fila_kensa_co_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_fila_kensa_co.AfterDragRow
        Dim grid As C1FlexGrid = CType(sender, C1FlexGrid)
        Dim col As String = ap.ixx
        Dim result_Row As DataRow

        For i As Integer = grid.Rows.Fixed To grid.Rows.Count - 1
            Dim j As Integer = CInt(grid.Item(i, col))
            grid.Item(i, col) = 1 + i - grid.Rows.Fixed
            ' j is still negative and unique, so this lookup finds exactly the record for this
            ' grid row.
            result_Row = result_DataTable.Select(col & ap.beo & j)(0)
            result_Row(col) = 1 + i - grid.Rows.Fixed
        Next

        frm_edited = True
    End Sub

    Private Sub c1fg_fila_kensa_co_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_fila_kensa_co.DoubleClick
        ' Reuses the edit handler, including its no-selection check.
        btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub

    ''' <summary>
    ''' データベース更新処理
    ''' </summary>
    Private Function updateData() As Boolean

        ' Returns true only after commit. A failure inside the transaction is rolled back and
        ' shown, and False keeps the dialog open.
        Dim isOk As Boolean = False

        '投入するデータがあるかチェック
        Dim update_lineno_array As New System.Collections.Generic.List(Of Integer)
        Dim delete_lineno_array As New System.Collections.Generic.List(Of Integer)
        ' Fills the two lists from a fresh database read.
        MakeInsertOrDeleteDataList(update_lineno_array, delete_lineno_array)

        '①データベース接続オープン
        Dim con As New SqlConnection(ClsConst.CONN_STR_1)
        ' Failures in Open or BeginTransaction are outside the inner Catch, so they propagate to
        ' the caller after Finally disposes the connection.
        Try

            Dim cmd As SqlCommand = con.CreateCommand
            con.Open()
            ' All statements run on this one command and transaction, so delete, insert and update
            ' commit or roll back together.
            cmd.Transaction = con.BeginTransaction

            Try

                '②マスタ削除
                AddMasterParameters(cmd, delete_lineno_array, update_lineno_array)
                cmd.CommandText = createMasterDelete(delete_lineno_array)
                ' An empty string means there is nothing to execute; running an empty CommandText
                ' would fail.
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                '②マスタ投入
                cmd.CommandText = createMasterInsert(update_lineno_array)
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                '②マスタ更新
                cmd.CommandText = createMasterUpdate(result_DataTable.Select(ap.jfq))
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                'コミット
                cmd.Transaction.Commit()
                isOk = True

            Catch ex As Exception
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                isOk = False
            End Try

            con.Close()

        Finally
            con.Dispose()
        End Try

        Return isOk

    End Function

    ''' <summary>
    ''' 投入・削除データリストを生成
    ''' </summary>
    Private Sub MakeInsertOrDeleteDataList( _
        ByRef update_lineno_array As System.Collections.Generic.List(Of Integer), _
        ByRef delete_lineno_array As System.Collections.Generic.List(Of Integer))

        '必要な投入データの抽出
        Dim sda As New System.Data.SqlClient.SqlDataAdapter(ap.bcw & ClsConst.MST_PVNT_PRT_FILA_KENSA_CO, ClsConst.CONN_STR_1)
        Dim get_table As New DataTable
        Try
            sda.Fill(get_table)
        Finally
            sda.Dispose()
        End Try

        ' Each database line number still found in result_DataTable goes to the update list, and
        ' any other goes to the delete list. Example: database has 1,2,3 and the table has 1 and
        ' 3, giving update [1,3] and delete [2].
        For Each get_row As DataRow In get_table.Rows
            Dim install_lineno As Integer = CType(get_row(ap.ixv), Integer)

            If result_DataTable.Select(ap.jfk & install_lineno).Length <> 0 Then
                update_lineno_array.Add(install_lineno)
            Else
                delete_lineno_array.Add(install_lineno)
            End If
        Next

    End Sub

    ''' <summary>
    ''' マスタ更新SQL生成
    ''' </summary>
    Private Function createMasterUpdate(ByVal insert_rows() As DataRow) As String

        ' Builds one statement per row and appends them all into a single batch; an empty array
        ' yields "", which updateData skips.
        Dim sql As New System.Text.StringBuilder

        For Each row As DataRow In insert_rows

            Dim line_item_no As String = CType(row(ap.ixw), String)
            Dim work_name As String = CType(row(ap.egy), String)
            Dim disp_no As Integer = CType(row(ap.ixx), Integer)

            sql.Append(ap.bcn & ClsConst.MST_PVNT_PRT_FILA_KENSA_CO)                                                          'テーブル更新（update文)
            sql.Append(ap.jfh)                                                                                          'セット移行
            sql.Append(ap.jfi)                                                                                          '品番
            sql.Append(ap.jfj)                                                                                          '作業名
            sql.Append(ap.bcq)                   'set文
            ' Doubling single quotes keeps an apostrophe in the value from ending the SQL literal.
            sql.Append(ap.bcr & Replace(line_item_no, "'", "''") & ap.bcr)                                              '設置場所
            sql.Append(ap.bel & Replace(work_name, "'", "''") & ap.bcr)                                                 '作業名
            ' The display order is an Integer, so it is appended as digits without quotes.
            sql.Append(ap.bcs & CStr(disp_no))                                                                          '表示順番
            sql.Append(ap.bct)                                                                                          '改行

        Next

        Return sql.ToString

    End Function

End Class
