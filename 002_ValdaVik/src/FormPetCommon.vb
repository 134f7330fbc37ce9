' Edits three lookup tables (dietary, feedlot and likefood) in one modal form, each shown in its
' own grid with add, edit, delete and double-click-to-edit handlers. On load, each table is read
' whole from the database into an in-memory DataTable. Every later change works on those
' DataTables, and each grid is then rebuilt from its table. Nothing reaches the database until OK
' is confirmed: InsertCsvData then deletes all rows of the three tables and reinserts the
' in-memory rows inside one transaction. A flag raised by any completed change decides whether
' Cancel asks before closing.
Imports System.Data.SqlClient
Imports System.Text

Public Class FormPetCommon

    '--------------------------
    ' メンバー変数
    '--------------------------
    Private daDietary As New DataTable                  ' 種類(食餌)テーブルデータ
    ''' <summary>
    ''' These three DataTables, filled in the Load handler, are the working copies of the tables.
    ''' The grids are rebuilt only from them, the add/edit dialog is handed them, and the insert
    ''' builders read them when saving. Whatever rows they hold when OK is confirmed are exactly
    ''' what gets written.
    ''' </summary>
    Private daFeedlot As New DataTable                  ' 毛色別テーブルデータ
    Private daLikeFood As New DataTable                 ' 好物テーブルデータ
    ''' <summary>
    ''' Set to True after each add, edit or delete that completes, and never cleared in this form;
    ''' Cancel asks for confirmation only while it is True.
    ''' </summary>
    Private isDataChanged As Boolean = False            ' データ変化の有無

    '--------------------------
    ' コンストラクタ
    '--------------------------
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    '--------------------------
    ' メンバーメソッド
    '--------------------------
    '---------------------------------------------------------------------------
    ' フォームロード処理
    '---------------------------------------------------------------------------
    Private Sub FormPetCommon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' 種類(食餌)マスタ
        Using da As New SqlDataAdapter(String.Format(
                                       "select * from {0}{1}",
                                       Common.MST_PET_DIETARY, Common.SELECT_DIETARY_SUFFIX
                                       ), Common.ConnectionString
              )
            ' The three fills must finish before the list calls below, because listdietary,
            ' listfeedlot and listlikefood read only these DataTables and never query the
            ' database. Given a connection string, the adapter opens and closes its own connection
            ' for each fill.
            da.Fill(daDietary)
        End Using

        ' 毛色マスタ
        Using da As New SqlDataAdapter(String.Format(
                                       "select * from {0}{1}",
                                       Common.MST_PET_FEEDLOT, Common.SELECT_FEEDLOT_SUFFIX
                                       ), Common.ConnectionString
              )
            da.Fill(daFeedlot)
        End Using

        ' 好物マスタ
        Using da As New SqlDataAdapter(String.Format(
                                       "select * from {0}{1}",
                                       Common.MST_PET_LIKEFOOD, Common.SELECT_LIKEFOOD_SUFFIX
                                       ), Common.ConnectionString
              )
            da.Fill(daLikeFood)
        End Using

        ' 以下の設定がないとサイズ変更で暴れる。
        CommonModule.SetC1FlexGridBase(c1fg_dietary)
        ' Each grid gets the same base setup before any rows are added to it.
        CommonModule.SetC1FlexGridBase(c1fg_feedlot)
        CommonModule.SetC1FlexGridBase(c1fg_likefood)

        ' テーブルデータを一覧に反映
        Call listdietary()  ' 種類(食餌)
        Call listfeedlot()  ' 毛色
        Call listlikefood() ' 好物

    End Sub
    '---------------------------------------------------------------------------
    ' フォーム表示時
    '---------------------------------------------------------------------------
    Private Sub FormPetCommon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' ダミーボタンにフォーカスを移す
        Call btn_dummy.Focus()

    End Sub
    '---------------------------------------------------------------------------
    ' F12 OK ボタンクリック処理
    ' (モーダル表示となっておりＯＫボタンにＤＩＡＬＯＧＲＥＳＵＬＴ＿ＯＫの値を
    '  設定することによりフォームがクローズされる)
    '---------------------------------------------------------------------------
    ' 影響範囲：他から参照なし
    '---------------------------------------------------------------------------
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        ' Button2 makes No the default, so pressing Enter alone does not save. On Yes, the form
        ' closes only when InsertCsvData reports success. Otherwise DialogResult stays unset, the
        ' form remains open, and the in-memory edits are kept so the user can retry or cancel.
        If MessageBox.Show(Common.YOUREADEDRIVESETTING,
                           Common.REGIST_CONFIRM,
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Information,
                           MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' DBに登録
            If InsertCsvData() Then
                ' フォームをクローズ
                Me.DialogResult = DialogResult.OK
            End If
        End If

    End Sub
    '---------------------------------------------------------------------------
    ' ESC Cancel ボタンクリック処理
    ' (モーダル表示となっておりＣＡＮＣＥＬボタンにＤＩＡＬＯＧＲＥＳＵＬＴ＿ＣＡＮＣＥＬの値を
    '  設定することによりフォームがクローズされる)
    '---------------------------------------------------------------------------
    ' 影響範囲：他から参照なし
    '---------------------------------------------------------------------------
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        ' データ変化がある場合は確認する
        If isDataChanged Then
            ' Without changes the form closes at once. With changes, No (the default button)
            ' returns and keeps the form open. Only Yes falls through to DialogResult.Cancel,
            ' which closes the modal form and drops the in-memory edits; nothing was written to
            ' the database.
            If MessageBox.Show(Common.YOUREADEDRIVESETTINGCANCEL,
                               Common.CANCEL_CONFIRM,
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Information,
                               MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                ' いいえ：何もしない
                Return
            End If
        End If

        ' フォームをクローズ
        Me.DialogResult = DialogResult.Cancel

    End Sub
    '---------------------------------------------------------------------------
    ' 登録
    '---------------------------------------------------------------------------
    ' 影響範囲：btn_ok を押下した時
    '---------------------------------------------------------------------------
    Private Function InsertCsvData() As Boolean

        ' 失敗
        Dim RetVal As Boolean = False

        ' DB接続
        Using con As New SqlConnection(Common.ConnectionString)

            ' コマンド作成
            Dim com As SqlCommand = con.CreateCommand()

            ' The connection must be open before BeginTransaction. The transaction is then
            ' assigned to the command, because a SqlCommand on a connection with a pending local
            ' transaction fails unless its Transaction property is set.
            con.Open()
            com.Transaction = con.BeginTransaction()

            ' All three deletes run before any insert, and every statement shares the one
            ' transaction. A failure at any step therefore leaves all three tables as they were
            ' before OK was pressed.
            Try
                '種類(食餌)の全件データ削除
                com.CommandText = String.Format(
                    "delete from {0}",
                    Common.MST_PET_DIETARY & Common.MSTCSVPATH
                )
                Call com.ExecuteNonQuery()

                '毛色別の全件データ削除
                com.CommandText = String.Format(
                    "delete from {0}",
                    Common.MST_PET_FEEDLOT & Common.MSTCSVPATH
                )
                Call com.ExecuteNonQuery()

                '好物の全件データ削除
                com.CommandText = String.Format(
                    "delete from {0}",
                    Common.MST_PET_LIKEFOOD & Common.MSTCSVPATH
                )
                Call com.ExecuteNonQuery()

                '種類(食餌）のインサートを発行
                com.CommandText = (CreateInsertSqlDietary())
                ' A builder returns an empty string when its DataTable has no rows.
                ' ExecuteNonQuery is skipped in that case, since it rejects an empty CommandText,
                ' and that table simply stays empty after the delete above.
                If com.CommandText <> "" Then
                    Call com.ExecuteNonQuery()
                End If

                '毛色別のインサートを発行
                com.CommandText = (CreateInsertSqlFeedlot())
                If com.CommandText <> "" Then
                    Call com.ExecuteNonQuery()
                End If

                '好物のインサートを発行
                com.CommandText = (CreateInsertSqlLikeFood())
                If com.CommandText <> "" Then
                    Call com.ExecuteNonQuery()
                End If

                ' 処理が終わったらコミットする。
                com.Transaction.Commit()
                ' RetVal becomes True only after Commit returns, so an exception thrown by the
                ' commit itself is also handled by the Catch below.
                RetVal = True

            Catch ex As Exception
                ' Any exception from a delete, an insert, an insert builder or the commit lands
                ' here. For example, a DBNull in a name or order column makes CStr or CInt throw
                ' while the batch is built. The rollback undoes the deletes already run, the
                ' exception text is shown, and False keeps the form open.
                Call com.Transaction.Rollback()
                Call MessageBox.Show(ex.Message)
                RetVal = False
            End Try

            Call con.Close()

        End Using

        ' 成功かどうか返却
        Return RetVal
    End Function
    '---------------------------------------------------------------------------
    ' insert文の作成
    ' (種類(食餌))
    '---------------------------------------------------------------------------
    Private Function CreateInsertSqlDietary() As String

        ' Builds one insert per DataTable row and concatenates them into a single batch, each
        ' statement ending in a semicolon, so the caller runs every row with one ExecuteNonQuery.
        ' Rows are taken in the table's own order, not sorted. With two rows named A and B and
        ' orders 1 and 2, the result is two statements; their values parts are the
        ' SQ_CHAR-delimited name followed by ",1);" and ",2);".
        Dim sb As New StringBuilder

        For Each dr As DataRow In daDietary.Rows

            ' Only the name and the display order are written; the row's DataId is not part of the
            ' insert.
            Dim Dietary As String = CStr(dr(Common.CMN_DIETARY))   '種類(食餌)
            Dim DispOrder As Integer = CInt(dr(Common.CMN_ORDER))   '表示順

            sb.Append("insert into " & Common.MST_PET_DIETARY)
            sb.Append(Common.INS_DIETARY_1)
            sb.Append(Common.INS_DIETARY_2)
            sb.Append(" values(")
            ' Single quotes in the name are doubled before it is placed between the SQ_CHAR
            ' delimiters, so a name such as O'Hara is written as O''Hara and stays one value.
            sb.Append(Common.SQ_CHAR & Dietary.Replace("'", "''") & Common.SQ_CHAR)
            sb.Append("," & DispOrder)
            sb.Append(");")

        Next

        ' Returns an empty string for an empty table, which InsertCsvData checks before executing.
        Return sb.ToString

    End Function
    '---------------------------------------------------------------------------
    ' insert文の作成
    ' (毛色別)
    '---------------------------------------------------------------------------
    Private Function CreateInsertSqlFeedlot() As String

        ' Same pattern as the dietary builder. It reads the feedlot name and order column
        ' constants, targets Common.MST_PET_FEEDLOT and uses the INS_FEEDLOT column text. An empty
        ' table again yields an empty string.
        Dim sb As New StringBuilder

        For Each dr As DataRow In daFeedlot.Rows

            Dim Feedlot As String = CStr(dr(Common.CMN_FEEDLOT))            '毛色別
            Dim DispOrder As Integer = CInt(dr(Common.CMN_ORDER_FEEDLOT))   '表示順

            sb.Append("insert into " & Common.MST_PET_FEEDLOT)
            sb.Append(Common.INS_FEEDLOT_1)
            sb.Append(Common.INS_FEEDLOT_2)
            sb.Append(" values(")
            sb.Append(Common.SQ_CHAR & Feedlot.Replace("'", "''") & Common.SQ_CHAR)
            sb.Append("," & DispOrder)
            sb.Append(");")

        Next

        Return sb.ToString

    End Function
    '---------------------------------------------------------------------------
    ' insert文の作成
    ' (好物)
    '---------------------------------------------------------------------------
    Private Function CreateInsertSqlLikeFood() As String

        ' Same pattern as the dietary builder, using the likefood name and order column constants,
        ' Common.MST_PET_LIKEFOOD and the INS_LIKEFOOD column text.
        Dim sb As New StringBuilder

        For Each dr As DataRow In daLikeFood.Rows

            Dim LikeFood As String = CStr(dr(Common.CMN_LIKEFOOD))           '好物
            Dim DispOrder As Integer = CInt(dr(Common.CMN_ORDER_LIKEFOOD))   '表示順

            sb.Append("insert into " & Common.MST_PET_LIKEFOOD)
            sb.Append(Common.INS_LIKEFOOD_1)
            sb.Append(Common.INS_LIKEFOOD_2)
            sb.Append(" values(")
            sb.Append(Common.SQ_CHAR & LikeFood.Replace("'", "''") & Common.SQ_CHAR)
            sb.Append("," & DispOrder)
            sb.Append(");")

        Next

        Return sb.ToString

    End Function
    '---------------------------------------------------------------------------
    ' 種類(食餌)一覧表示処理
    '---------------------------------------------------------------------------
    ' 引数 ：無し
    ' 戻り値：無し
    '---------------------------------------------------------------------------
    ' 影響範囲：フォームロード時
    '---------------------------------------------------------------------------
    Private Sub listdietary()

        '------------------------
        ' 種類(食餌)一覧をクリア
        '------------------------
        With c1fg_dietary
            ' Redraw is suspended until the EndUpdate at the end of this block while the grid is
            ' rebuilt. Rows are listed sorted by the name column; the display order value is only
            ' shown as the third column. Each row is added as DataId, name, order, and this must
            ' match the grid's column layout, because the handlers read and search rows by the
            ' DataId column.
            .BeginUpdate()
            ' Removes data rows while keeping the fixed header rows; the loop variable only sets
            ' the number of passes, and each RemoveItem call without an index takes the last row.
            ' For example, with 1 fixed row and 6 rows in total, i runs from 5 down to 1, giving
            ' five removals and leaving just the header.
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            '----------------------------------------
            ' 種類(食餌)マスタから全レコードを取得
            '----------------------------------------
            For Each dr As DataRow In daDietary.Select(Nothing, Common.CMN_DIETARY)

                ' ユニークＩＤ
                Dim DataId As Integer = CInt(dr(Common.CMN_DATAID))

                '種類(食餌)    
                Dim Dietary As String = CStr(dr(Common.CMN_DIETARY))

                ' ソート順
                Dim DispOrder As Integer = CInt(dr(Common.CMN_ORDER))

                ' 一覧に反映
                .AddItem(New Object() {DataId, Dietary, DispOrder})

            Next

            ' 各ボタンの活性、非活性切り替え

            btn_dietary_edit.Enabled = (daDietary.Rows.Count <> 0)
            ' Edit and delete are enabled only while the table has rows. The delete handler
            ' additionally refuses when a single row remains.
            btn_dietary_delete.Enabled = (daDietary.Rows.Count <> 0)

            .EndUpdate()
        End With

    End Sub
    '--------------------------------------------------------
    ' 追加ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Dietary_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dietary_add.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        ' Passing Nothing as the row opens the shared dialog in add mode for the dietary table;
        ' the edit handler passes an existing DataRow instead.
        Dim dlg As New DialogPetCommonAddEdit(daDietary, DialogPetCommonAddEdit.PetCommonType.Dietary, Nothing)
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            ' 追加完了メッセージ
            CommonModule.ShowNotice(Common.ADD_DATA_MESSAGE, Me)
            With c1fg_dietary
                ' The id is read before the grid is rebuilt. The table is sorted by
                ' Common.SORT_NEWEST and its first row is taken as the one just added. After
                ' listdietary, FindRow searches the DataId column from the first data row, with
                ' wrap enabled, so the new entry becomes the selected row.
                Dim dataId As Integer = CInt(daDietary.Select(Nothing, Common.SORT_NEWEST)(0).Item(Common.CMN_DATAID))
                Call listdietary()
                .Row = .FindRow(dataId, .Rows.Fixed, .Cols(Common.CMN_DATAID).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End With
        End If

    End Sub
    '--------------------------------------------------------
    ' 編集ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Dietary_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dietary_edit.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_dietary
            ' With no data row selected (Row below the fixed rows, such as -1), the edit is
            ' silently ignored. This also covers a double-click while nothing is selected.
            If .Row < .Rows.Fixed Then
                Return
            End If
            Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID))
            ' The grid's DataId cell is turned into a filter such as "DataId = 12", and element 0
            ' of the result is used as the row for that id.
            Dim dr As DataRow = daDietary.Select(Common.CMN_DATAID & " = " & DataId)(0)

            Dim dlg As New DialogPetCommonAddEdit(daDietary, DialogPetCommonAddEdit.PetCommonType.Dietary, dr)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                ' 更新完了メッセージ
                CommonModule.ShowNotice(Common.UPDATE_DATA_MESSAGE, Me)
                ' The grid is rebuilt because an edited name can change its place in the name
                ' sort; the row is then found again by its unchanged DataId.
                Call listdietary()
                .Row = .FindRow(DataId, .Rows.Fixed, .Cols(Common.CMN_DATAID).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End If
        End With

    End Sub
    '--------------------------------------------------------
    ' 削除ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Dietary_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dietary_delete.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_dietary
            ' Two guards run before the confirmation prompt: no selected row, or only one data row
            ' left. The last row is never deleted here, so a table that has rows keeps at least
            ' one.
            If .Row < .Rows.Fixed Then
                ' 選択行がありません
                MessageBox.Show(Common.NONE_ROW, Common.NO_SELECTED, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                ' 最終レコードは表示されているデータであり、消してはいけない。
                MessageBox.Show(Common.LAST_LINE, Common.NO_SELECTED, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' The prompt shows the selected name read from the grid's name column. Cancel
            ' (Button2) is the default, so Enter alone does not delete.
            If MessageBox.Show(Common.KIND & vbLf & CStr(.Item(.Row, Common.COL_DIETARY)) & " " & Common.DELETE_MESSAGE,
                               Common.DEL_CONFIRM,
                               MessageBoxButtons.OKCancel,
                               MessageBoxIcon.Information,
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID))
                Dim dr As DataRow = daDietary.Select(Common.CMN_DATAID & " = " & DataId)(0)
                ' Only the in-memory table changes here; the database row is removed when OK runs
                ' InsertCsvData.
                daDietary.Rows.Remove(dr)

                ' 表示順を整理
                Dim drm As DataRow() = daDietary.Select(Nothing, Common.SORT_ORDER)
                ' Renumbers the remaining rows in their old order so the display order stays 1 to
                ' n without gaps. For example, orders 1, 2, 3, 4 with row 2 deleted become 1, 2,
                ' 3.
                For i As Integer = 0 To drm.Count - 1
                    drm(i).Item(Common.CMN_ORDER) = i + 1
                Next

                ' The row index is saved before listdietary clears the grid, then handed to
                ' CommonModule.SelectNearRow to restore a selection from it.
                Dim idx As Integer = .Row
                Call listdietary()

                ' 状態を元に戻す。
                CommonModule.SelectNearRow(idx, c1fg_dietary)

                ' 完了メッセージ
                CommonModule.ShowNotice(Common.DELETE_DATA_MESSAGE, Me)

                ' データ変化
                isDataChanged = True
            End If

        End With

    End Sub
    '---------------------------------------------------------------------------
    ' 内容の編集
    ' (種類(食餌))
    '---------------------------------------------------------------------------
    Private Sub Dietary_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_dietary.DoubleClick

        ' Double-clicking reuses the edit handler, which ignores its sender and event arguments,
        ' so passing the edit button and Nothing is enough.
        Call Dietary_edit_Click(btn_dietary_edit, Nothing)

    End Sub
    '---------------------------------------------------------------------------
    ' 毛色一覧表示処理
    '---------------------------------------------------------------------------
    ' 引数 ：無し
    ' 戻り値：無し
    '---------------------------------------------------------------------------
    ' 影響範囲：フォームロード時
    '---------------------------------------------------------------------------
    Private Sub listfeedlot()

        '------------------------
        ' 毛色一覧をクリア
        '------------------------
        With c1fg_feedlot
            ' Same rebuild as listdietary, but with the feedlot id, name and order column
            ' constants, sorted by the feedlot name column.
            .BeginUpdate()
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            '----------------------------------------
            ' 毛色マスタから全レコードを取得
            '----------------------------------------
            For Each dr As DataRow In daFeedlot.Select(Nothing, Common.CMN_FEEDLOT)
                ' ユニークＩＤ
                Dim DataId As Integer = CInt(dr(Common.CMN_DATAID_FEEDLOT))

                ' 毛色別
                Dim Feedlot As String = CStr(dr(Common.CMN_FEEDLOT))

                ' ソート順
                Dim cmn_disp_order As Integer = CInt(dr(Common.CMN_ORDER_FEEDLOT))

                ' 一覧に反映
                .AddItem(New Object() {DataId, Feedlot, cmn_disp_order})

            Next

            ' 各ボタンの活性、非活性切り替え
            btn_feedlot_edit.Enabled = (daFeedlot.Rows.Count <> 0)
            ' As with the dietary list, edit and delete are enabled only while the feedlot table
            ' has rows.
            btn_feedlot_delete.Enabled = (daFeedlot.Rows.Count <> 0)

            .EndUpdate()
        End With

    End Sub
    '--------------------------------------------------------
    ' 追加ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Feedlot_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_feedlot_add.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        Dim dlg As New DialogPetCommonAddEdit(daFeedlot, DialogPetCommonAddEdit.PetCommonType.Feedlot, Nothing)
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            ' 追加完了メッセージ
            CommonModule.ShowNotice(Common.ADD_DATA_MESSAGE_FEEDLOT, Me)
            With c1fg_feedlot
                ' The newest row is found by sorting on Common.SORT_NEWEST_FEEDLOT and taking the
                ' first one. Its id is captured before listfeedlot and then reselected by FindRow
                ' in the feedlot DataId column.
                Dim dataId As Integer = CInt(daFeedlot.Select(Nothing, Common.SORT_NEWEST_FEEDLOT)(0).Item(Common.CMN_DATAID_FEEDLOT))
                Call listfeedlot()
                .Row = .FindRow(dataId, .Rows.Fixed, .Cols(Common.CMN_DATAID_FEEDLOT).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End With
        End If

    End Sub
    '--------------------------------------------------------
    ' 編集ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Feedlot_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_feedlot_edit.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_feedlot
            ' Ignores the edit when no data row is selected, including on a double-click.
            If .Row < .Rows.Fixed Then
                Return
            End If
            Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID_FEEDLOT))
            ' Looks up the feedlot row by id through a filter on the feedlot DataId column and
            ' hands that row to the dialog for edit mode.
            Dim dr As DataRow = daFeedlot.Select(Common.CMN_DATAID_FEEDLOT & " = " & DataId)(0)

            Dim dlg As New DialogPetCommonAddEdit(daFeedlot, DialogPetCommonAddEdit.PetCommonType.Feedlot, dr)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                ' 更新完了メッセージ
                CommonModule.ShowNotice(Common.UPDATE_DATA_MESSAGE_FEEDLOT, Me)
                ' Rebuilt and reselected by id, since an edited name can move the row in the name
                ' sort.
                Call listfeedlot()
                .Row = .FindRow(DataId, .Rows.Fixed, .Cols(Common.CMN_DATAID_FEEDLOT).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End If
        End With

    End Sub
    '--------------------------------------------------------
    ' 削除ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Feedlot_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_feedlot_delete.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_feedlot
            If .Row < .Rows.Fixed Then
                ' 選択行がありません
                MessageBox.Show(Common.NONE_FEEDLOT, Common.NO_SELECTED_FEEDLOT, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            ' Same guards as the dietary delete: nothing selected, or a single remaining feedlot
            ' row, which is never removed.
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                ' 最終レコードは表示されているデータであり、消してはいけない。
                MessageBox.Show(Common.LAST_LINE_ATART, Common.NO_SELECTED_FEEDLOT, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' Uses Common.KIND as the prompt prefix, the same as the dietary list, followed by the
            ' name from the feedlot name column.
            If MessageBox.Show(Common.KIND & vbLf & CStr(.Item(.Row, Common.COL_FEEDLOT)) & " " & Common.DELETE_MESSAGE,
                               Common.DEL_CONFIRM,
                               MessageBoxButtons.OKCancel,
                               MessageBoxIcon.Information,
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID_FEEDLOT))
                Dim dr As DataRow = daFeedlot.Select(Common.CMN_DATAID_FEEDLOT & " = " & DataId)(0)
                daFeedlot.Rows.Remove(dr)

                ' 表示順を整理
                Dim drm As DataRow() = daFeedlot.Select(Nothing, Common.SORT_ORDER_FEEDLOT)
                ' Renumbers the remaining feedlot rows in Common.SORT_ORDER_FEEDLOT order, so
                ' their display order runs 1 to n again.
                For i As Integer = 0 To drm.Count - 1
                    drm(i).Item(Common.CMN_ORDER_FEEDLOT) = i + 1
                Next

                ' The index is saved before the grid is cleared so CommonModule.SelectNearRow can
                ' restore a selection from it.
                Dim idx As Integer = .Row
                Call listfeedlot()

                ' 状態を元に戻す。
                CommonModule.SelectNearRow(idx, c1fg_feedlot)

                ' 完了メッセージ
                CommonModule.ShowNotice(Common.DELETE_DATA_MESSAGE_FEEDLOT, Me)

                ' データ変化
                isDataChanged = True
            End If

        End With

    End Sub
    '---------------------------------------------------------------------------
    ' 内容の編集
    ' (毛色)
    '---------------------------------------------------------------------------
    Private Sub Feedlot_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_feedlot.DoubleClick

        ' Reuses the feedlot edit handler, which ignores its sender and event arguments.
        Call Feedlot_edit_Click(btn_feedlot_edit, Nothing)

    End Sub
    '---------------------------------------------------------------------------
    ' 好物一覧表示処理
    '---------------------------------------------------------------------------
    ' 引数 ：無し
    ' 戻り値：無し
    '---------------------------------------------------------------------------
    ' 影響範囲：フォームロード時
    '---------------------------------------------------------------------------
    Private Sub listlikefood()

        '------------------------
        ' 好物一覧をクリア
        '------------------------
        With c1fg_likefood
            ' Same rebuild as listdietary, but with the likefood id, name and order column
            ' constants, sorted by the likefood name column.
            .BeginUpdate()
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            '----------------------------------------
            ' 好物マスタから全レコードを取得
            '----------------------------------------
            For Each dr As DataRow In daLikeFood.Select(Nothing, Common.CMN_LIKEFOOD)
                ' ユニークＩＤ
                Dim DataId As Integer = CInt(dr(Common.CMN_DATAID_LIKEFOOD))
                ' 好物
                Dim LikeFood As String = CStr(dr(Common.CMN_LIKEFOOD))
                ' 表示順
                Dim cmn_disp_order As Integer = CInt(dr(Common.CMN_ORDER_LIKEFOOD))

                ' 一覧に反映
                .AddItem(New Object() {DataId, LikeFood, cmn_disp_order})
            Next

            ' 各ボタンの活性、非活性切り替え
            btn_likefood_edit.Enabled = (daLikeFood.Rows.Count <> 0)
            btn_likefood_delete.Enabled = (daLikeFood.Rows.Count <> 0)

            .EndUpdate()
        End With

    End Sub
    '--------------------------------------------------------
    ' 追加ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Likefood_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_likefood_add.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        Dim dlg As New DialogPetCommonAddEdit(daLikeFood, DialogPetCommonAddEdit.PetCommonType.Likefood, Nothing)
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            ' 追加完了メッセージ
            CommonModule.ShowNotice(Common.ADD_DATA_MESSAGE_LIKEFOOD, Me)
            With c1fg_likefood
                ' Sorted by Common.SORT_NEWEST_LIKEFOOD, the first row's id is taken as the new
                ' entry before the grid is rebuilt, then located by FindRow and selected.
                Dim dataId As Integer = CInt(daLikeFood.Select(Nothing, Common.SORT_NEWEST_LIKEFOOD)(0).Item(Common.CMN_DATAID_LIKEFOOD))
                Call listlikefood()
                .Row = .FindRow(dataId, .Rows.Fixed, .Cols(Common.CMN_DATAID_LIKEFOOD).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End With
        End If

    End Sub
    '--------------------------------------------------------
    ' 編集ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Likefood_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_likefood_edit.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_likefood
            ' Ignores the edit when no data row is selected, including on a double-click.
            If .Row < .Rows.Fixed Then
                Return
            End If
            Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID_LIKEFOOD))
            ' The matching DataRow is held in cmn_data_id, despite the name, and is what the
            ' dialog receives for edit mode.
            Dim cmn_data_id As DataRow = daLikeFood.Select(Common.CMN_DATAID_LIKEFOOD & " = " & DataId)(0)

            Dim dlg As New DialogPetCommonAddEdit(daLikeFood, DialogPetCommonAddEdit.PetCommonType.Likefood, cmn_data_id)
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                ' 更新完了メッセージ
                CommonModule.ShowNotice(Common.UPDATE_DATA_MESSAGE_LIKEFOOD, Me)
                ' Rebuilt and reselected by id, since an edited name can move the row in the name
                ' sort.
                Call listlikefood()
                .Row = .FindRow(DataId, .Rows.Fixed, .Cols(Common.CMN_DATAID_LIKEFOOD).Index, True)
                Call .Focus()

                ' データ変化
                isDataChanged = True
            End If
        End With

    End Sub
    '--------------------------------------------------------
    ' 削除ボタンクリック処理
    '--------------------------------------------------------
    Private Sub Likefood_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_likefood_delete.Click

        ' 全体共通押されたらメッセージ消す処理
        CommonModule.EraseNotice()

        With c1fg_likefood
            If .Row < .Rows.Fixed Then
                ' 選択行がありません
                MessageBox.Show(Common.NONE_LIKEFOOD, Common.NO_SELECTED_LIKEFOOD, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            ' Same guards as the other deletes: nothing selected, or a single remaining likefood
            ' row, which is never removed.
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                ' 最終レコードは表示されているデータであり、消してはいけない。
                MessageBox.Show(Common.LAST_LINE_ILE, Common.NO_SELECTED_LIKEFOOD, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If MessageBox.Show(Common.KIND & vbLf & CStr(.Item(.Row, Common.COL_LIKEFOOD)) & " " & Common.DELETE_MESSAGE,
                               Common.DEL_CONFIRM,
                               MessageBoxButtons.OKCancel,
                               MessageBoxIcon.Information,
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim DataId As Integer = CInt(.Item(.Row, Common.CMN_DATAID_LIKEFOOD))
                Dim cmn_data_id As DataRow = daLikeFood.Select(Common.CMN_DATAID_LIKEFOOD & " = " & DataId)(0)
                ' Only the in-memory likefood table loses the row; the database follows when OK
                ' saves.
                daLikeFood.Rows.Remove(cmn_data_id)

                ' 表示順を整理
                Dim cmn_disp_order As DataRow() = daLikeFood.Select(Nothing, Common.SORT_ORDER_LIKEFOOD)
                ' The array named cmn_disp_order holds the remaining rows sorted by
                ' Common.SORT_ORDER_LIKEFOOD, and each row gets its position plus one as its new
                ' order.
                For i As Integer = 0 To cmn_disp_order.Count - 1
                    cmn_disp_order(i).Item(Common.CMN_ORDER_LIKEFOOD) = i + 1
                Next

                ' The index is saved before listlikefood clears the grid, then used by
                ' CommonModule.SelectNearRow.
                Dim idx As Integer = .Row
                Call listlikefood()

                ' 状態を元に戻す。
                CommonModule.SelectNearRow(idx, c1fg_likefood)

                ' 完了メッセージ
                CommonModule.ShowNotice(Common.DELETE_DATA_MESSAGE_LIKEFOOD, Me)

                ' データ変化
                isDataChanged = True
            End If

        End With

    End Sub
    '---------------------------------------------------------------------------
    ' 内容の編集
    ' (好物)
    '---------------------------------------------------------------------------
    Private Sub likefood_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_likefood.DoubleClick

        ' Reuses the likefood edit handler, which ignores its sender and event arguments.
        Call Likefood_edit_Click(btn_likefood_edit, Nothing)

    End Sub

End Class
