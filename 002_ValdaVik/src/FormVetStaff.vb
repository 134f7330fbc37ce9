' Edits the veterinarian and staff master lists in two grids, working on in-memory DataTables, and
' writes both lists back to the database in one transaction when OK is confirmed. Load fills
' dt_vet and dt_staff from the database, and Shown copies them into c1fg_vet and c1fg_staff. Every
' add, edit, delete or drag changes the table first and then rebuilds the grid from it. Rows whose
' id is -1 are located by their sort value, so the sort column is renumbered 1..n after each
' delete and drag. On OK, CheckFg compares the tables with the current database rows to split ids
' into kept and removed, then runs the delete and insert batches for both lists inside a single
' transaction.
Imports System.Data.SqlClient

Public Class FormVetStaff
    ''' <summary>
    ''' Set by add, edit, delete and drag reorder, and used only to decide whether Cancel asks for confirmation.
    ''' </summary>
    Dim isChanged As Boolean = False

    ''' <summary>
    ''' Working copy of the veterinarian master. The add/edit dialogs receive it directly,
    ''' VetFillControl rebuilds the grid from it, and CheckFg reads it to decide what to delete and
    ''' insert.
    ''' </summary>
    Dim dt_vet As New DataTable
    Dim vet_bolder_id_list As New List(Of Integer)
    ''' <summary>
    ''' Working copy of the staff master, used by the staff dialogs, grid and save steps the same
    ''' way dt_vet is.
    ''' </summary>
    Dim dt_staff As New DataTable
    Dim staff_bolder_id_list As New List(Of Integer)

    Private Sub FormVetStaff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'C1FlexGridの初期化
        W.SetC1FlexGridBase(c1fg_vet)
        W.SetC1FlexGridBase(c1fg_staff)
        W.SetC1RowGlyph(c1fg_vet)
        W.SetC1RowGlyph(c1fg_staff)

        VetRefresh()
        StaffRefresh()
        ' The setting is read once at load. The first column of the first row is converted to
        ' Boolean to choose which of two resource strings the label shows, so the query must
        ' return at least one row.
        Dim da_spec As New SqlDataAdapter(ripSQL.ffConf_show_vet_by_attending_on_select_vet + ClsConst.MST_SPEC_ACCNT_SETTING, ClsConst.CONN_STR_1)
        Try
            Dim dt_spec As New DataTable
            da_spec.Fill(dt_spec)

            If CBool(dt_spec.Rows(0).Item(0)) = True Then
                lbl_vet_by_attending.Text = My.Resources.Resource.boolean_circle
            Else
                lbl_vet_by_attending.Text = My.Resources.Resource.boolean_batu
            End If
        Finally
            If Not da_spec Is Nothing Then da_spec.Dispose()
        End Try
    End Sub
    Private Sub FormVetStaff_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'フォーカス設定
        VetFillControl()
        If c1fg_vet.Rows.Count > c1fg_vet.Rows.Fixed Then
            c1fg_vet.Row = c1fg_vet.Rows.Fixed
        End If
        StaffFillControl()
        If c1fg_staff.Rows.Count > c1fg_staff.Rows.Fixed Then
            c1fg_staff.Row = c1fg_staff.Rows.Fixed
        End If
        ' Focus ends on btn_dummy rather than on either grid or a working button.
        btn_dummy.Focus()
    End Sub
    ' <summary>
    ' OKボタン
    ' </summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        W.EraseNotice()
        ' Button2 (No) is the default, so pressing Enter does not save. DialogResult becomes OK
        ' only when the user answers Yes and CheckFg's transaction committed.
        If MessageBox.Show(My.Resources.Resource.regist_confirm, _
                           My.Resources.Resource.cap_confirm, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Asterisk, _
                           MessageBoxDefaultButton.Button2) _
                           = Windows.Forms.DialogResult.Yes Then
            If CheckFg() = True Then Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ' <summary>
    ' キャンセルボタン
    ' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        W.EraseNotice()
        ' With no add, edit, delete or drag since opening, Cancel is set without asking.
        If isChanged Then
            If MessageBox.Show(My.Resources.Resource.cancel_confirm, _
                               My.Resources.Resource.cap_confirm, _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Asterisk, _
                               MessageBoxDefaultButton.Button2) _
                               = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

#Region "獣医grid関連"

    Private Sub VetRefresh()

        'Vetの項目保持マスタ取得
        dt_vet.Clear()
        ' Clear comes first because Fill appends, so a second call would otherwise duplicate every
        ' row already in dt_vet.
        Dim da_vet As New SqlDataAdapter(ripSQL.fMstGet_adapter + ClsConst.MST_VET + ripSQL.fCon_adapter_order_by_sort + ripSQL.seq + ripSQL.fCon_adapter_order_by_desc, ClsConst.CONN_STR_1)
        Try
            da_vet.Fill(dt_vet)
        Finally
            If Not da_vet Is Nothing Then da_vet.Dispose()
        End Try
    End Sub

    Private Sub VetFillControl()
        With c1fg_vet
            ' BeginUpdate and EndUpdate hold back redrawing while the grid is emptied and refilled
            ' row by row.
            .BeginUpdate()

            '登録数による有効/無効の設定
            btn_edit_vet.Enabled = (dt_vet.Rows.Count <> 0)
            btn_delete_vet.Enabled = (dt_vet.Rows.Count <> 0)

            'グリッドのクリア
            VetClearRow()
            'データセットからグリッドへのデータ転記
            For Each row As DataRow In dt_vet.Select(Nothing, ripSRC.vet_sort)
                Dim x_id As Integer = CInt(row(ripSRC.vet_id))
                Dim x_name_eng As String = CStr(row(ripSRC.vet_name_eng))
                ' A null kana is shown as an empty string. Id and sort must be non-null integers
                ' for CInt to succeed.
                Dim x_name_kana As String = _
                    If(IsDBNull(row(ripSRC.vet_name_kana)), "", CStr(row(ripSRC.vet_name_kana)))
                Dim a1 As Object() = {"", x_id, x_name_eng, x_name_kana, _
                             row(ripSRC.vet_owner_name), CInt(row(ripSRC.vet_sort))}
                .AddItem(a1)
            Next
            .EndUpdate()
        End With
    End Sub

    ' <summary>
    ' グリッドのクリア
    ' </summary>
    Private Sub VetClearRow()
        With c1fg_vet
            'クリア処理中のイベント発生によりエラーが出る場合がある模様（？）
            .Row = -1
            ' Loops once per data row, from the last index down to Rows.Fixed, removing a row each
            ' pass so that only the fixed header rows remain.
            For ll As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
        End With
    End Sub
    'Vetの追加
    Private Sub btn_add_vet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_vet.Click
        W.EraseNotice()
        ' The dialog gets dt_vet and Nothing where edit passes the selected row. On OK the grid is
        ' rebuilt from dt_vet and its last row, the highest vet_sort, is selected.
        If New DialogVetAddEdit(dt_vet, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '再度表示
            VetFillControl()
            'フォーカス設定
            c1fg_vet.Row = c1fg_vet.Rows.Count - 1
            '追加完了のメッセージ
            W.ShowNotice(My.Resources.Resource.addComplete, Me)
            'DB更新フラグを更新
            isChanged = True
        End If
    End Sub

    'Vetの編集
    Private Sub btn_edit_vet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_vet.Click

        W.EraseNotice()

        With c1fg_vet
            ' Row is below Rows.Fixed when no data row is selected, including the -1 set by
            ' VetClearRow.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.Resource.notice_EditRow1, My.Resources.Resource.notice_EditRow2, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' An id of -1 is not used as a key; such rows are matched on vet_sort instead, which
            ' stays unique because delete and drag renumber it. Either Select is indexed at (0)
            ' and expects exactly one match.
            Dim vet_id As Integer = CInt(.Item(.Row, ripSRC.vet_id))
            Dim vet_row As DataRow
            'row番号selectでは予測不能なデータが抽出される場合があるため
            If vet_id = -1 Then
                vet_row = dt_vet.Select(ripSRC.vet_sort + "=" + CStr(CInt(.Item(.Row, ripSRC.vet_sort))))(0)
            Else
                vet_row = dt_vet.Select(ripSRC.vet_id + "=" + CStr(vet_id))(0)
            End If
            If (New DialogVetAddEdit(dt_vet, vet_row).ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                '再度表示
                Dim selected_r As Integer = .Row
                ' The grid index is saved before the rebuild resets Row and is restored
                ' afterwards. The edited row stays selected as long as its place in vet_sort order
                ' did not change.
                VetFillControl()
                'フォーカス設定
                c1fg_vet.Row = selected_r
                '編集完了のメッセージ
                W.ShowNotice(My.Resources.Resource.editComplete, Me)
                'DB更新フラグを更新
                isChanged = True
            End If
        End With
    End Sub
    'Vetの削除
    Private Sub btn_delete_vet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_vet.Click

        W.EraseNotice()

        With c1fg_vet
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.Resource.notice_DeleteRow1, My.Resources.Resource.notice_DeleteRow2, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            Else
                ' The confirmation puts the selected row's English name between two resource
                ' strings, and Cancel is the default button.
                Dim answer As DialogResult = MessageBox.Show( _
                                My.Resources.Resource.delete_confirm + _
                                CType(c1fg_vet.Item(c1fg_vet.Row, ripSRC.vet_name_eng), String) + _
                                My.Resources.Resource.delete_confirm_end, _
                                My.Resources.Resource.delete_confirm_cap, _
                                MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Asterisk, _
                                MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.OK Then
                    '確認でOKがクリックされた後の処理を記載
                    Dim vet_id As Integer = CInt(.Item(.Row, ripSRC.vet_id))
                    Dim vet_row As DataRow
                    'row番号selectでは予測不能なデータが抽出される場合があるため
                    If vet_id = -1 Then
                        vet_row = dt_vet.Select(ripSRC.vet_sort + "=" + CStr(CInt(c1fg_vet.Item(c1fg_vet.Row, ripSRC.vet_sort))))(0)
                    Else
                        vet_row = dt_vet.Select(ripSRC.vet_id + "=" + CStr(vet_id))(0)
                    End If
                    ' After removal the remaining rows are renumbered 1..n in their existing
                    ' order. For example, sorts 1,2,3,4 with 2 deleted become 1,2,3, which keeps
                    ' the sort-based lookups for id -1 rows unambiguous.
                    dt_vet.Rows.Remove(vet_row)
                    Dim vet_rows() As DataRow = dt_vet.Select(Nothing, ripSRC.vet_sort)
                    For rr As Integer = 0 To vet_rows.Count - 1
                        vet_rows(rr)(ripSRC.vet_sort) = rr + 1
                    Next
                    ' The index is taken before VetFillControl sets Row to -1, then handed with
                    ' the rebuilt, one-row-shorter grid to W.SelectNearRow.
                    Dim selected_r As Integer = c1fg_vet.Row
                    VetFillControl()
                    W.SelectNearRow(selected_r, c1fg_vet)
                    '削除完了のメッセージ
                    W.ShowNotice(My.Resources.Resource.deleteComplete, Me)
                    'DB更新フラグを更新
                    isChanged = True
                End If
            End If
        End With
    End Sub
    'ダブルクリックした場合もEditと同じ感じで編集できるように
    Private Sub c1fg_vet_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_vet.DoubleClick
        ' Reuses the edit handler, including its check for a selected data row.
        btn_edit_vet_Click(btn_edit_vet, Nothing)
    End Sub
    'ドラッグにてグリッドの順番を変えると表示順を変更
    Private Sub c1fg_vet_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_vet.BeforeDragRow
        Dim c1 As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        With c1
            ' Before the drag, each row with id -1 has its sort negated in both the grid and
            ' dt_vet, so 4 becomes -4. AfterDragRow can then find that table row by the negative
            ' value, which cannot clash with the positive 1..n numbers it writes into other rows
            ' in the same pass.
            For rr As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim s_id As Integer = CInt(.Item(rr, ripSRC.vet_id))
                Dim s_sort As Integer = CInt(.Item(rr, ripSRC.vet_sort))
                If s_id = -1 Then
                    .Item(rr, ripSRC.vet_sort) = s_sort * -1
                    dt_vet.Select(ripSRC.vet_sort + "=" + CStr(s_sort))(0).Item(ripSRC.vet_sort) = s_sort * -1
                End If
            Next
        End With
    End Sub
    Private Sub c1fg_vet_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_vet.AfterDragRow
        Dim c1 As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        With c1
            For rr As Integer = .Rows.Fixed To .Rows.Count - 1
                ' no is the 1-based position below the fixed rows; with one fixed row, grid rows
                ' 1,2,3 get 1,2,3. Rows with an id are matched in dt_vet by id, the others by the
                ' negative sort left by BeforeDragRow, and each gets no in both the table and the
                ' grid.
                Dim no As Integer = 1 + (rr - .Rows.Fixed)
                Dim s_id As Integer = CInt(.Item(rr, ripSRC.vet_id))
                Select Case s_id
                    Case Is <> -1
                        dt_vet.Select(ripSRC.vet_id + "=" + CStr(s_id))(0).Item(ripSRC.vet_sort) = no
                        .Item(rr, ripSRC.vet_sort) = no
                    Case Else
                        Dim s_sort As Integer = CInt(.Item(rr, ripSRC.vet_sort))
                        dt_vet.Select(ripSRC.vet_sort + "='" + CStr(s_sort) + "'")(0).Item(ripSRC.vet_sort) = no
                        .Item(rr, ripSRC.vet_sort) = no
                End Select
            Next
        End With
        'DB更新フラグを更新
        isChanged = True
    End Sub

#End Region

#Region "スタッフgrid関連"

    Private Sub StaffRefresh()

        dt_staff.Clear()
        ' Same clear-then-fill refill as VetRefresh, against the staff master.
        Dim da_staff As New SqlDataAdapter(ripSQL.fMstGet_adapter + ClsConst.MST_STAFF + ripSQL.fCon_adapter_order_by_sort + ripSQL.sort, ClsConst.CONN_STR_1)
        Try
            da_staff.Fill(dt_staff)
        Finally
            If Not da_staff Is Nothing Then da_staff.Dispose()
        End Try
    End Sub

    Private Sub StaffFillControl()
        With c1fg_staff
            .BeginUpdate()

            '登録数による有効/無効の設定
            btn_edit_staff.Enabled = (dt_staff.Rows.Count <> 0)
            btn_delete_staff.Enabled = (dt_staff.Rows.Count <> 0)

            'グリッドのクリア
            StaffClearRow()
            'データセットからグリッドへのデータ転記
            For Each row As DataRow In dt_staff.Select(Nothing, ripSRC.sort)
                Dim x_id As Integer = CInt(row(ripSRC.staff_id))
                Dim x_kana As String = CStr(row(ripSRC.staff_name_kana))
                Dim a1 As Object() = {"", x_id, x_kana, row(ripSRC.staff_tel_no), row(ripSRC.sort)}
                .AddItem(a1)
            Next
            .EndUpdate()
        End With
    End Sub

    ' <summary>
    ' グリッドのクリア
    ' </summary>
    Private Sub StaffClearRow()
        With c1fg_staff
            'クリア処理中のイベント発生によりエラーが出る場合がある模様（？）
            .Row = -1
            For ll As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
        End With
    End Sub

    Private Sub btn_add_staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_staff.Click

        W.EraseNotice()

        ' On OK the last row is selected and the staff-specific notice is shown.
        If New DialogStaffAddEdit(dt_staff, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '再度表示
            StaffFillControl()
            'フォーカス設定
            c1fg_staff.Row = c1fg_staff.Rows.Count - 1
            '追加完了のメッセージ
            W.ShowNotice(My.Resources.Resource.staff_add_complete, Me)
            'DB更新フラグを更新
            isChanged = True
        End If
    End Sub

    Private Sub btn_edit_staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_staff.Click

        W.EraseNotice()

        With c1fg_staff
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.Resource.notice_EditRow1, My.Resources.Resource.notice_EditRow2, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            ' Same -1 rule as the vet grid: such rows are matched through ripSRC.staff_sort, using
            ' the value held in the grid's sort column.
            Dim staff_id As Integer = CInt(.Item(.Row, ripSRC.staff_id))
            Dim staff_row As DataRow
            'row番号selectでは予測不能なデータが抽出される場合があるため
            If staff_id = -1 Then
                staff_row = dt_staff.Select(ripSRC.staff_sort + "=" + CStr(CInt(.Item(.Row, ripSRC.sort))))(0)
            Else
                staff_row = dt_staff.Select(ripSRC.staff_id + "=" + CStr(staff_id))(0)
            End If
            If (New DialogStaffAddEdit(dt_staff, staff_row).ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                '再度表示
                Dim selected_r As Integer = .Row
                StaffFillControl()
                'フォーカス設定
                c1fg_staff.Row = selected_r

                '編集完了のメッセージ
                W.ShowNotice(My.Resources.Resource.staff_edit_complete, Me)
                'DB更新フラグを更新
                isChanged = True
            End If
        End With

    End Sub

    Private Sub btn_delete_staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_staff.Click

        W.EraseNotice()

        With c1fg_staff
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.Resource.notice_DeleteRow1, My.Resources.Resource.notice_DeleteRow2, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            Else
                Dim answer As DialogResult = MessageBox.Show( _
                                My.Resources.Resource.delete_confirm + _
                                CType(.Item(.Row, ripSRC.staff_name_kana), String) + _
                                My.Resources.Resource.delete_confirm_end, _
                                My.Resources.Resource.delete_confirm_cap, _
                                MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Asterisk, _
                                MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.OK Then
                    '確認でOKがクリックされた後の処理を記載
                    Dim staff_id As Integer = CInt(.Item(.Row, ripSRC.staff_id))
                    Dim staff_row As DataRow
                    'row番号selectでは予測不能なデータが抽出される場合があるため
                    If staff_id = -1 Then
                        staff_row = dt_staff.Select(ripSRC.staff_sort + "=" + CStr(CInt(.Item(.Row, ripSRC.sort))))(0)
                    Else
                        staff_row = dt_staff.Select(ripSRC.staff_id + "=" + CStr(staff_id))(0)
                    End If
                    ' Removed, then the rest are renumbered 1..n in sort order exactly as on the
                    ' vet side.
                    dt_staff.Rows.Remove(staff_row)

                    Dim staff_rows() As DataRow = dt_staff.Select(Nothing, ripSRC.sort)
                    For rr As Integer = 0 To staff_rows.Count - 1
                        staff_rows(rr)(ripSRC.sort) = rr + 1
                    Next
                    Dim selected_r As Integer = .Row
                    StaffFillControl()
                    W.SelectNearRow(selected_r, c1fg_staff)
                    '削除完了のメッセージ
                    W.ShowNotice(My.Resources.Resource.staff_delete_complete, Me)
                    'DB更新フラグを更新
                    isChanged = True
                End If
            End If
        End With
    End Sub
    'ダブルクリックした場合もEditと同じ感じで編集できるように
    Private Sub c1fg_staff_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_staff.DoubleClick
        ' Double-click goes through the edit handler and its selection check.
        btn_edit_staff_Click(btn_edit_staff, Nothing)
    End Sub
    'ドラッグにてグリッドの順番を変えると表示順を変更
    Private Sub c1fg_staff_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_staff.BeforeDragRow
        Dim c1 As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        With c1
            ' Same negation of sort for id -1 rows as c1fg_vet_BeforeDragRow, so the matching
            ' after the drag finds each one by its negative value.
            For rr As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim s_id As Integer = CInt(.Item(rr, ripSRC.staff_id))
                Dim s_sort As Integer = CInt(.Item(rr, ripSRC.sort))
                If s_id = -1 Then
                    .Item(rr, ripSRC.sort) = s_sort * -1
                    dt_staff.Select(ripSRC.staff_sort + "=" + CStr(s_sort))(0).Item(ripSRC.sort) = s_sort * -1
                End If
            Next
        End With
    End Sub
    Private Sub c1fg_staff_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_staff.AfterDragRow
        Dim c1 As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        With c1
            For rr As Integer = .Rows.Fixed To .Rows.Count - 1
                ' Same 1-based renumbering as the vet grid, writing no into the sort column of the
                ' table and the grid.
                Dim no As Integer = 1 + (rr - .Rows.Fixed)
                Dim s_id As Integer = CInt(.Item(rr, ripSRC.staff_id))
                Select Case s_id
                    Case Is <> -1
                        dt_staff.Select(ripSRC.staff_id + "=" + CStr(s_id))(0).Item(ripSRC.sort) = no
                        .Item(rr, ripSRC.sort) = no
                    Case Else
                        Dim s_sort As Integer = CInt(.Item(rr, ripSRC.sort))
                        dt_staff.Select(ripSRC.staff_sort + "='" + CStr(s_sort) + "'")(0).Item(ripSRC.sort) = no
                        .Item(rr, ripSRC.sort) = no
                End Select
            Next
        End With
        'DB更新フラグを更新
        isChanged = True
    End Sub

#End Region

#Region "獣医・スタッフ DB保存関連"
    '<summary>
    '獣医・スタッフの登録
    '</summary>
    Private Function CheckFg() As Boolean
        Dim isSuccess As Boolean = False

        ' Both id splits come from fresh database reads made before the connection opens, so they
        ' reflect the database when OK is confirmed, not when the form loaded.
        Dim vet_AfterBolder_id_list_em As New List(Of Integer)
        Dim vet_AfterBolder_id_list_no As New List(Of Integer)
        vet_ChangeBolder_id_info(vet_AfterBolder_id_list_em, vet_AfterBolder_id_list_no)

        Dim staff_AfterBolder_id_list_em As New List(Of Integer)
        Dim staff_AfterBolder_id_list_no As New List(Of Integer)
        staff_ChangeBolder_id_info(staff_AfterBolder_id_list_em, staff_AfterBolder_id_list_no)

        Dim db As New SqlConnection(ClsConst.CONN_STR_1)
        Try
            ' One SqlCommand is reused for all six steps. Each builder receives it so it can set
            ' that step's parameters before its returned text is assigned.
            Dim sc As SqlCommand = db.CreateCommand()
            db.Open()
            ' Everything up to Commit runs in one transaction. If any step throws, Rollback undoes
            ' the vet and staff changes together, the message is shown, and false is returned, so
            ' btn_ok_Click does not set DialogResult to OK.
            sc.Transaction = db.BeginTransaction()
            Try
                'vet削除
                sc.CommandText = delete_some_vetContStaffCont(sc, vet_AfterBolder_id_list_no)
                ' An empty string means the step has nothing to do, so it is skipped rather than
                ' executed.
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If
                'vet登録
                sc.CommandText = insert_some_vetContStaffCont(sc, vet_AfterBolder_id_list_em)
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If
                'veterinaryテーブルの更新
                sc.CommandText = newOrAdd_vetContStaffCont(sc, dt_vet.Select(ripSRC.vet_insert_filter))
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If

                'staff削除
                sc.CommandText = staff_delete_some_vetContStaffCont(sc, staff_AfterBolder_id_list_no)
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If
                'staff登録
                sc.CommandText = staff_insert_some_vetContStaffCont(sc, staff_AfterBolder_id_list_em)
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If
                'staffテーブルの更新
                sc.CommandText = staff_newOrAdd_vetContStaffCont(sc, dt_staff.Select(ripSRC.staff_insert_filter))
                If sc.CommandText <> "" Then
                    sc.ExecuteNonQuery()
                End If

                sc.Transaction.Commit()
                isSuccess = True
            Catch ex As Exception
                sc.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                isSuccess = False
            End Try
            ' Exceptions from Open, BeginTransaction or Rollback are not caught here; the Finally
            ' only disposes the connection before they propagate.
            db.Close()
        Finally
            If Not db Is Nothing Then db.Dispose()
        End Try

        Return isSuccess
    End Function

#Region "獣医項目"

    ''' <summary>
    ''' Reads every row of the vet master and puts each database id into em_list when dt_vet still
    ''' has a row with that id, or into no_list when it does not. For example, database ids 1,2,3
    ''' against table ids 1,3 and -1 give em_list {1,3} and no_list {2}. The lists are filled in
    ''' place, so the caller passes new empty lists.
    ''' </summary>
    Private Sub vet_ChangeBolder_id_info(ByRef em_list As List(Of Integer), ByRef no_list As List(Of Integer))
        Dim dt_db As New DataTable()
        Dim da_vet As New SqlDataAdapter(ripSQL.fMstGet_adapter + ClsConst.MST_VET, ClsConst.CONN_STR_1)
        Try
            da_vet.Fill(dt_db)
        Finally
            If Not da_vet Is Nothing Then da_vet.Dispose()
        End Try
        For Each dr As DataRow In dt_db.Rows
            Dim b_id As Integer = CInt(dr(ripSRC.vet_id))
            If dt_vet.Select(ripSRC.vet_id + "=" + CStr(b_id)).Length <> 0 Then
                em_list.Add(b_id)
            Else
                no_list.Add(b_id)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds one batch of INSERT statements, one per row, in a single string. The three text
    ''' fields go in as parameters, while sort is written as a literal integer. No rows give an
    ''' empty string, which CheckFg then skips.
    ''' </summary>
    Private Function newOrAdd_vetContStaffCont(ByVal sc As SqlCommand, ByVal rows As DataRow()) As String

        Dim sb As New System.Text.StringBuilder()
        ' Cleared first because the same SqlCommand still holds the previous step's parameters.
        sc.Parameters.Clear()
        Dim pno As Integer = 0
        For Each dr As DataRow In rows
            Dim name_eng As String = CStr(dr(ripSRC.vet_name_eng))
            Dim name_kana As String = CStr(dr(ripSRC.vet_name_kana))
            Dim owner_name As String = CStr(dr(ripSRC.vet_owner_name))
            Dim sort As Integer = CInt(dr(ripSRC.vet_sort))

            ' pno is raised before use, so numbering starts at 1; two rows produce @vet_eng1 and
            ' @vet_eng2, keeping names unique within the batch.
            pno += 1
            sc.Parameters.AddWithValue("@vet_eng" + CStr(pno), name_eng)
            sc.Parameters.AddWithValue("@vet_kana" + CStr(pno), name_kana)
            sc.Parameters.AddWithValue("@vet_owner" + CStr(pno), owner_name)

            sb.Append("INSERT INTO " + ClsConst.MST_VET)
            sb.Append(" (" + ripSRC.vet_name_eng)
            sb.Append("," + ripSRC.vet_name_kana)
            sb.Append("," + ripSRC.vet_owner_name)
            sb.Append("," + ripSRC.vet_sort)
            sb.Append(") VALUES (")
            sb.Append("@vet_eng" + CStr(pno))
            sb.Append(",@vet_kana" + CStr(pno))
            sb.Append(",@vet_owner" + CStr(pno))
            sb.Append("," + CStr(sort))
            ' Each statement ends with a space so the next INSERT follows as a separate statement
            ' in the batch.
            sb.Append(") ")
        Next
        Return sb.ToString()
    End Function

#End Region

#Region "スタッフ項目"

    ''' <summary>
    ''' Same split as vet_ChangeBolder_id_info, over the staff master and staff_id.
    ''' </summary>
    Private Sub staff_ChangeBolder_id_info(ByRef em_list As List(Of Integer), ByRef no_list As List(Of Integer))
        Dim dt_db As New DataTable()
        Dim da_staff As New SqlDataAdapter(ripSQL.fMstGet_adapter + ClsConst.MST_STAFF, ClsConst.CONN_STR_1)
        Try
            da_staff.Fill(dt_db)
        Finally
            If Not da_staff Is Nothing Then da_staff.Dispose()
        End Try
        For Each dr As DataRow In dt_db.Rows
            Dim b_id As Integer = CInt(dr(ripSRC.staff_id))
            If dt_staff.Select(ripSRC.staff_id + "=" + CStr(b_id)).Length <> 0 Then
                em_list.Add(b_id)
            Else
                no_list.Add(b_id)
            End If
        Next
    End Sub
    Private Function staff_newOrAdd_vetContStaffCont(ByVal sc As SqlCommand, ByVal rows As DataRow()) As String

        Dim sb As New System.Text.StringBuilder()
        ' Cleared first so that parameters left by the staff insert step do not remain on the
        ' shared command.
        sc.Parameters.Clear()
        Dim pno As Integer = 0
        For Each dr As DataRow In rows
            Dim name_kana As String = CStr(dr(ripSRC.staff_name_kana))
            Dim tel_no As String = CStr(dr(ripSRC.staff_tel_no))
            Dim sort As Integer = CInt(dr(ripSRC.sort))

            pno += 1
            sc.Parameters.AddWithValue("@staff_kana" + CStr(pno), name_kana)
            sc.Parameters.AddWithValue("@staff_tel" + CStr(pno), tel_no)

            sb.Append("INSERT INTO " + ClsConst.MST_STAFF)
            sb.Append(" (" + ripSRC.staff_name_kana)
            sb.Append("," + ripSRC.staff_tel_no)
            sb.Append("," + ripSRC.sort)
            sb.Append(") VALUES (")
            sb.Append("@staff_kana" + CStr(pno))
            sb.Append(",@staff_tel" + CStr(pno))
            sb.Append("," + CStr(sort))
            ' The trailing space separates this INSERT from the next one in the batch.
            sb.Append(") ")
        Next
        Return sb.ToString()
    End Function

#End Region

#End Region

End Class
