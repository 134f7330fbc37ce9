' Lets the user maintain a list of template texts, each row holding an id, a name, the text and a
' sort number, kept in the in-memory table dtTpl and shown in the grid c1fg_title. Load fills
' dtTpl from the database, and DisplayData rebuilds the grid from it. Add and edit go through
' DialogEkarteInquiryAddEdit, which receives dtTpl; delete and row dragging change dtTpl here and
' renumber the sort values. Nothing reaches the database until OK, when msPgmTpl runs the delete
' and insert statements in one transaction.
Imports C1.Win.C1FlexGrid
Imports System.Text

Partial Public Class DialogEkarteInquiryTpl

    ''' <summary>
    ''' Working copy of the template rows shared by every handler; the grid is only a view of it and
    ''' is rebuilt from it after each change.
    ''' </summary>
    Dim dtTpl As New System.Data.DataTable
    ''' <summary>
    ''' Set by add, edit, delete and drag so that Cancel asks for confirmation only when something
    ''' was actually changed.
    ''' </summary>
    Dim isModified As Boolean = False

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で、初期化を追加します。

    End Sub

    ''' <summary>
    ''' Controls must be set up before the data is loaded and displayed, because DisplayData relies
    ''' on the grid's configured columns.
    ''' </summary>
    Private Sub DialogEkarteInquiryTpl_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        '初期設定
        InitControls()

        'データ読込
        Using adp As New SqlClient.SqlDataAdapter(RS.ScBnrItbTCol & Util.DbConfig.DbPrefix, Util.DbConfig.ConnectionString)
            adp.Fill(dtTpl)
        End Using

        'データを表示
        DisplayData()
    End Sub

    Private Sub InitControls()

        '各コントロールの共通設定
        Util.CommonFunc.SetC1FlexGridBase(c1fg_title)
        Util.CommonFunc.SetC1RowGlyph(c1fg_title)
        c1fg_title.Rows.DefaultSize = 20
        Util.CommonFunc.TextBoxReadOnly(tbx_tpl)
    End Sub

    Private Sub DialogEkarteInquiryTpl_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        ' Selects the first data row only when one exists; with an empty table the cursor stays on
        ' the fixed rows.
        If c1fg_title.Rows.Count > c1fg_title.Rows.Fixed Then
            c1fg_title.Row = c1fg_title.Rows.Fixed
        End If

    End Sub


    ''' <summary>
    ''' On a Yes answer the changes are saved, and the dialog closes with OK only when the save
    ''' succeeds. After a failure the dialog stays open, so the user can retry or cancel.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As System.EventArgs) Handles btn_ok.Click
        Util.CommonFunc.EraseNotice()


        '確認メッセージ
        If MessageBox.Show(Messages.UpdateConfirmation, Messages.OKCancel, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            If msPgmTpl() Then

                'OK
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        End If


    End Sub


    Private Sub btn_cancel_Click(sender As Object, e As System.EventArgs) Handles btn_cancel.Click
        Util.CommonFunc.EraseNotice()
        '確認メッセージ
        If isModified AndAlso MessageBox.Show(Messages.SecondryCloseConfirmation, Messages.CancelSubmit, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Information, _
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        'キャンセル
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from dtTpl in sort order and enables edit and delete only when at least
    ''' one row exists.
    ''' </summary>
    Private Sub DisplayData()
        '項目一覧
        With c1fg_title

            ' Clears the cursor before the data rows are removed one at a time from the end,
            ' leaving only the fixed rows.
            .Row = -1
            Dim lastNo As Integer = .Rows.Count - 1
            Dim i As Integer
            For i = .Rows.Fixed To lastNo
                .RemoveItem()
            Next

            btn_edit_item.Enabled = False
            btn_delete_item.Enabled = False

            'データの数だけ明細に行を追加する
            Dim rows() As DataRow = dtTpl.Select(Nothing, RS.CBnrItbTCol)
            If rows.Length > 0 Then
                For Each datarow As DataRow In rows

                    'データをひとつ抽出
                    Dim ItemId As Integer = CInt(datarow.Item(RS.CBnrItbIdCol)) 'Id
                    Dim ItemName As String = CType(datarow.Item(RS.CBnrItbScolName), String) '名称
                    Dim TmpItem As String = CType(datarow.Item(RS.CBnrItbTplCol), String) '定型文
                    Dim SortNo As Integer = CInt(datarow.Item(RS.CBnrItbTCol)) 'ソート番号

                    'データを項目一覧に表示

                    Dim datarows() As Object = {"", ItemId, ItemName, TmpItem, SortNo}
                    ' The leading empty value fills the grid's first column, so id, name, text and
                    ' sort number land in the columns after it.
                    .AddItem(datarows)
                Next
                btn_edit_item.Enabled = True
                btn_delete_item.Enabled = True
            End If

        End With
    End Sub

    ''' <summary>
    ''' 行追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_add_item_Click(sender As Object, e As System.EventArgs) Handles btn_add_item.Click
        Util.CommonFunc.EraseNotice()

        ' The add dialog writes into dtTpl itself; on OK the list is redrawn and the cursor moved
        ' to the last row.
        With c1fg_title

            '追加画面モーダル表示
            If New DialogEkarteInquiryAddEdit(dtTpl, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                '一覧再表示
                DisplayData()

                '最終行にカーソルを移す
                .Row = .Rows.Count - 1
                Util.CommonFunc.ShowNotice(Messages.NemRegisterCompleted, Me)

                '2次クローズの確認メッセージ表示制御
                isModified = True

            End If
        End With
    End Sub

    ''' <summary>
    ''' 行編集
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_edit_item_Click(sender As Object, e As System.EventArgs) Handles btn_edit_item.Click
        Util.CommonFunc.EraseNotice()
        With c1fg_title

            ' A cursor on a fixed row means no item is selected, so nothing is edited.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(Messages.EditTargetSelectionMessage, Messages.CheckSelection, _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'キー項目取得
            Dim id As Integer = CInt(.Item(.Row, RS.CBnrItbTCol))

            'テーブルに存在するキー項目を持つ行取得
            Dim dr As DataRow = dtTpl.Select(RS.CBnrItbTWhere & CStr(id))(0)

            '編集画面モーダル表示
            If New DialogEkarteInquiryAddEdit(dtTpl, dr).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                '一覧再表示
                DisplayData()

                '編集した行にカーソルを移す
                .Row = .FindRow(dr.Item(RS.CBnrItbTCol), .Rows.Fixed, .Cols(RS.CBnrItbTCol).Index, True)
                ' The cursor follows the edited DataRow by searching the grid for that row's
                ' current sort value, because its position may have changed after the edit.
                Util.CommonFunc.ShowNotice(Messages.NemUpdateCompleted, Me)

                '2次クローズの確認メッセージ表示制御
                isModified = True

            End If
        End With

    End Sub

    ''' <summary>
    ''' Deletes the selected row from dtTpl only and renumbers the rest; the database is not touched
    ''' until OK.
    ''' </summary>
    Private Sub btn_delete_item_Click(sender As System.Object, e As System.EventArgs) Handles btn_delete_item.Click
        Util.CommonFunc.EraseNotice()
        'メッセージ表示(ＯＫ)
        With c1fg_title
            If .Row < .Rows.Fixed Then
                MessageBox.Show(Messages.EditTargetSelectionMessage, Messages.CheckDeleteSelection, _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim DeleteItem As String = CStr(.Item(.Row, RS.CGridNameCol))
            Dim result = MessageBox.Show(Messages.DeletePane1 & DeleteItem & Messages.DeletePane2, Messages.ConfirmDelete, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            If result = Windows.Forms.DialogResult.OK Then

                '選択されている行と同一のソート番号を持つ行を削除
                Dim selectKey As String = RS.CBnrItbTCol
                ' Finds the DataRow whose sort value equals the selected grid row's value;
                ' Rows.Remove takes it out of the table entirely rather than marking it deleted.
                Dim targetRow As DataRow = dtTpl.Select(selectKey & Messages.OperatorEqual & CStr(CInt(.Item(.Row, selectKey))))(0)
                dtTpl.Rows.Remove(targetRow)

                'ソート番号の書き直し処理
                Dim bfTRows() As DataRow = dtTpl.Select(Nothing, selectKey & Messages.OrderAsc)

                ' Closes the gap in sort numbers, e.g. with rows 1,2,3,4 and row 2 deleted, the
                ' remaining 1,3,4 become 1,2,3.
                For i = 0 To bfTRows.Count - 1

                    bfTRows(i)(selectKey) = i + 1

                Next


                '再表示
                Dim row As Integer = .Row
                ' The old cursor row is saved before redisplay so the cursor can be placed near
                ' where the deleted row was.
                DisplayData()

                'カーソルを移す
                Util.CommonFunc.SelectNearRow(row, c1fg_title)

                '完了メッセージ
                Util.CommonFunc.ShowNotice(Messages.DeletePane1 & DeleteItem & Messages.DeleteCompleted, Me)
                '2次クローズの確認メッセージ表示制御
                isModified = True
            End If
        End With


    End Sub

    ''' <summary>
    ''' Shows the current row's template text in the read-only text box, or leaves the box empty
    ''' when no data row is selected.
    ''' </summary>
    Private Sub c1fg_title_SelChange(sender As Object, e As System.EventArgs) Handles c1fg_title.SelChange
        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        With c1fg
            Dim nowMaxTmp As Integer = .Row
            tbx_tpl.Clear()
            If nowMaxTmp >= .Rows.Fixed Then
                tbx_tpl.Text = CStr(.Item(nowMaxTmp, RS.CGridTplCol))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Negates every sort value in the grid and in dtTpl before the drag, so the positive numbers
    ''' assigned afterwards cannot collide with an old value still being looked up.
    ''' </summary>
    Private Sub c1fg_title_BeforeDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_title.BeforeDragRow
        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        Dim col As String = RS.CBnrItbTCol
        Dim i As Integer
        For i = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            c1fg.Item(i, col) = CInt(c1fg.Item(i, col)) * -1
        Next
        For Each dr As DataRow In dtTpl.Rows
            dr.Item(col) = CInt(dr.Item(col)) * -1
        Next
    End Sub

    ''' <summary>
    ''' Renumbers rows 1..n in their new grid order, using each row's old negated value to find its
    ''' DataRow. Example: values 1,2,3 become -1,-2,-3; after dragging the last row to the top the
    ''' grid reads -3,-1,-2. The row with -3 gets 1, then -1 gets 2, then -2 gets 3. Without the
    ''' negation, the row first assigned 1 could be found again by a later lookup for value 1.
    ''' </summary>
    Private Sub c1fg_title_AfterDragRow(sender As Object, _
                                        e As C1.Win.C1FlexGrid.DragRowColEventArgs) _
                                        Handles c1fg_title.AfterDragRow
        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        Dim col As String = RS.CBnrItbTCol

        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1

            Dim get_otid As Integer = CInt(c1fg.Item(i, col))
            c1fg.Item(i, col) = i - c1fg.Rows.Fixed + 1
            dtTpl.Select(col & Messages.OperatorEqual & CStr(get_otid))(0).Item(col) = 1 + i - c1fg.Rows.Fixed

        Next
        isModified = True
    End Sub

    Private Sub c1fg_title_DoubleClick(sender As Object, e As System.EventArgs) Handles c1fg_title.DoubleClick

        ' Double-click reuses the edit button's handler, including its check that a data row is
        ' selected.
        btn_edit_item_Click(btn_edit_item, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' 最終的なOK処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function msPgmTpl() As Boolean

        ' The function name holds the return value; it stays False unless every step through the
        ' commit succeeds.
        msPgmTpl = False

        Dim PDelRows = New List(Of Integer)
        Dim TDelRows = New List(Of Integer)

        'データベース更新
        Try
            '見積区分一覧　削除対象を選定
            SelectDeleteTargets(PDelRows, TDelRows)

            ' The deletes and the insert share one transaction. An exception before Commit leaves
            ' the transaction uncommitted when the connection is disposed, and the catch reports
            ' the error and returns False.
            Using cn As New SqlClient.SqlConnection(Util.DbConfig.ConnectionString)
                Dim cm As SqlClient.SqlCommand = cn.CreateCommand
                cn.Open()

                'トランザクション開始
                cm.Transaction = cn.BeginTransaction()

                '見積区分一覧　削除
                cm.CommandText = gDeleteSortKeyCreate(TDelRows)
                ' Each statement builder may return an empty string when it has nothing to do, and
                ' that statement is then skipped.
                If cm.CommandText <> String.Empty Then
                    cm.ExecuteNonQuery()
                End If

                cm.CommandText = gDeleteKeyCreate(PDelRows)
                If cm.CommandText <> String.Empty Then
                    cm.ExecuteNonQuery()
                End If

                '見積区分一覧　追加
                cm.CommandText = CreateInsertSql(dtTpl.Select(RS.CBnrItbInsertFilter))
                If cm.CommandText <> String.Empty Then
                    cm.ExecuteNonQuery()
                End If

                cm.Transaction.Commit()
            End Using

            msPgmTpl = True

        Catch ex As Exception
            MessageBox.Show(Messages.DemagedData & ex.Message, Messages.AttentionCapital, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'エラー時
            msPgmTpl = False

        End Try

    End Function

    ''' <summary>
    ''' 削除対象を選定
    ''' 1HIT以上：見積区分一覧を含める
    ''' 0HIT：見積区分一覧を含めない
    ''' </summary>
    ''' <param name="pdelrows">
    ''' 画面上のデータに存在するId
    ''' </param>
    ''' <param name="tdelrows">
    ''' 画面上のデータに存在しないId
    ''' </param>
    ''' <remarks></remarks>
    Private Sub SelectDeleteTargets(ByRef pdelrows As List(Of Integer), ByRef tdelrows As List(Of Integer))

        ' Sorts the ids currently in the database into two lists: ids that have a matching row in
        ' dtTpl and ids that do not.
        Dim ItbT As New DataTable 'Id取得用

        '削除対象を選定
        Using adp As New SqlClient.SqlDataAdapter(RS.ScBnrItbTCol & Util.DbConfig.DbPrefix & RS.CBnrItbO, Util.DbConfig.ConnectionString)
            adp.Fill(ItbT)
        End Using

        Dim PRows() As DataRow


        '見積区分一覧のIDが一致する行が画面上のデータに存在するか判定
        For Each Id As DataRow In ItbT.Rows
            Dim KCId As Integer = CInt(Id.Item(RS.CBnrItbIdCol)) '見積区分一覧のid
            ' The id is appended to a filter expression, and a single match is enough to put it in
            ' the first list.
            PRows = dtTpl.Select(RS.CBnrItbDellCol & CStr(KCId))

            If PRows.Length <> 0 Then
                '画面上のデータに存在する見積区分一覧
                pdelrows.Add(KCId)

            Else
                '画面上のデータに存在しない見積区分一覧
                tdelrows.Add(KCId)
            End If
        Next


    End Sub

    ''' <summary>
    ''' 見積区分マスターの追加
    ''' </summary>
    ''' <param name="Rows"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateInsertSql(ByVal Rows() As DataRow) As String
        ' Builds one INSERT statement per row and concatenates them into a single command text; an
        ' empty row array gives an empty string.
        Dim sb As New StringBuilder

        For Each itm As DataRow In Rows
            ' Single quotes are doubled so a quote in the text stays inside the quoted SQL
            ' literal, e.g. it's becomes it''s.
            Dim name As String = CStr(itm.Item(RS.CBnrItbScolName)).Replace("'", "''")
            Dim tmp As String = CStr(itm.Item(RS.CBnrItbTplCol)).Replace("'", "''")
            ' The sort number is converted to an integer and appended without quotes.
            Dim itb As Integer = CInt(itm.Item(RS.CBnrItbTCol))
            '明細全体をまとめる
            sb.Append(RS.InBnrItbT & Util.DbConfig.DbPrefix) 'テーブル指定
            sb.Append(RS.InBnrItbTCol)
            sb.Append(RS.InBnrItbScolName) '名称カラム
            sb.Append(RS.InBnrItbTplCol) '定型文ｶﾗﾑ
            sb.Append(RS.InBnrItbValues)
            sb.Append(RS.Quote & name & RS.Quote) '名称
            sb.Append(RS.QuoteComma & tmp & RS.Quote) '定型文
            sb.Append(RS.Comma & CStr(itb)) 'ソート番号
            sb.Append(RS.InBnrItbEnd)
        Next
        Return sb.ToString

    End Function


End Class
