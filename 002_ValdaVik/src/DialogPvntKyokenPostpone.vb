''' <summary>
''' A dialog for maintaining a list of items kept in a database table, with each item holding a sort
''' number. On load, the rows are read into the DataTable dt and shown in the C1FlexGrid. Add, Edit,
''' Delete and row dragging change only dt, then rebuild the grid from it. Add and Edit pass dt to
''' DialogPvntKyokenPostPoneAddEdit, which makes the change. OK replaces the stored rows with the
''' contents of dt in a single transaction: it deletes them, then inserts them in sort order.
''' </summary>
Public Class DialogPvntKyokenPostpone

#Region "メンバ変数－全般"
    ''' <summary>
    ''' Working copy of the rows, shared with the add/edit dialog. Nothing reaches the database
    ''' until OK, and the grid is always rebuilt from this table, never edited directly.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Set by add, edit, delete and drag, and read only by Cancel, which asks for confirmation only
    ''' when this is True.
    ''' </summary>
    Private is_modify As Boolean = False
#End Region

#Region ""
    Private Sub DialogPvntKyokenPostpone_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            'Grid初期処理
            W.CommonModule.SetC1FlexGridBase(c1fg)
            W.CommonModule.SetC1RowGlyph(c1fg)

            'Gridへデータセット
            '-----------------------------------------------------------------------------
            ' データベースからのデータ取得準備
            '-----------------------------------------------------------------------------
            Using sqlCon As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                sqlCon.Open()
                Dim sqlCmd As SqlClient.SqlCommand = sqlCon.CreateCommand
                sqlCmd.CommandText = W.ap.bcw() & W.ad.i & W.ap.bcx()
                ' detail_reference reads the first three columns by position, so the column order
                ' returned here decides what each grid column shows.
                dt.Load(sqlCmd.ExecuteReader)
            End Using

            '-----------------------------------------------------------------------------
            ' データのグリッドへの設定
            '-----------------------------------------------------------------------------
            detail_reload()

            'レコードがあれば先頭行を選択状態にする
            '------------------------------------------------------
            If c1fg.Rows.Count > c1fg.Rows.Fixed Then
                ' Rows.Fixed is also the index of the first data row, so with one fixed row this
                ' selects row 1.
                c1fg.Row = c1fg.Rows.Fixed
            End If
        Catch ex As Exception
            ' With OK disabled after a failed load, a partly filled dt cannot be written back by
            ' OK, which deletes before it inserts.
            MessageBox.Show(ex.Message)
            btn_ok.Enabled = False
        End Try
    End Sub
    Private Sub DialogPvntKyokenPostpone_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Puts the initial focus on btn_dummy rather than on a working button.
        btn_dummy.Focus()
    End Sub
#End Region

#Region "Ok"
    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        ' Each handler first clears the notice left by the previous action.
        W.CommonModule.EraseNotice()

        '確認メッセージ
        If MessageBox.Show(W.ap.bcj(), W.ap.bck(), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then


            '-----------------------------------------------------------------------------------
            '登録処理
            '-----------------------------------------------------------------------------------
            Try
                Dim sb As New System.Text.StringBuilder
                Dim item_values As New List(Of String)

                ' Sorting by the same expression as the grid makes the insert order match the
                ' order the user sees.
                Dim rows() As DataRow = dt.Select(Nothing, W.ap.bcl())

                '登録処理用の文字列を作成
                '----------------------------------------------------------
                For i As Integer = 0 To rows.Length - 1
                    Dim row As DataRow = rows(i)

                    ' The item text goes through a SQL parameter, and its index in item_values
                    ' matches the suffix i of @rtc_item{i}.
                    Dim rtc_item As String = CType(row.Item(W.ap.bcm()), String)
                    item_values.Add(rtc_item)
                    ' The sort number, unlike the item text, is appended to the SQL text as a
                    ' literal.
                    Dim rtc_sort As Integer = CType(row.Item(W.ap.bcl()), Integer)

                    sb.Append(W.ap.bcn() & W.ad.i)
                    sb.Append(W.ap.bco())
                    sb.Append(W.ap.bcm())
                    sb.Append(W.ap.bcp())
                    sb.Append(W.ap.bcq())
                    ' With three rows the batch refers to @rtc_item0, @rtc_item1 and @rtc_item2.
                    sb.Append("@rtc_item" & i.ToString())
                    sb.Append(W.ap.bcs() & rtc_sort)
                    sb.Append(W.ap.bct())
                Next

                Using sqlCon As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                    sqlCon.Open()
                    ' The delete and the insert share one transaction. If either one throws,
                    ' Commit is skipped and the Using block closes the connection, so the delete
                    ' is not kept.
                    Dim sqlCmd As SqlClient.SqlCommand = sqlCon.CreateCommand
                    'トランザクション
                    sqlCmd.Transaction = sqlCon.BeginTransaction

                    '削除
                    '----------------------------------------------------
                    sqlCmd.CommandText = W.ap.bcu() & W.ad.i & W.ap.bcv()
                    sqlCmd.ExecuteNonQuery()

                    '登録
                    '----------------------------------------------------
                    sqlCmd.CommandText = sb.ToString
                    ' k runs over the same range as i above, so each placeholder gets exactly one
                    ' value.
                    For k As Integer = 0 To item_values.Count - 1
                        sqlCmd.Parameters.AddWithValue("@rtc_item" & k.ToString(), item_values(k))
                    Next
                    sqlCmd.ExecuteNonQuery()

                    'コミット
                    sqlCmd.Transaction.Commit()
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' On failure the dialog stays open with no DialogResult, so the user can retry or
                ' cancel.
                Exit Sub
            End Try

            '閉じる
            '------------------------------------------------------------------
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub
#End Region

#Region ""
    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()

        '確認メッセージ
        '----------------------------------------------------------------
        If is_modify = True AndAlso _
                    MessageBox.Show(W.ap.Ο(), W.ap.bci(), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

            ' Answering No keeps the dialog open. With no pending changes, Cancel closes without
            ' asking.
            Exit Sub
        End If

        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "Gridにデータを設定"
    ''' <summary>
    ''' Rebuilds the grid from dt and updates the Edit and Delete buttons. Callers that care about
    ''' the selection must restore it themselves afterwards.
    ''' </summary>
    Private Sub detail_reload()

        '-------------------------------------------------------------
        ' grid設定
        '-------------------------------------------------------------
        c1fg.BeginUpdate()

        '雛型行を残し、rowを削除
        '-----------------------------------------------------------------
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1
            ' The loop runs once per data row, for example four times with one fixed and four data
            ' rows. Each RemoveItem call removes one row, leaving only the fixed rows.
            c1fg.RemoveItem()
        Next

        c1fg.EndUpdate()

        ' detail一覧へ情報を取り込み
        detail_reference()

        'ボタンのEnable状態をControll
        '-----------------------------------------------------------------
        If c1fg.Rows.Count > c1fg.Rows.Fixed Then
            ' Edit and Delete are available only when at least one data row exists.
            btn_edit_item.Enabled = True
            btn_delete_item.Enabled = True
        Else
            btn_edit_item.Enabled = False
            btn_delete_item.Enabled = False
        End If
    End Sub
#End Region

#Region "詳細一覧へ情報を取り込み"
    Private Sub detail_reference()

        c1fg.BeginUpdate()
        '項目を取得
        Dim rows() As DataRow = dt.Select(Nothing, W.ap.bcl())
        For i As Integer = 0 To rows.Length - 1
            Dim row As DataRow = rows(i)
            Dim item(3) As Object

            ' Grid column 0 gets an empty value, and grid columns 1 to 3 take DataTable columns 0
            ' to 2.
            item(0) = ""
            item(1) = row(0)
            item(2) = row(1)
            item(3) = row(2)

            c1fg.AddItem(item)
        Next
        c1fg.EndUpdate()

    End Sub
#End Region

#Region "Add"
    Private Sub btn_add_item_Click(sender As System.Object, e As System.EventArgs) Handles btn_add_item.Click
        W.CommonModule.EraseNotice()

        '項目追加画面に遷移
        '-------------------------------------------------------------------------
        Using dialog As DialogPvntKyokenPostPoneAddEdit = New DialogPvntKyokenPostPoneAddEdit(dt, Nothing)
            Dim res As DialogResult
            res = dialog.ShowDialog(Me)

            If res = Windows.Forms.DialogResult.OK Then
                detail_reload()

                ' Selects the last grid row after the reload.
                c1fg.Row = c1fg.Rows.Count - 1

                W.CommonModule.ShowNotice(W.ap.kiz(), Me)

                is_modify = True
            End If
        End Using

    End Sub
#End Region

#Region "Edit"
    Private Sub btn_edit_item_Click(sender As System.Object, e As System.EventArgs) Handles btn_edit_item.Click
        W.CommonModule.EraseNotice()

        Dim selected_row As Integer = c1fg.Row
        '先頭行選択時は修正できない
        If selected_row < c1fg.Rows.Fixed Then
            ' Reached when no data row is selected, for example when Row is a fixed row or -1.
            MessageBox.Show(W.ap.kiw(), W.ap.kix(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '選択された行の行番号を取得
        '-------------------------------------------------------------------------------
        Dim row_no As Integer = c1fg.Item(selected_row, W.ap.kij())
        '選択された行の行番号と同じデータ順Noを検索
        '-------------------------------------------------------------------------------
        Dim row_data As DataRow = dt.Select(W.ap.kit() & row_no)(0)

        '項目修正
        '-------------------------------------------------------------------------
        Using dialog As DialogPvntKyokenPostPoneAddEdit = New DialogPvntKyokenPostPoneAddEdit(dt, row_data)
            Dim res As DialogResult
            res = dialog.ShowDialog(Me)

            If res = Windows.Forms.DialogResult.OK Then

                detail_reload()

                ' The reload rebuilds every row, so the previous row index is selected again
                ' explicitly.
                c1fg.Row = selected_row
                '修正
                W.CommonModule.ShowNotice(W.ap.kiy(), Me)
                is_modify = True
            End If
        End Using

    End Sub
#End Region

#Region "Del"
    Private Sub btn_delete_item_Click(sender As Object, e As System.EventArgs) Handles btn_delete_item.Click
        W.CommonModule.EraseNotice()

        '先頭行選択時は修正できない
        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(W.ap.kiq(), W.ap.kir(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim tmp As String = c1fg.Item(c1fg.Row, W.ap.bdf())

        ' Default button is Cancel, so the deletion needs an explicit OK.
        If MessageBox.Show(W.ap.kis(), W.ap.beu(), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            '削除対象の行のDataRowを取得
            Dim delrow As DataRow = dt.Select(W.ap.kit() & CInt(c1fg.Item(c1fg.Row, W.ap.kij())))(0)

            '選択された行を削除
            dt.Rows.Remove(delrow)

            '複数レコードへの適用はコレクションをもつ
            Dim rows() As DataRow = dt.Select(Nothing, W.ap.kiu())

            ' The remaining rows are renumbered 1..n in the order given by W.ap.kiu(). If that
            ' order follows the old numbers, 1, 3 and 4 left after deleting 2 become 1, 2 and 3,
            ' so the sort numbers stay contiguous.
            For j As Integer = 0 To rows.Count - 1
                '削除された行の下がつめる
                rows(j)(W.ap.bcl()) = j + 1
            Next

            'reload
            Dim current As Integer = c1fg.Row
            ' current was read before the reload. SelectNearRow then selects a row near it,
            ' because the row at that index may no longer exist.
            detail_reload()

            W.CommonModule.SelectNearRow(current, c1fg)
            W.CommonModule.ShowNotice(W.ap.kiv(), Me)

            is_modify = True
        End If

    End Sub
#End Region

#Region "grid"
    Private Sub c1fg_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c1fg.MouseDoubleClick
        '固定行ダブルクリックは無視
        If c1fg.MouseRow >= c1fg.Rows.Fixed Then
            ' Reuses the Edit handler, including its selection check. Double-clicks on fixed rows
            ' are ignored.
            btn_edit_item_Click(btn_edit_item, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' After a drag the grid order is the truth. Walking the grid top to bottom finds each DataRow
    ''' by its id and gives it the next sort number from 1 up, so a row dragged to the top gets 1.
    ''' </summary>
    Private Sub c1fg_AfterDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg.AfterDragRow
        'IDで更新
        Dim wk As Integer = 1
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            Dim wd1 As Integer = CInt(c1fg.Item(i, W.ap.kij()))
            ' Takes the first match. The id read from the grid is expected to exist in dt.
            Dim row_data As DataRow = dt.Select(W.ap.kip() & wd1)(0)
            row_data(W.ap.bcl()) = wk
            wk = wk + 1
        Next i
        is_modify = True

        Dim selected_row As Integer = c1fg.Row
        ' Rebuilds the grid in the new order from dt, then restores the selection by index.
        detail_reload()

        c1fg.Row = selected_row
    End Sub
#End Region

End Class
