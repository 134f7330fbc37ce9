' Manages an inspection-item grid and a copy panel on the form. The grid side deletes the selected
' item after confirmation, toggles between name order and stored order from a header click, and
' keeps the order column of blood_exam_item in step with rows dragged in the grid. The two drag
' handlers work as a pair: BeforeDragRow negates the order of rows whose ctf value is -1, and
' AfterDragRow looks those rows up by that negative number. The copy side enables the copy button
' from the source combo and low/high checkboxes, disables the destination checkbox matching the
' source, picks title strings, and empties a temporary table in the database.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid

Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True when the grid is sorted by the cby column, False when sorted by the cqx order column;
    ''' only the header click toggles it, and the same click switches row dragging on or off.
    ''' </summary>
    Private is_name_sort As Boolean

#Region "typical inspection item"

#Region "sort item"
    ''' <summary>
    ''' Handles the delete button. It refuses when no data row is selected or when only one data row
    ''' remains, so the list is never emptied.
    ''' </summary>
    Private Sub typical_kensa_item_list_sort_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_del_item.Click
        If c1fg_kensa_items.Row < c1fg_kensa_items.Rows.Fixed Then
            MessageBox.Show(W.ap.cts, W.ap.cpd, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If c1fg_kensa_items.Rows.Count - c1fg_kensa_items.Rows.Fixed = 1 Then
            MessageBox.Show(W.ap.ctt, W.ap.cpd, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The name is read before the dialog so it can be shown there and in the closing notice.
        Dim leci_kensa_name As String = CStr(c1fg_kensa_items(c1fg_kensa_items.Row, W.ap.cby))

        '確認ダイヤログの表示
        Dim dialog As DialogKensaDel = New DialogKensaDel(leci_kensa_name)
        Dim result As DialogResult = dialog.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            Dim leci_kensa_code As Integer = CInt(c1fg_kensa_items(c1fg_kensa_items.Row, W.ap.cqx))
            ' Finds the table row through the ctr filter built from the cqx value; indexing (0)
            ' throws if nothing matches.
            Dim delrows As DataRow = blood_exam_item.Select(String.Format(W.ap.ctr, CStr(leci_kensa_code)))(0)
            blood_exam_item.Rows.Remove(delrows)
            '行番号の再設定
            Dim setrows As DataRow() = blood_exam_item.Select(Nothing, W.ap.cqx)
            For row_cnt As Integer = 0 To setrows.Length - 1
                setrows(row_cnt).Item(W.ap.cqx) = row_cnt + 1
            Next

            Dim select_row As Integer = c1fg_kensa_items.Row
            ' Moves the selection up one when it sits at or past the last grid index, so it lands
            ' on a row that still exists.
            If select_row >= c1fg_kensa_items.Rows.Count - 1 Then
                select_row -= 1
            End If

            DrawGridRowSelectBackColorChange(select_row)

            W.CommonModule.ShowNotice(String.Format(W.ap.bes, leci_kensa_name, W.ap.bew), Me)
        End If
    End Sub

    ''' <summary>
    ''' Reacts only to a click on the last fixed row in the cby column. AllowSorting is switched on
    ''' just for the Sort call and then off again, so users cannot sort by clicking other headers.
    ''' </summary>
    Private Sub typical_kensa_item_list_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg_kensa_items.MouseClick
        Dim flexGrid As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        If flexGrid.MouseRow = flexGrid.Rows.Fixed - 1 AndAlso flexGrid.MouseCol = flexGrid.Cols(W.ap.cby).Index Then
            flexGrid.BeginUpdate()
            SetGridColor(flexGrid(flexGrid.Row, W.ap.ctf))
            flexGrid.AllowSorting = AllowSortingEnum.SingleColumn

            ' When is_name_sort is True the list is sorted by name. Row dragging is enabled only in
            ' set-order view, because a drag rewrites the order from grid positions.
            If is_name_sort = True Then

                flexGrid.Sort(SortFlags.Ascending, flexGrid.Cols(W.ap.cqx).Index)
                is_name_sort = False
                c1fg_kensa_items.AllowDragging = AllowDraggingEnum.Rows
                flexGrid.ShowCursor = True
            Else
                flexGrid.Sort(SortFlags.Ascending, flexGrid.Cols(W.ap.cby).Index)
                is_name_sort = True
                c1fg_kensa_items.AllowDragging = AllowDraggingEnum.None
                flexGrid.ShowCursor = False
            End If
            flexGrid.AllowSorting = AllowSortingEnum.None
            ' After either sort, selects the first data row if the grid has any.
            If flexGrid.Rows.Count > flexGrid.Rows.Fixed Then
                flexGrid.Row = flexGrid.Rows.Fixed
            End If
            flexGrid.EndUpdate()
        End If
        ' This runs on every click, not only header clicks, so the sort panel always reflects is_name_sort.
        Call SetSortInfo(pnl_sort_info, is_name_sort)
    End Sub

    ''' <summary>
    ''' Marks rows whose ctf is -1 by negating their cqx in both grid and table. AfterDragRow
    ''' assigns positive positions 1 to n, so the negated old numbers cannot clash with new ones
    ''' during its lookups.
    ''' </summary>
    Private Sub typical_kensa_item_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_kensa_items.BeforeDragRow
        For row_cnt As Integer = c1fg_kensa_items.Rows.Fixed To c1fg_kensa_items.Rows.Count - 1
            Dim sort_kbn As Integer = CInt(c1fg_kensa_items(row_cnt, W.ap.ctf))
            Dim kensa_row As Integer = CInt(c1fg_kensa_items(row_cnt, W.ap.cqx))

            If sort_kbn = -1 Then
                c1fg_kensa_items(row_cnt, W.ap.cqx) = kensa_row * (-1)
                ' The lookup uses the still-positive order, and the match is negated to the same
                ' value as the grid cell.
                blood_exam_item.Select(String.Format(W.ap.ctr, CStr(kensa_row)))(0).Item(W.ap.cqx) = kensa_row * (-1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gives each data row its 1-based grid position as the new order. For example, with one fixed
    ''' row, grid row 3 gets order 3.
    ''' </summary>
    Private Sub typical_kensa_item_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_kensa_items.AfterDragRow
        For row_cnt As Integer = c1fg_kensa_items.Rows.Fixed To c1fg_kensa_items.Rows.Count - 1
            Dim kensa_row As Integer = row_cnt - c1fg_kensa_items.Rows.Fixed + 1
            Dim new_kensa_row As Integer

            Dim sort_kbn As Integer = CInt(c1fg_kensa_items(row_cnt, W.ap.ctf))
            ' Rows with a ctf key are found by that key through csa. The others are found by the
            ' negated order left by BeforeDragRow. For example, an old order of 3 became -3, and
            ' if that row is dropped at grid row 2 with one fixed row, the table row matching -3
            ' gets 2.
            If sort_kbn <> -1 Then
                blood_exam_item.Select(String.Format(W.ap.csa, add_dq(sort_kbn)))(0).Item(W.ap.cqx) = kensa_row
            Else
                new_kensa_row = CInt(c1fg_kensa_items(row_cnt, W.ap.cqx))
                blood_exam_item.Select(String.Format(W.ap.ctq, CStr(new_kensa_row), W.ap.bcr))(0).Item(W.ap.cqx) = kensa_row
            End If

            c1fg_kensa_items(row_cnt, W.ap.cqx) = kensa_row
        Next
    End Sub
#End Region

#Region "copied typical kensa_item"
    ''' <summary>
    ''' The button needs a selected source and at least one of the low/high boxes. Every destination
    ''' control is re-enabled first, so only the current source's checkbox ends up disabled and
    ''' unchecked.
    ''' </summary>
    Private Sub select_copy_typical_src_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_copy_typical_src.SelectedIndexChanged
        If cbx_copy_typical_src_low.Checked OrElse cbx_copy_typical_src_high.Checked Then
            btn_copy_typical.Enabled = Not cbbx_copy_typical_src.SelectedIndex = -1
        Else
            btn_copy_typical.Enabled = False
        End If

        gbx_copy_typical_dest.SuspendLayout()

        For Each leci_control As Control In gbx_copy_typical_dest.Controls
            leci_control.Enabled = True
        Next

        ' A source index present in typical_items is matched to the checkbox whose Tag equals the
        ' mapped value. Any other source is matched by text. Exit For stops at the first match,
        ' and the matched control must be a CheckBox or CType throws.
        If typical_items.ContainsKey(cbbx_copy_typical_src.SelectedIndex) Then
            For Each leci_control As Control In gbx_copy_typical_dest.Controls
                If leci_control.Tag IsNot Nothing AndAlso CInt(leci_control.Tag) = typical_items.Item(cbbx_copy_typical_src.SelectedIndex) Then
                    With CType(leci_control, CheckBox)
                        .Checked = False
                        .Enabled = False
                    End With
                    Exit For
                End If
            Next
        Else
            For Each leci_control As Control In gbx_copy_typical_dest.Controls
                If leci_control.Text = cbbx_copy_typical_src.Text Then
                    With CType(leci_control, CheckBox)
                        .Checked = False
                        .Enabled = False
                    End With
                    Exit For
                End If
            Next
        End If
        gbx_copy_typical_dest.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Flags 0 to 5 choose a fixed title. Any other flag uses typical_items for the selected source, which
    ''' throws if that index is not a key. A mapped value outside 1 to 4 returns an empty string.
    ''' </summary>
    Private Function set_tmp_kensa_title_name(ByVal leci_kensa_flg As Integer, ByVal leci_kensa_high_flg As Boolean) As String
        Dim leci_pre_kensa_title As String = ""

        ' For each flag, a True leci_kensa_high_flg picks the first resource of the pair and False
        ' picks the second.
        Select Case leci_kensa_flg
            Case 0
                leci_pre_kensa_title = If(leci_kensa_high_flg, W.ap.cqa, W.ap.cqb)
            Case 1
                leci_pre_kensa_title =
                    If(leci_kensa_high_flg, W.ap.cqc, W.ap.cqd)
            Case 2
                leci_pre_kensa_title =
                    If(leci_kensa_high_flg, W.ap.cqe, W.ap.cqf)
            Case 3
                leci_pre_kensa_title =
                    If(leci_kensa_high_flg, W.ap.cqg, W.ap.cqh)
            Case 4
                leci_pre_kensa_title =
                    If(leci_kensa_high_flg, W.ap.cqi, W.ap.cqj)
            Case 5
                leci_pre_kensa_title =
                    If(leci_kensa_high_flg, W.ap.cqk, W.ap.cql)
            Case Else
                Select Case typical_items.Item(cbbx_copy_typical_src.SelectedIndex)
                    Case 1
                        leci_pre_kensa_title =
                            If(leci_kensa_high_flg, W.ap.cqm, W.ap.cqn)
                    Case 2
                        leci_pre_kensa_title =
                            If(leci_kensa_high_flg, W.ap.cqo, W.ap.cqp)
                    Case 3
                        leci_pre_kensa_title =
                            If(leci_kensa_high_flg, W.ap.cqq, W.ap.cqr)
                    Case 4
                        leci_pre_kensa_title =
                            If(leci_kensa_high_flg, W.ap.cqs, W.ap.cqt)
                End Select
        End Select
        Return leci_pre_kensa_title
    End Function

    ''' <summary>
    ''' Shared by both checkboxes and applies the same enabling rule as the combo handler, so a
    ''' change to either control updates the button.
    ''' </summary>
    Private Sub checkboxchecked_change(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_copy_typical_src_low.CheckedChanged, cbx_copy_typical_src_high.CheckedChanged
        If cbx_copy_typical_src_low.Checked OrElse cbx_copy_typical_src_high.Checked Then
            btn_copy_typical.Enabled = Not cbbx_copy_typical_src.SelectedIndex = -1
        Else
            btn_copy_typical.Enabled = False
        End If
    End Sub

#Region "DB storage typical_kensa_item"
    ''' <summary>
    ''' Errors from the command are reported through EventChangedData and not rethrown. A failure in
    ''' Open happens outside the Try, so it propagates and skips the registry update.
    ''' </summary>
    Private Sub ClearTmpBloodExamItem()
        Using conn As New SqlConnection(W.ClsConst.CONN_STR_1)
            Dim comm As SqlCommand = conn.CreateCommand()
            conn.Open()
            Try
                comm.CommandText = String.Format(W.ap.cti, W.ClsConst.TMP_BLOOD_EXAM_ITEM)
                comm.ExecuteNonQuery()
            Catch ex As Exception
                W.CommonModule.EventChangedData(ex.Message)
            Finally
                conn.Close()
            End Try
        End Using
        ' Runs whether or not the command succeeded, because the Catch swallows command errors.
        W.CommonModule.SetRegValue_System(W.ClsConst.REG_NAME_BLOOD_EXAM_TEMP_UPDATE, "")
    End Sub
#End Region
#End Region

#End Region

End Class
