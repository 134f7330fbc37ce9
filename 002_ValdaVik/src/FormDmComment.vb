' Edits the DM comment master table in memory and writes it back to the database in one step. On
' load the whole table is read into dt_Master, the left grid c1fg_type is filled with six fixed
' comment types, and selecting a type filters dt_Master into the right grid c1fg_comment. Add,
' edit and delete change only dt_Master, through DialogDmCoAddEdit or by removing the row
' directly, and they set Update_f so that cancelling asks for confirmation. Only the OK button
' touches the database: MstUpdate deletes every row of the table and reinserts all rows of
' dt_Master inside one transaction, and the form closes only when that succeeds.
Option Explicit On
Option Strict On
Imports System.Data.SqlClient
Imports System.Text
Imports C1.Win.C1FlexGrid

''' <summary>
''' Update_f starts False and is set True by each successful add, edit or delete; nothing in the
''' form sets it back to False.
''' </summary>
Public Class FormDmComment

    '' テーブルのＤｔｔｂｌ
    Private dt_Master As New DataTable
    ' 入力更新かのフラグ
    Private Update_f As Boolean = False

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' 入力画面ロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormDmComment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 定型外コメントマスタ取得
        Using cmd As New SqlDataAdapter(SqlSelect & MST_DM_COMMENT, CNCT_STR)
            ' Every row of the master is loaded into dt_Master once; all later grid contents,
            ' edits and the final INSERT statements come from this in-memory copy.
            cmd.Fill(dt_Master)
        End Using

        ' グリッドフォントの設定
        Call SetC1FlexGridBase(Me.c1fg_type)
        Call SetC1FlexGridBase(Me.c1fg_comment)

        '行の高さを設定
        Me.c1fg_comment.Rows(0).Height = 20

        'デフォルト行高さ
        Me.c1fg_comment.Rows.DefaultSize = CInt(80)

        '' コメント種別作成
        Call SetTypes()

        '' 先頭行選択
        Me.c1fg_type.Row = Me.c1fg_type.Rows.Fixed

    End Sub

    ''' <summary>
    ''' 入力画面表示後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormDmComment_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' キー入力を取得するためにフォーカス設定
        Me.btn_dummy.Focus()

    End Sub

    ''' <summary>
    ''' OKボタン配下 Button.Clickイベントの値を返します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        '前の処理メッセージを消す(詳細は関数内のコメントを参照)
        EraseNotice()

        ' データベースに更新するか
        Dim Result_update As DialogResult = MessageBox.Show(M_YESNO_UPDATE, _
                                                              M_YESNO_TITLE, _
                                                              MessageBoxButtons.YesNo, _
                                                              MessageBoxIcon.Information, _
                                                              MessageBoxDefaultButton.Button2)
        ' Button2 makes No the default answer, so pressing Enter does not save.
        If Result_update = Windows.Forms.DialogResult.Yes Then
            ' A failed update returns False and leaves DialogResult unset, so the form stays open
            ' with the edits still in dt_Master and the user can retry or cancel.
            If MstUpdate() = True Then
                ' 更新成功したら、画面を閉じる
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If

    End Sub

    ''' <summary>
    ''' キャンセルボタン配下の Button.Clickイベントの値を返します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        '前の処理メッセージを消す(詳細は関数内のコメントを参照)
        EraseNotice()

        '編集された場合は警告メッセージする
        If Update_f Then

            ' マスタに更新せずに戻るか？
            Dim Result_cancel As DialogResult = MessageBox.Show(M_YESNO_RETURN, _
                                                                  M_YESNO_RETURN_TITLE, _
                                                                  MessageBoxButtons.YesNo, _
                                                                  MessageBoxIcon.Information, _
                                                                  MessageBoxDefaultButton.Button2)
            ' No is the default here, and answering No keeps the form open with the unsaved edits.
            If Result_cancel = Windows.Forms.DialogResult.Yes Then
                ' マスタに更新せずに戻る場合
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Return
            Else
                ' Returning without setting DialogResult keeps the form open.
                Return
            End If
        End If
        ' 編集されてない場合は直接閉じる
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    '''  コメント名左グリッド内容設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTypes()
        ' コメント名左グリッド内容
        With Me.c1fg_type
            ' BeginUpdate and EndUpdate suspend redrawing while the six type rows are added.
            .BeginUpdate()
            ' The selection is cleared first so that no type row is selected while rows are added;
            ' the Load handler then selects the first data row, which fills the comment grid
            ' through c1fg_type_SelChange.
            .Row = -1
            ' Each row's text is what c1fg_type_SelChange later reads from the コメント種別 column and
            ' uses as the filter value on dt_Master, so it must match the type values stored in
            ' the master.
            .AddItem(DISP_KBN_A)
            .AddItem(DISP_KBN_H)
            .AddItem(DISP_KBN_G)
            .AddItem(DISP_KBN_P)
            .AddItem(DISP_KBN_OG)
            .AddItem(DISP_KBN_OR)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' コメント種別選択変更時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub c1fg_type_SelChange(sender As Object, e As EventArgs) Handles c1fg_type.SelChange
        ' 左グリッドデータソース設定
        If c1fg_type.Row >= Me.c1fg_type.Rows.Fixed Then
            ' 左グリッド選択時のイベント
            Dim type_name As String = CStr(c1fg_type.Item(c1fg_type.Row, "コメント種別"))
            ' コメント　明細セット
            SetComment(type_name)
            ' The first comment is selected only when the chosen type has at least one; with no
            ' rows, Row stays at the -1 that SetComment left.
            If c1fg_comment.Rows.Count > c1fg_comment.Rows.Fixed Then
                c1fg_comment.Row = c1fg_comment.Rows.Fixed
            End If
        End If
    End Sub

    ''' <summary>
    ''' 種別によるデータセット
    ''' </summary>
    ''' <param name="type_name">dmコメント種別</param>
    ''' <remarks></remarks>
    Private Sub SetComment(ByVal type_name As String)

        'グリッドを更新
        With Me.c1fg_comment

            .BeginUpdate()

            ' 明細行全クリアする
            .Row = -1
            ' This removes the last row once per data row and leaves only the fixed rows; for
            ' example, Count 5 with Fixed 1 runs four removals. Row was set to -1 just above, so
            ' callers that need the old selection must read it before calling, as the delete
            ' handler does.
            For gr As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            ' 選択種別の行を抽出
            Dim result() As DataRow = dt_Master.Select(FLT_CO_TYPE & type_name & QUOTE)

            ' Only rows whose type equals the selected type are shown, in the order Select returns
            ' them.
            For Each r As DataRow In result
                ' グリッドに追加
                Dim Co_id As Integer = CInt(r.Item(COL_CO_ID))
                Dim Co_syo As String = CStr(r.Item(COL_CO_SYO))
                Dim Co_kai As String = CStr(r.Item(COL_CO_KAI))
                Dim Kofu_age As String = CStr(r.Item(COL_KOFU_AGE))

                ' 値を設定
                Dim arow() As Object = {Co_id, _
                                        type_name, _
                                        Co_syo, _
                                        Co_kai, _
                                        Kofu_age _
                                        }
                ' The array order (id, type, syo, kai, kofu age) must match the grid's column
                ' layout, because the handlers later read cells back by column name.
                .AddItem(arow)
            Next

            ' 修正、削除ボタンイネーブルにするかを制御する
            Me.btn_dm_co_edit.Enabled = (result.Count > 0) ' データがあれば、有効
            Me.btn_dm_co_delete.Enabled = (result.Count > 0) ' データがあれば、有効

            .EndUpdate()

        End With
    End Sub

    ''' <summary>
    ''' 追加ボタン配下の　Button.Clickイベントの値を返します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_dm_co_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dm_co_add.Click

        '前の処理メッセージを消す
        EraseNotice()

        With Me.c1fg_comment 'コメント
            ' The type comes from the selected left row; the dialog receives the whole dt_Master
            ' and Nothing as the row, whereas the edit handler passes the row being changed.
            Dim type_name As String = CStr(c1fg_type.Item(c1fg_type.Row, "コメント種別"))

            ' 追加ダイアログ
            If New DialogDmCoAddEdit(Me.dt_Master, type_name, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' 成功ならグリッド再表示
                ' 通知メッセージ
                Call ShowNotice(NOTICE_NOTE_DB_INSERT_SUCESS, Me)

                ' リロード
                Dim co_id As Integer = CInt(dt_Master.Select(Nothing, COL_CO_ID_DESC)(0).Item(COL_CO_ID))
                ' The id read just before this line is the largest co_id in dt_Master, so the new
                ' row is taken to be the one with the highest id; the grid is then rebuilt and
                ' searched for that id in the COL_CO_ID column.
                SetComment(type_name)

                ' 追加した行を選択
                .Row = .FindRow(co_id, .Rows.Fixed, .Cols.Item(COL_CO_ID).Index, True)
                Call .Focus()
                ' 更新されたフラグを立つ
                Me.Update_f = True
            End If

        End With
    End Sub

    ''' <summary>
    ''' 修正ボタン配下の　Button.Clickイベントの値を返します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_dm_co_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dm_co_edit.Click

        '前の処理メッセージを消す
        EraseNotice()

        With Me.c1fg_comment 'コメント

            Dim type_name As String = CStr(c1fg_type.Item(c1fg_type.Row, "コメント種別"))
            ' The selected comment's id is read here; the button is disabled for an empty type,
            ' and the double-click path checks the row before calling.
            Dim co_id As Integer = CInt(c1fg_comment.Item(c1fg_comment.Row, COL_CO_ID))
            ' The id locates the matching DataRow in dt_Master, and that row object is what the
            ' dialog receives for editing.
            Dim dr As DataRow = dt_Master.Select(COL_CO_ID & eq & CStr(co_id))(0)

            ' 修正ダイアログ
            If New DialogDmCoAddEdit(Me.dt_Master, type_name, dr).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' 成功ならグリッド再表示
                ' 通知メッセージ
                Call ShowNotice(NOTICE_NOTE_DB_UPDATE_SUCESS, Me)
                ' リロード
                SetComment(type_name)

                ' 前と同じ行を選択
                .Row = .FindRow(co_id, .Rows.Fixed, .Cols.Item(COL_CO_ID).Index, True)
                Call .Focus()

                ' 更新されたフラグを立つ
                Me.Update_f = True
            End If

        End With
    End Sub

    ''' <summary>
    ''' 削除ボタン配下の　Button.Clickイベントの値を返します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_dm_co_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_dm_co_delete.Click

        '前の処理メッセージを消す
        EraseNotice()

        With Me.c1fg_comment 'コメント

            Dim type_name As String = CStr(c1fg_type.Item(c1fg_type.Row, "コメント種別"))

            ' 選択行がヘッダーや、データの無い行を選択中の場合は処理終了
            If .Row < .Rows.Fixed Then
                ' A Row below Fixed means only the header or no row is selected, for example -1
                ' after SetComment on an empty type.
                MessageBox.Show(NOTICE_NOTE_ROW_NO_SELECTED, _
                                NOTICE_NOTE_DM_CO, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim syo As String = CStr(.Item(.Row, COL_CO_SYO)) ' Dmコメント

            ' 削除確認ダイアログ
            Dim result As DialogResult = MessageBox.Show(NOTICE_DELETE_CHECK & syo & NOTICE_DELETE_CHECK2, _
                                                             NOTICE_DELETE_TITLE, _
                                                             MessageBoxButtons.OKCancel, _
                                                             MessageBoxIcon.Information _
                                                             , MessageBoxDefaultButton.Button2 _
                                                            )
            ' Cancel is the default button, so the row is deleted only on an explicit OK.
            If result = Windows.Forms.DialogResult.OK Then
                ' 表示行数を数える
                Dim cnt As Integer = 0

                ' This counts the visible data rows of the current type; if only one is left,
                ' deleting it would leave the type empty, so the delete is refused.
                For gr As Integer = .Rows.Fixed To .Rows.Count - 1
                    If .Rows(gr).Visible = True Then
                        cnt = cnt + 1
                    End If
                Next

                ' グリッドの中一行しか存在しない場合
                If cnt = 1 Then
                    ' For example, with a type that has a single comment, cnt is 1, this message
                    ' is shown and dt_Master is left unchanged.
                    MessageBox.Show(NOTICE_DELETE_SAVE_ERROR, _
                                                         NOTICE_NOTE_DM_CO, _
                                                         MessageBoxButtons.OK, _
                                                         MessageBoxIcon.Information)
                    Exit Sub
                End If

                Dim co_id As Integer = CInt(.Item(.Row, COL_CO_ID))
                ' Removing the row from dt_Master is the only change; the database row disappears
                ' when MstUpdate later rebuilds the table without it.
                Dim dr As DataRow = dt_Master.Select(COL_CO_ID & eq & CStr(co_id))(0)
                ' データテーブルから選択行削除
                dt_Master.Rows.Remove(dr)
                ' データを再表示
                Dim c_row As Integer = .Row  ' 前の行数を取得、下へ選択用
                ' c_row is captured before SetComment because SetComment resets Row to -1;
                ' SelectNearRow gets the old position, for example 3 after deleting the third data
                ' row.
                SetComment(type_name)

                '  前と同じ行を選択　行がない場合は下の行を選択する
                Call SelectNearRow(c_row, Me.c1fg_comment)
                ' 通知メッセージ
                Call ShowNotice(NOTICE_NOTE_DB_DELETE_SUCESS, Me)

                ' 更新されたフラグを立つ
                Me.Update_f = True

            End If
        End With

    End Sub

    ''' <summary>
    ''' コメントデータグリッドダブルクリックでの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_comment_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_comment.DoubleClick
        ' 明細行が選択されている場合のみ修正する
        If c1fg_comment.Row >= c1fg_comment.Rows.Fixed Then
            ' The edit handler is reused; passing Nothing for e works because that handler never
            ' reads its arguments.
            Call btn_dm_co_edit_Click(btn_dm_co_edit, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' DBに更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function MstUpdate() As Boolean
        ' 更新成功
        Dim updatePerformed As Boolean = False
        ' DB 接続
        Using cn As New SqlConnection(CNCT_STR)
            Dim cmd As SqlCommand = cn.CreateCommand
            ' The connection is opened before BeginTransaction, which needs an open connection,
            ' and the transaction is attached to cmd so both statements run inside it.
            cn.Open()

            ' トランザクションを開始
            cmd.Transaction = cn.BeginTransaction

            ' The DELETE and the INSERT batch succeed or fail together: any exception rolls back,
            ' so a failed insert does not leave the table emptied.
            Try
                ' DELETE FROM
                cmd.CommandText = del & frm & MST_DM_COMMENT & cmt

                ' DELETE実行
                Call cmd.ExecuteNonQuery()

                ' INSERT INTO  
                cmd.CommandText = SqlInsert()

                'INSERT 実行
                If cmd.CommandText <> "" Then
                    ' SqlInsert returns an empty string when dt_Master has no rows; the INSERT is
                    ' then skipped and the commit leaves the table empty.
                    Call cmd.ExecuteNonQuery()
                End If

                'トランザクション コミット
                cmd.Transaction.Commit()
                updatePerformed = True
            Catch ex As Exception
                'トランザクション ロールバック
                cmd.Transaction.Rollback()
                ' The error text is shown and False is returned, so btn_ok_Click keeps the form
                ' open.
                MessageBox.Show(ex.Message)
                updatePerformed = False
            End Try
            cn.Close()
        End Using

        Return updatePerformed

    End Function

    ' Insertするための SQL 文を作成する
    Private Function SqlInsert() As String

        Dim sqlCmd As StringBuilder = New StringBuilder

        'dt_Masterより、新規登録
        Dim ins_datarows As DataRow() = dt_Master.Select(Nothing, COL_CO_ID)
        ' Rows are taken in COL_CO_ID order, so the table is rebuilt in ascending id order; each
        ' row produces one INSERT statement, and all of them go into one batch string.
        For flg_ins As Integer = 0 To (ins_datarows.Length - 1)

            Dim datarow As DataRow = ins_datarows(flg_ins)

            ' The id is read through COL_CO_ID_SQL rather than COL_CO_ID.
            Dim Co_id_sql As String = CStr(datarow.Item(COL_CO_ID_SQL))
            ' Doubling single quotes lets text that contains an apostrophe sit inside the quoted
            ' SQL literal; for example, it's becomes it''s.
            Dim Co_syo_sql As String = CStr(datarow.Item(COL_CO_SYO)).Replace("'", "''")
            Dim Co_kai_sql As String = CStr(datarow.Item(COL_CO_KAI)).Replace("'", "''")
            Dim kofu_age As String = CStr(datarow.Item(COL_KOFU_AGE)).Replace("'", "''")
            Dim co_type As String = CStr(datarow.Item(COL_CO_TYPE)).Replace("'", "''")

            ' The column list and the value list below are built in the same order: id, syo, kai,
            ' kofu age, type.
            sqlCmd.Append(ins & into & MST_DM_COMMENT) 'テーブル挿入する
            sqlCmd.Append(lpa & COL_CO_ID) 'マスタID
            sqlCmd.Append(cms & COL_CO_SYO) 'DM項目
            sqlCmd.Append(cms & COL_CO_KAI)
            sqlCmd.Append(cms & COL_KOFU_AGE)
            sqlCmd.Append(cms & COL_CO_TYPE)
            sqlCmd.Append(vls) 'レコードのフィールドを入力
            ' The id is quoted in the same way as the text values.
            sqlCmd.Append(QUOTE & Co_id_sql & QUOTE) 'マスタID
            sqlCmd.Append(cms & QUOTE & Co_syo_sql & QUOTE) 'DM項目
            sqlCmd.Append(cms & QUOTE & Co_kai_sql & QUOTE)
            sqlCmd.Append(cms & QUOTE & kofu_age & QUOTE)
            sqlCmd.Append(cms & QUOTE & co_type & QUOTE)
            ' Each statement is closed with rpa and cmt before the next row's statement is
            ' appended.
            sqlCmd.Append(rpa & cmt)

        Next

        ' All statements are returned as one string, which MstUpdate runs with a single
        ' ExecuteNonQuery.
        Return sqlCmd.ToString
    End Function

End Class
