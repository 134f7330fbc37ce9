' Shows a list of health-center master records in a grid, lets the user add, edit, delete and
' drag-reorder them, and writes the result back to the database only when OK is confirmed. Load
' fills mdt_hc_data from the database. Every edit changes only that in-memory table, and
' _disp_data then rebuilds the grid from it, so the table is the single source the grid is redrawn
' from. COL_ID_REF serves both as the row key for lookups and as the display order, and delete and
' drag renumber it to 1..n. On OK, _DEF_ALTALIO_krt rereads the database table, sorts its ids into
' two lists with _get_id_list, and runs the generated statements in one transaction.
#Region "Option/Imports"

Option Explicit On

Imports System.Text

#End Region

Public Class DialogPvntKyoken

#Region "メンバー　変数定義"
    ''' <summary>
    ''' In-memory copy of the master table that every grid action edits. Nothing reaches the
    ''' database until btn_ok succeeds.
    ''' </summary>
    Private mdt_hc_data As New DataTable
    ''' <summary>
    ''' Set after a successful add, edit, delete or drag. Only btn_cancel_Click reads it.
    ''' </summary>
    Private mf_changeing As Boolean = False
#End Region

#Region "コントロール初期化"
    Public Sub New()

        InitializeComponent()


    End Sub
#End Region

#Region "編集画面"
    '------------------------------------------------------------------------------
    '   編集画面
    '------------------------------------------------------------------------------
    Private Sub DialogPvntKyoken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 共同利用可能な医療機関マスタを検索
        Dim adap_hc As New SqlClient.SqlDataAdapter(DA_W_MST_W_RET + MST_PVNT_HEALTH_CENTER, W_DB_CONNECT_STR)
        ' If the fill fails, the message is shown and OK is disabled so that a partly loaded table
        ' cannot be saved. The grid is still set up and shows whatever rows were loaded.
        Try
            adap_hc.Fill(mdt_hc_data)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            btn_ok.Enabled = False
        Finally
            If adap_hc IsNot Nothing Then
                adap_hc.Dispose()
            End If
        End Try

        ' C1FlexGrid初期設定
        SetC1FlexGridBase(c1fg_hc)
        SetC1RowGlyph(c1fg_hc)

        ' 値を表示
        _disp_data()

        ' A data row is selected only when one exists. With an empty grid, Row is left as it is.
        If c1fg_hc.Rows.Count > c1fg_hc.Rows.Fixed Then
            c1fg_hc.Row = c1fg_hc.Rows.Fixed
        End If

    End Sub
#End Region

#Region "フォームイベント"
    Private Sub DialogPvntKyoken_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        btn_dummy.Focus()
    End Sub
#End Region

#Region "更新ボタン"
    '------------------------------------------------------------------------------
    '   更新ボタンクリックイベント
    '------------------------------------------------------------------------------
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        '現在表示されているお知らせメッセージの削除
        ALTALIO7系共通関数.EraseNotice()
        If MessageBox.Show(MSG_0127, MSG_201, _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            ' DialogResult is set only when the save reports success. On failure the dialog stays
            ' open with the in-memory edits intact, so the user can retry or cancel.
            If _DEF_ALTALIO_krt() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
#End Region

#Region "閉じるボタン"
    '------------------------------------------------------------------------------
    '   閉じるボタンクリックイベント
    '------------------------------------------------------------------------------
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        '現在表示されているお知らせメッセージの削除
        ALTALIO7系共通関数.EraseNotice()
        ' Confirmation is asked only when add, edit, delete or a row drag has changed something.
        If mf_changeing Then
            If MessageBox.Show(MSG_0060, MSG_203, _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Return
            End If
        End If
        ' Closes the modal dialog without writing anything, so edits made only to mdt_hc_data are
        ' not saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "追加ボタン"
    '------------------------------------------------------------------------------
    '   追加ボタンクリックイベント
    '------------------------------------------------------------------------------
    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        '現在表示されているお知らせメッセージの削除
        ALTALIO7系共通関数.EraseNotice()
        ' The dialog gets the shared DataTable and no row. The grid is rebuilt from that table
        ' afterwards, so a new entry shows only if it was put there.
        Dim dlg As New DialogPvntKyokenAddEdit(mdt_hc_data, Nothing)
        If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            _disp_data()
            ' _disp_data orders rows by COL_ID_REF, so the last grid row is the entry with the
            ' highest COL_ID_REF.
            c1fg_hc.Row = c1fg_hc.Rows.Count - 1
            ShowNotice(MSG_0081, Me)
            ' データ更新フラグを立てる
            mf_changeing = True
        End If
    End Sub
#End Region

#Region "編集ボタン"
    '------------------------------------------------------------------------------
    '   編集ボタンクリックイベント
    '------------------------------------------------------------------------------
    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        '現在表示されているお知らせメッセージの削除
        ALTALIO7系共通関数.EraseNotice()
        ' A Row below Rows.Fixed means a header row or no selection (-1).
        If c1fg_hc.Row < c1fg_hc.Rows.Fixed Then
            MessageBox.Show(MSG_0004, MSG_201, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' 選択データ取得
        Dim id As Integer = CInt(Me.c1fg_hc(c1fg_hc.Row, COL_ID_REF))
        ' The lookup relies on COL_ID_REF being unique and present; the (0) index fails if no row
        ' matches. Delete and drag keep the values as 1..n.
        Dim hc_data_row As DataRow = mdt_hc_data.Select(COL_ID_REF + "=" + CStr(id))(0)

        Dim dlg As New DialogPvntKyokenAddEdit(mdt_hc_data, hc_data_row)
        If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            _disp_data()
            ' The grid is rebuilt, so the edited row is found again by its COL_ID_REF value rather
            ' than by its old position.
            c1fg_hc.Row = c1fg_hc.FindRow(hc_data_row(COL_ID_REF), c1fg_hc.Rows.Fixed, c1fg_hc.Cols(COL_ID_REF).Index, True)
            ShowNotice(MSG_0082, Me)
            ' データ更新フラグを立てる
            mf_changeing = True
        End If
    End Sub


#End Region

#Region "削除ボタン"
    '------------------------------------------------------------------------------
    '   削除ボタンクリックイベント
    '------------------------------------------------------------------------------
    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        '現在表示されているお知らせメッセージの削除
        ALTALIO7系共通関数.EraseNotice()
        If c1fg_hc.Row < c1fg_hc.Rows.Fixed Then
            MessageBox.Show(MSG_0004, MSG_201, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' 登録数が１の場合，削除せずに返す
        If (c1fg_hc.Rows.Count - c1fg_hc.Rows.Fixed) = 1 Then
            MessageBox.Show(MSG_0085, MSG_201, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '選択データ取得
        Dim hc_name As String = CStr(c1fg_hc(c1fg_hc.Row, COL_NAME_REF))

        If MessageBox.Show(MSG_0128 + hc_name + MSG_0138, MSG_0139, _
                   MessageBoxButtons.OKCancel, _
                   MessageBoxIcon.Information, _
                   MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then

            Dim id As Integer = CInt(Me.c1fg_hc(c1fg_hc.Row, COL_ID_REF))
            Dim row As DataRow = mdt_hc_data.Select(COL_ID_REF + "=" + CStr(id))(0)
            ' Rows.Remove takes the row out of the table entirely. When saving, the database
            ' reread in _get_id_list no longer finds its COL_ID here and puts it in up_list.
            mdt_hc_data.Rows.Remove(row)

            ' Renumbers COL_ID_REF as 1, 2, 3… in COL_SEQ order. For example, four rows minus one
            ' deleted leave three rows numbered 1 to 3.
            Dim rows() As DataRow = mdt_hc_data.Select(Nothing, COL_SEQ)
            With rows
                For i As Integer = 0 To rows.Count - 1
                    rows(i)(COL_ID_REF) = i + 1
                Next
            End With

            ' Saved before the rebuild, because _disp_data sets Row to -1.
            Dim target_line As Integer = c1fg_hc.Row
            _disp_data()
            SelectNearRow(target_line, c1fg_hc)

            ShowNotice(MSG_0128 + hc_name + MSG_0140, Me)
            ' データ更新フラグを立てる
            mf_changeing = True
        End If

    End Sub
#End Region

#Region "グリッドの値変更"
    '------------------------------------------------------------------------------
    '   グリッドの値変更
    '------------------------------------------------------------------------------
    Private Sub _disp_data()
        ' Clears all data rows and re-adds one row per table row, sorted by COL_ID_REF. Header
        ' rows are kept.
        With c1fg_hc
            .BeginUpdate()

            '行が選択されている状態では，setDataが実行できないため選択状態を解除する
            .Row = -1

            ' データを削除
            For i As Integer = c1fg_hc.Rows.Count - 1 To c1fg_hc.Rows.Fixed Step -1
                ' RemoveItem with no index removes the last row. The loop only counts the data
                ' rows, so each pass removes one until only the fixed rows remain.
                .RemoveItem()
            Next

            ' データを再表示
            Dim rows() As DataRow = mdt_hc_data.Select(Nothing, COL_ID_REF)
            Dim p_hc_row As DataRow
            For Each p_hc_row In rows
                Dim p_seq As Integer = CInt(p_hc_row(COL_ID))
                Dim p_name As String = CStr(p_hc_row(COL_NAME))
                Dim p_id As Integer = CInt(p_hc_row(COL_ID_REF))
                ' A DBNull short name is shown as an empty cell.
                Dim p_ryaku As String = If(IsDBNull(p_hc_row(COL_NAME_RYAKU)), "", CStr(p_hc_row(COL_NAME_RYAKU)))

                ' The order of these values must match the grid column order: a blank first cell,
                ' then the COL_ID value, name, COL_ID_REF and short name.
                Dim items() As Object = {"", p_seq, p_name, p_id, p_ryaku}
                .AddItem(items)
            Next

            .EndUpdate()
        End With
    End Sub
#End Region

#Region "グリッドの順序入れ替え時イベント"
    '------------------------------------------------------------------------------
    '   グリッドの順序入れ替え時イベント
    '------------------------------------------------------------------------------
    Private Sub c1fg_hc_BeforeDragRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_hc.BeforeDragRow
        ' ドラッグ元の選択行を取得
        For i As Integer = c1fg_hc.Rows.Fixed To c1fg_hc.Rows.Count - 1
            ' Negates every COL_ID_REF in both the grid and the table before the move, so old keys
            ' cannot collide with the new positive positions assigned in AfterDragRow.
            c1fg_hc(i, COL_ID_REF) = c1fg_hc(i, COL_ID_REF) * -1
        Next

        For Each row As DataRow In mdt_hc_data.Rows
            row(COL_ID_REF) = row(COL_ID_REF) * -1
        Next
    End Sub

    Private Sub c1fg_hc_AfterDragRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_hc.AfterDragRow
        ' 選択した行を置き換え
        For i As Integer = c1fg_hc.Rows.Fixed To c1fg_hc.Rows.Count - 1
            Dim target_id As Integer
            ' Reads the old, still negated key that travelled with the dragged row. Example: after
            ' moving row 3 to the top, the grid holds -3, -1, -2, which become 1, 2, 3 here.
            target_id = CInt(c1fg_hc(i, COL_ID_REF))
            c1fg_hc(i, COL_ID_REF) = 1 + i - c1fg_hc.Rows.Fixed
            ' The Select by the negative old key matches exactly one table row, because the
            ' positions already written are positive. Without the negation, a second row with
            ' COL_ID_REF 1 could be matched by (0).
            mdt_hc_data.Select(COL_ID_REF + "=" + CStr(target_id))(0)(COL_ID_REF) = 1 + i - c1fg_hc.Rows.Fixed
        Next
        ' A finished drag counts as a change, even if the order ends up the same.
        mf_changeing = True

    End Sub
#End Region

#Region "グリッドダブルクリックイベント"
    '------------------------------------------------------------------------------
    '   グリッドダブルクリックイベント
    '------------------------------------------------------------------------------
    Private Sub c1fg_hc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_hc.DoubleClick
        ' Ignores double-clicks on header rows or empty space. The edit handler then works on the
        ' selected Row, not on MouseRow.
        If c1fg_hc.MouseRow >= c1fg_hc.Rows.Fixed AndAlso _
            c1fg_hc.MouseRow <= c1fg_hc.Rows.Count - 1 Then
            btn_edit_item_Click(btn_edit_item, Nothing)
        End If
    End Sub
#End Region

#Region "データベース更新処理"
    '------------------------------------------------------------------------------
    '   データを保存する
    '------------------------------------------------------------------------------
    Private Function _DEF_ALTALIO_krt() As Boolean
        ' Builds the id lists, then runs the up_list statement, the new_list statement and the
        ' per-row statement in that order on one command and transaction. Returns True only after
        ' commit.
        Dim res As Boolean = False
        Dim new_list As New List(Of Integer)
        Dim up_list As New List(Of Integer)
        ' Runs before the connection is opened. A failure while rereading the database propagates
        ' out of this function without a message.
        _get_id_list(new_list, up_list)

        Dim con As New SqlClient.SqlConnection(W_DB_CONNECT_STR)
        Try
            Dim cmd As SqlClient.SqlCommand
            cmd = con.CreateCommand()
            con.Open()
            cmd.Transaction = con.BeginTransaction

            Try
                ' SQL生成，実行
                AddIdParameters(cmd, up_list, new_list)
                cmd.CommandText = _creat_del_sql(up_list)
                ' A builder that returns an empty string means nothing to run. Executing an empty
                ' CommandText would throw.
                If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()

                cmd.CommandText = _creat_ins_sql(new_list)
                If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()

                ' Passes every table row, ordered by COL_ID. Each row's COL_ID_REF is written as
                ' its sequence.
                cmd.CommandText = _creat_upd_sql(mdt_hc_data.Select(Nothing, COL_ID))
                If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()

                cmd.Transaction.Commit()
                res = True
            Catch ex As Exception
                ' Undoes any of the three statements that had already run, so the database is left
                ' as it was before the save.
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                res = False
            End Try
            con.Close()
        Finally
            ' Runs even when Open throws. That exception is not caught here and reaches the
            ' caller.
            con.Dispose()
        End Try

        Return res
    End Function
#End Region

#Region "レコードが登録済みか新規かに分けてリストに格納する"
    '------------------------------------------------------------------------------
    '   レコードが登録済みか新規かに分けてリストに格納する
    '------------------------------------------------------------------------------
    Private Sub _get_id_list(ByRef new_list As List(Of Integer), _
                             ByRef up_list As List(Of Integer))
        ' Rereads the stored table so the stored ids can be compared with the in-memory rows.
        Dim dt As New DataTable
        Dim adap As New SqlClient.SqlDataAdapter(DA_W_MST_W_RET + MST_PVNT_HEALTH_CENTER, _
                                                 W_DB_CONNECT_STR)
        Try
            adap.Fill(dt)
        Finally
            adap.Dispose()
        End Try

        Dim id As Integer
        For Each row As DataRow In dt.Rows
            id = CInt(row(COL_ID))
            ' A stored id still present in mdt_hc_data goes to new_list, and a stored id missing
            ' from it goes to up_list. Example: stored 1, 2, 3 with 2 deleted gives new_list {1,
            ' 3} and up_list {2}. In-memory rows without a stored id appear in neither list.
            If mdt_hc_data.Select(COL_ID + "=" + CStr(id)).Length <> 0 Then
                new_list.Add(id)
            Else
                up_list.Add(id)
            End If
        Next
    End Sub
#End Region

#Region "登録処理用のSQL文を作成する"
    '------------------------------------------------------------------------------
    '   登録処理用のSQL文を作成する
    '------------------------------------------------------------------------------
    Private Function _creat_upd_sql(ByVal rows() As DataRow) As String
        ' Concatenates one statement per row into a single command text, using the name,
        ' COL_ID_REF as the sequence, and the short name.
        Dim sql As New StringBuilder
        Dim hc_name As String
        Dim hc_seq As Integer
        Dim hc_ryaku As String
        Dim cmd_string As String

        ' An empty rows array yields an empty string, which the caller skips.
        For Each row As DataRow In rows
            hc_name = CStr(row(COL_NAME))
            hc_seq = CInt(row(COL_ID_REF))
            hc_ryaku = If(IsDBNull(row(COL_NAME_RYAKU)), Nothing, CStr(row(COL_NAME_RYAKU)))

            sql.Append(INS_W_MST_W + MST_PVNT_HEALTH_CENTER)
            sql.Append(MST_PVNT_HC_NAME + COMMA)
            sql.Append(W_TOUROKU + COMMA)
            sql.Append(MST_PVNT_HC_SEQ + COMMA)
            sql.Append(MST_PVNT_NAME_RYAKU)
            sql.Append(VALUES)
            ' Single quotes in the name are doubled so they do not end the SQL string literal.
            sql.Append(QUOTE + hc_name.Replace("'", "''") + QUOTE)
            sql.Append(W_HENKOU)
            sql.Append(COMMA + CStr(hc_seq))
            ' A DBNull short name is written as an unquoted Null.
            sql.Append(COMMA + If(hc_ryaku Is Nothing, "Null", QUOTE + hc_ryaku.Replace("'", "''") + QUOTE))
            sql.Append(")")
        Next
        cmd_string = sql.ToString

        Return cmd_string
    End Function
#End Region

End Class
