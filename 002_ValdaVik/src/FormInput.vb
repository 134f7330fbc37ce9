' Edits three lists of values kept in one master table row: visit types, hospitalisation types and
' cage numbers. Each list is stored as a single delimited string column and shown as rows in its
' own C1FlexGrid. Load reads the table once into dt_master_input, and SetColmun2 to SetColmun4
' split each column on tabs into grid rows. Add and edit pass the shared table to
' DialogInputAddEdit and then redraw the grid from it, while delete and drag-reorder rebuild the
' column string from the grid. All edits stay in memory, tracked by is_changed, until OK writes
' the three columns back in one UPDATE.
Imports Peaks.Common64
Imports System.Data.SqlClient
Imports System.Text
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command

Public Class FormInput

    ''' <summary>
    ''' 入力区分
    ''' </summary>
    Public Enum InputType
        ''' <summary>
        ''' Passed to DialogInputAddEdit to choose which of the three lists it works on.
        ''' </summary>
        VisitType = 0
        HospType = 1
        CageNo = 2
    End Enum

    ''' <summary>
    ''' Every method reads and writes Rows(0) of this table, so it must hold at least one row or
    ''' each access throws.
    ''' </summary>
    Private dt_master_input As New DataTable
    ''' <summary>
    ''' Set by every add, edit, delete or reorder; only the Cancel button reads it, to decide
    ''' whether to ask before discarding.
    ''' </summary>
    Private is_changed As Boolean = False


#Region "=== Form Events ==="

    ''' <summary>
    ''' Formロード
    ''' </summary>
    Private Sub FormInput_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The table must be filled before the grids are set up, because SetColmun2 to SetColmun4
        ' read its first row.
        Using sqlDA As New SqlClient.SqlDataAdapter(sel_sql & def.MST_INPUT, ClsConst.CONN_STR_1)
            sqlDA.Fill(dt_master_input)
        End Using

        ' Base style and row glyphs are applied to all three grids before they are filled.
        ClsGrid.SetC1FlexGridBase(c1fg_visit_type)
        ClsGrid.SetC1FlexGridBase(c1fg_hosp_type)
        ClsGrid.SetC1FlexGridBase(c1fg_cage_no)
        ClsGrid.SetC1RowGlyph(c1fg_visit_type)
        ClsGrid.SetC1RowGlyph(c1fg_hosp_type)
        ClsGrid.SetC1RowGlyph(c1fg_cage_no)

        '列設定
        SetColmun2()
        SetColmun3()
        SetColmun4()

    End Sub

    ''' <summary>
    ''' Formイベント
    ''' </summary>
    Private Sub FormInput_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' フォーカスを別のコントロールに取る
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' Button2 makes No the default, so pressing Enter leaves the form open without saving.
        If MessageBox.Show(msg_update_confirm, msg_conf_title, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' 受診区分、入院区分、ケージ番号を更新する。
        Dim row_sel As DataRow = dt_master_input.Rows(0)
        ' The values come from the first table row, which holds every in-memory edit made in this
        ' form.
        Using con As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
            con.Open()
            Dim com As SqlClient.SqlCommand = con.CreateCommand()

            Try
                ' Builds one UPDATE that sets all three columns at once, whether or not each was
                ' changed; the row is picked by sql_where_kind_global.
                Dim sql = sql_global_touroku_update & def.MST_INPUT & sql_set
                ' Each single quote is doubled, so a value such as cat's is written as cat''s and
                ' stays inside its SQL string literal.
                sql = sql & sql_update_visit_type_name & Replace(CStr(row_sel(input_kbn_visit_type_name)), "'", "''") & sql_value_end
                sql = sql & sql_update_hosp_type_name & Replace(CStr(row_sel(input_kbn_hosp_type_name)), "'", "''") & sql_value_end
                sql = sql & sql_update_cage_no_name & Replace(CStr(row_sel(input_kbn_cage_no)), "'", "''") & sql_value_end
                sql = sql & sql_where_kind_global
                com.CommandText = sql
                com.ExecuteNonQuery()
            Catch ex As Exception
                ' On failure DialogResult stays unset, so the form stays open with its edits and
                ' OK can be pressed again; the message starts with this method's name.
                con.Close()
                MessageBox.Show(System.Reflection.MethodBase.GetCurrentMethod().Name & msg_ng_sql & ex.Message)
                Exit Sub
            End Try

            con.Close()
        End Using

        ' Setting DialogResult on a modal form closes it and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' 確認
        ClsGrid.EraseNotice()
        ' Without changes the form closes at once; with changes, answering No keeps it open with
        ' the edits intact.
        If is_changed Then
            If MessageBox.Show(msg_update_confirm2, msg_title, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

#End Region

#Region "=== 受診区分 ==="

    ''' <summary>
    ''' 受診区分データを表示
    ''' </summary>
    Private Sub SetColmun2()

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_visit_type
        c1fg.BeginUpdate()
        ' Counting down from the last row to Fixed makes RemoveItem, which with no argument drops
        ' the last row, run once per data row: with 5 rows and 1 fixed row it runs four times,
        ' leaving only the fixed row.
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1 '固定行をカウント
            'Delete Row
            c1fg.RemoveItem() 'Clear
        Next i

        ' Splits the stored string on tabs; an empty value still yields one empty element, so the
        ' grid gets one blank row, and a DBNull value makes CStr throw.
        Dim tmp() As String = CStr(dt_master_input.Rows(0)(input_kbn_visit_type_name)).Split(ControlChars.Tab)
        For Each s As String In tmp
            ' The first cell is left empty and the value goes in the second cell.
            Dim tmp2 As Object() = {"", s}
            c1fg.AddItem(tmp2)
        Next s

        ' Edit and delete are enabled only while at least one data row exists below the fixed
        ' rows.
        btn_visit_type_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        btn_visit_type_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        c1fg.EndUpdate() '再表示
    End Sub

    ''' <summary>
    ''' 受診区分データを追加
    ''' </summary>
    Private Sub btn_visit_type_add_Click(sender As Object, e As EventArgs) Handles btn_visit_type_add.Click
        ' Passes -1 where the edit handler passes a list position.
        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.VisitType, -1)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_ADD_NOTICE, Me)
            SetColmun2()
            ' Redraws from the shared table and selects the last grid row.
            c1fg_visit_type.Row = c1fg_visit_type.Rows.Count - 1
            is_changed = True
        End If
    End Sub

    ''' <summary>
    ''' 受診区分データを修正
    ''' </summary>
    Private Sub btn_visit_type_edit_Click(sender As Object, e As EventArgs) Handles btn_visit_type_edit.Click
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_visit_type
        ' Row is below Fixed when no data row is selected, such as -1 or a fixed row.
        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(msg_ng_8, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' Converts the grid row to a zero-based list position: with one fixed row, grid row 3
        ' becomes position 2.
        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.VisitType, c1fg.Row - c1fg.Rows.Fixed)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_EDIT_NOTICE, Me)
            ' The selected row is saved before SetColmun2 rebuilds the grid, then restored so the
            ' edited item stays selected.
            Dim sel_row_index = c1fg.Row
            SetColmun2()
            c1fg.Row = sel_row_index
            is_changed = True
        End If
    End Sub

    ''' <summary>
    ''' 受診区分データを削除
    ''' </summary>
    Private Sub btn_visit_type_delete_Click(sender As Object, e As EventArgs) Handles btn_visit_type_delete.Click

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_visit_type

        ' Nothing happens unless a data row is selected.
        If c1fg.Row >= c1fg.Rows.Fixed Then '追加行か調べます

            ' The only remaining item cannot be deleted, so the list always keeps at least one
            ' entry.
            If c1fg.Rows.Count - c1fg.Rows.Fixed = 1 Then

                'not go
                ClsGrid.EraseNotice()
                MessageBox.Show(msg_ng_4, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Else
                ' row_code feeds the confirmation prompt; the same cell is read again as row_name
                ' for the notice after OK.
                Dim row_code = CStr(c1fg(c1fg.Row, "受診区分"))

                '確認メッセージ
                If MessageBox.Show(String.Concat(msg_del_confirm_pre, row_code, msg_del_confirm_suf), msg_del_confirm_title, _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    Dim row_name = CStr(c1fg(c1fg.Row, "受診区分"))
                    ' The grid row is removed first, so the rows that remain make up the new
                    ' stored value.
                    c1fg.Rows.Remove(c1fg.Row)

                    'Loop With カンマ
                    Dim sb As New StringBuilder()
                    ' Joins the remaining values in grid order, with StringComma before every
                    ' value except the first: values A, B, C become A, StringComma, B,
                    ' StringComma, C.
                    For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1 '固定行をカウント

                        If i <> c1fg.Rows.Fixed Then
                            sb.Append(CStr(StringComma))
                        End If
                        sb.Append(CStr(c1fg.Rows(i)("受診区分")))

                    Next i

                    ' Only the in-memory table changes here; the database is written by the OK
                    ' button.
                    dt_master_input.Rows(0)(input_kbn_visit_type_name) = sb.ToString()

                    ClsGrid.ShowNotice(String.Concat(CStr(msg_del_pre), row_name, msg_del), Me)
                    btn_visit_type_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
                    btn_visit_type_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed

                    is_changed = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' DB編集
    ''' </summary>
    Private Sub c1fg_visit_type_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_visit_type.DoubleClick

        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        ' MouseRow is the row under the pointer, so a double-click on a fixed row or outside the
        ' data rows does not open the editor.
        If c1fg.MouseRow >= c1fg.Rows.Fixed AndAlso c1fg.MouseRow < c1fg.Rows.Count Then
            ' Reuses the edit handler, which acts on the currently selected Row.
            btn_visit_type_edit_Click(btn_visit_type_edit, Nothing)
        End If
    End Sub

#End Region

#Region "=== 入院区分 ==="

    ''' <summary>
    ''' Same steps as SetColmun2, reading the hospitalisation column into c1fg_hosp_type.
    ''' </summary>
    Private Sub SetColmun3()

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_hosp_type
        c1fg.BeginUpdate()
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1 '固定行をカウント
            'Delete Row
            c1fg.RemoveItem() 'Clear
        Next i

        Dim tmp() As String = CStr(dt_master_input.Rows(0)(input_kbn_hosp_type_name)).Split(ControlChars.Tab)
        For Each s As String In tmp
            Dim tmp2 As Object() = {"", s}
            c1fg.AddItem(tmp2)
        Next s

        btn_hosp_type_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        btn_hosp_type_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        c1fg.EndUpdate() '再表示
    End Sub

    Private Sub btn_hosp_type_add_Click(sender As Object, e As EventArgs) Handles btn_hosp_type_add.Click

        ' Passes -1 where the edit handler passes a list position, then redraws and selects the
        ' last row.
        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.HospType, -1)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_ADD_NOTICE, Me)
            SetColmun3()
            c1fg_hosp_type.Row = c1fg_hosp_type.Rows.Count - 1
            is_changed = True
        End If
    End Sub

    Private Sub btn_hosp_type_edit_Click(sender As Object, e As EventArgs) Handles btn_hosp_type_edit.Click
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_hosp_type
        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(msg_ng_6, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' Grid row minus Fixed gives the zero-based list position, as for the visit type list.
        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.HospType, c1fg_hosp_type.Row - c1fg_hosp_type.Rows.Fixed)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_EDIT_NOTICE, Me)
            Dim sel_row_index = c1fg_hosp_type.Row
            SetColmun3()
            c1fg_hosp_type.Row = sel_row_index
            is_changed = True
        End If
    End Sub

    Private Sub btn_hosp_type_delete_Click(sender As Object, e As EventArgs) Handles btn_hosp_type_delete.Click

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_hosp_type

        If c1fg.Row >= c1fg.Rows.Fixed Then '追加行か調べます

            ' Refuses to delete the last remaining hospitalisation type.
            If c1fg.Rows.Count - c1fg.Rows.Fixed = 1 Then

                'not go
                ClsGrid.EraseNotice()
                MessageBox.Show(msg_ng_5, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Else
                Dim row_code = CStr(c1fg(c1fg.Row, "入院区分"))

                '確認メッセージ
                If MessageBox.Show(String.Concat(msg_del_confirm_pre, row_code, msg_del_confirm_suf), msg_del_confirm_title, _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    Dim row_name = CStr(c1fg(c1fg.Row, "入院区分"))
                    c1fg.Rows.Remove(c1fg.Row)

                    'Loop With カンマ
                    Dim sb As New StringBuilder()
                    ' Rebuilds the stored value from the rows left after removal, with StringComma
                    ' between values.
                    For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1 '固定行をカウント

                        If i <> c1fg.Rows.Fixed Then
                            sb.Append(CStr(StringComma))
                        End If
                        sb.Append(CStr(c1fg.Rows(i)("入院区分")))

                    Next i

                    ' Only the in-memory table changes; OK writes it to the database.
                    dt_master_input.Rows(0)(input_kbn_hosp_type_name) = sb.ToString()

                    ClsGrid.ShowNotice(String.Concat(CStr(msg_del_pre), row_name, msg_del), Me)
                    btn_hosp_type_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
                    btn_hosp_type_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed

                    is_changed = True
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' DB編集
    ''' </summary>
    Private Sub c1fg_hosp_type_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_hosp_type.DoubleClick

        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        ' The range check keeps double-clicks outside the data rows from opening the editor.
        If c1fg.MouseRow >= c1fg.Rows.Fixed AndAlso c1fg.MouseRow < c1fg.Rows.Count Then
            btn_hosp_type_edit_Click(btn_hosp_type_edit, Nothing)
        End If
    End Sub

#End Region

#Region "=== ケージ番号 ==="

    ''' <summary>
    ''' Same steps as SetColmun2, reading the cage number column into c1fg_cage_no.
    ''' </summary>
    Private Sub SetColmun4()

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_cage_no
        c1fg.BeginUpdate()
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1 '固定行をカウント
            'Delete Row
            c1fg.RemoveItem() 'Clear
        Next i

        ' An empty stored value still gives one blank grid row, because splitting it yields one
        ' element.
        Dim tmp() As String = CStr(dt_master_input.Rows(0)(input_kbn_cage_no)).Split(ControlChars.Tab)
        For Each s As String In tmp
            Dim tmp2 As Object() = {"", s}
            c1fg.AddItem(tmp2)
        Next s

        btn_cage_no_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        btn_cage_no_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
        c1fg.EndUpdate() '再表示
    End Sub

    Private Sub btn_cage_no_add_Click(sender As Object, e As EventArgs) Handles btn_cage_no_add.Click

        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.CageNo, -1)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_ADD_NOTICE, Me)
            SetColmun4()
            c1fg_cage_no.Row = c1fg_cage_no.Rows.Count - 1
            is_changed = True
        End If
    End Sub

    Private Sub btn_cage_no_edit_Click(sender As Object, e As EventArgs) Handles btn_cage_no_edit.Click
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_cage_no
        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(msg_ng_7, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' Grid row minus Fixed gives the zero-based list position passed to the dialog.
        Dim frm2 As New DialogInputAddEdit(dt_master_input, ValdaVik.FormInput.InputType.CageNo, c1fg_cage_no.Row - c1fg_cage_no.Rows.Fixed)
        If frm2.ShowDialog(Me) = DialogResult.OK Then
            ClsGrid.ShowNotice(MSG_EDIT_NOTICE, Me)
            Dim sel_row_index = c1fg_cage_no.Row
            SetColmun4()
            c1fg_cage_no.Row = sel_row_index
            is_changed = True
        End If
    End Sub

    Private Sub btn_cage_no_delete_Click(sender As Object, e As EventArgs) Handles btn_cage_no_delete.Click

        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_cage_no

        If c1fg.Row >= c1fg.Rows.Fixed Then '追加行か調べます

            ' Refuses to delete the last remaining cage number.
            If c1fg.Rows.Count - c1fg.Rows.Fixed = 1 Then

                'not go
                ClsGrid.EraseNotice()
                MessageBox.Show(msg_ng_2, msg_title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Else
                Dim row_code = CStr(c1fg(c1fg.Row, "ケージ番号"))

                '確認メッセージ
                If MessageBox.Show(String.Concat(msg_del_confirm_pre, row_code, msg_del_confirm_suf), msg_del_confirm_title, _
                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    Dim row_name = CStr(c1fg(c1fg.Row, "ケージ番号"))
                    c1fg.Rows.Remove(c1fg.Row)

                    'Loop With カンマ
                    Dim sb As New StringBuilder()
                    ' Rebuilds the stored value from the rows left after removal, with StringComma
                    ' between values.
                    For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1 '固定行をカウント

                        If i <> c1fg.Rows.Fixed Then
                            sb.Append(CStr(StringComma))
                        End If
                        sb.Append(CStr(c1fg.Rows(i)("ケージ番号")))

                    Next i

                    ' Only the in-memory table changes; OK writes it to the database.
                    dt_master_input.Rows(0)(input_kbn_cage_no) = sb.ToString()

                    ClsGrid.ShowNotice(String.Concat(CStr(msg_del_pre), row_name, msg_del), Me)
                    btn_cage_no_edit.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed
                    btn_cage_no_delete.Enabled = c1fg.Rows.Count > c1fg.Rows.Fixed

                    is_changed = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' DB編集
    ''' </summary>
    Private Sub c1fg_cage_no_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_cage_no.DoubleClick

        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)
        ' The range check keeps double-clicks outside the data rows from opening the editor.
        If c1fg.MouseRow >= c1fg.Rows.Fixed AndAlso c1fg.MouseRow < c1fg.Rows.Count Then
            btn_cage_no_edit_Click(btn_cage_no_edit, Nothing)
        End If
    End Sub

#End Region

    ' 並び替え
    Private Sub c1fg_Grid_AfterDragRow(sender As Object, e As DragRowColEventArgs) Handles c1fg_cage_no.AfterDragRow, c1fg_hosp_type.AfterDragRow, c1fg_visit_type.AfterDragRow

        ' One handler serves all three grids; the sender's name picks the grid column key and the
        ' table column to rebuild.
        Dim c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1FlexGrid)
        Dim pk As String
        Dim col As String
        Select Case c1fg.Name
            Case c1fg_visit_type.Name
                pk = "受診区分"
                col = input_kbn_visit_type_name
            Case c1fg_hosp_type.Name
                pk = "入院区分"
                col = input_kbn_hosp_type_name
            Case c1fg_cage_no.Name
                pk = "ケージ番号"
                col = input_kbn_cage_no
            Case Else
                ' A sender that matches none of the three grids leaves the table unchanged.
                Exit Sub
        End Select

        Dim sb As New StringBuilder()
        ' After a drag the grid order is the new list order, so the value is rebuilt the same way
        ' as after a delete.
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1 '固定行をカウント

            If i <> c1fg.Rows.Fixed Then
                sb.Append(CStr(StringComma))
            End If
            sb.Append(CStr(c1fg.Rows(i)(pk)))

        Next i

        dt_master_input.Rows(0)(col) = sb.ToString()
        ' Marks the reorder as a change, so Cancel asks before discarding it.
        is_changed = True

    End Sub

End Class
