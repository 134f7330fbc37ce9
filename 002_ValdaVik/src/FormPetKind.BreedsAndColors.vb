' Manages the breed, hair color, character and build lists of the kind selected in c1fg_kind. Each
' list is held in an in-memory DataTable and shown in its own C1FlexGrid. Add and edit open a
' modal dialog that gets the table, the kind's pk and index, and for edits the DataRow; after OK
' the grid is rebuilt from the table, the affected row is reselected by its key and _need_refresh
' is set. Delete removes the row from the table, renumbers the kind's remaining index values from
' 1, rebuilds the grid and selects a nearby row. Every handler reads the kind from the current row
' of c1fg_kind, so that row must hold valid data first.
Imports C1.Win.C1FlexGrid
Imports System.Linq.Enumerable
Imports System.Math
Imports C1.C1Excel
Imports System.Data.OleDb

Partial Public Class FormPetKind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Working tables that hold rows of several kinds; each grid shows only the rows whose bia_pk
    ''' equals the selected kind's pk.
    ''' </summary>
    Private dt_breed As DataTable
    Private dt_character As DataTable
    Private dt_haircolor As DataTable
    Private dt_build As DataTable
    ''' <summary>
    ''' Set to True after each successful add, edit or delete in this file; nothing here resets it.
    ''' </summary>
    Private _need_refresh As Boolean



#Region "버튼 이벤트 - 품종"

    Private Sub btn_breed_edit_Click(sender As Object, e As EventArgs) Handles btn_breed_edit.Click
        W.EraseNotice()
        With c1fg_breed

            ' The kind comes from the current row of c1fg_kind, not from the breed grid, and the
            ' dialog receives both that kind's pk and its index.
            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))

            ' A Row below Rows.Fixed means a header row or no row is selected, so there is no
            ' breed to edit.
            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            'pk 획득
            Dim pk_breed As Integer = get_row_data_int(.Item(.Row, fn_breed_pk))
            ' Finds the table row by the key held in the grid's pk column; rows(0) relies on that
            ' key being present in dt_breed, which holds when the grid was filled from this table.
            Dim rows = dt_breed.Select(bia_p_pk & eq_qp & pk_breed.toDBqp)
            Dim row As DataRow = rows(0)
            Dim screen As New DialogPetBreedAddEdit(dt_breed, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)), row)
            ' Only on OK is the grid rebuilt and the row reselected; on Cancel the grid is left
            ' untouched.
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_edit_ok, Me)
                refresh_grid_breed(get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk)))
                '수정된 행 위치로 이동
                .Row = .FindRow(pk_breed, .Rows.Fixed, .Cols(fn_breed_pk).Index, True)
                ' Column widths are recalculated after the rebuild because the new contents can be
                ' wider or narrower.
                AutoSizeCol(c1fg_breed)
                _need_refresh = True
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' on both the OK and Cancel paths.
            screen.Dispose()

        End With
    End Sub

    Private Sub btn_breed_delete_Click(sender As Object, e As EventArgs) Handles btn_breed_delete.Click
        W.EraseNotice()
        With c1fg_breed

            ' Read before the guards because the renumbering and the rebuild below both need the
            ' kind that owns the deleted row.
            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))

            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            ' Refuses to delete the only remaining data row, so the kind always keeps at least one
            ' breed; for example 2 rows with 1 fixed row gives 1 and exits.
            If .Rows.Count - .Rows.Fixed = 1 Then
                Msg.exclamation(Messages.error_is_last_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            ' Button2 makes Cancel the default, so pressing Enter in the prompt does not delete.
            If Msg.Ok_cancel(format_(Questions.ask_delete_data, get_row_data_str(.Item(.Row, fn_breed_name))), Messages.msgbox_title_ask_delete, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                'pk 얻기
                Dim pk_breed As Integer = get_row_data_int(.Item(.Row, fn_breed_pk))

                Dim rows = dt_breed.Select(bia_p_pk & eq_qp & pk_breed.toDBqp)
                Dim row As DataRow = rows(0)

                ' Rows.Remove detaches the row instead of marking it Deleted, so the table's
                ' RowState tracking will not list it as a deleted row.
                dt_breed.Rows.Remove(row)

                '순서 할당
                Dim rows_remain = dt_breed.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_index & " asc")
                ' Closes the gap left by the deleted row, keeping the old order: indexes 1, 2, 4,
                ' 5 become 1, 2, 3, 4.
                For i As Integer = 0 To rows_remain.Count - 1
                    rows_remain(i).setValue(bia_index, i + 1)
                Next

                ' Captured before the rebuild clears the data rows and the selection;
                ' SelectNearRow uses it to pick a row at or near the old position.
                Dim current_pos As Integer = .Row
                refresh_grid_breed(pk_kind)
                ''' 선택행 기억/재설정
                W.SelectNearRow(current_pos, c1fg_breed)
                W.ShowNotice(Messages.noti_delete_ok, Me)
                _need_refresh = True
            End If
        End With
    End Sub

    Private Sub c1fg_breed_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_breed.DoubleClick
        ' A double-click follows the same path as the Edit button, including the no-selection
        ' guard; e is not used there, so Nothing is safe to pass.
        btn_breed_edit_Click(btn_breed_edit, Nothing)
    End Sub


#End Region

#Region "버튼 이벤트 - 털색"


    ''' <summary>
    ''' Rebuilds the hair color grid for one kind, sorted by name; the buffer order pk, name, index
    ''' must match the grid's column order.
    ''' </summary>
    Private Sub refresh_grid_haircolor(pk_kind As Integer)
        With c1fg_haircolor
            ' BeginUpdate suspends repainting until EndUpdate, so the clear-and-refill does not
            ' flicker row by row.
            .BeginUpdate()
            ' Runs once per data row, from the bottom up, leaving the fixed header rows in place.
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            Dim rows = dt_haircolor.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_name)
            For Each row As DataRow In rows
                Dim pk As Integer = get_row_data_int(row.Item(bia_p_pk))
                Dim name As String = get_row_data_str(row.Item(bia_name))
                Dim index As Integer = get_row_data_int(row.Item(bia_index))
                Dim buff(2) As Object
                buff(0) = pk
                buff(1) = name
                buff(2) = index
                .AddItem(buff)
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub btn_haircolor_add_Click(sender As Object, e As EventArgs) Handles btn_haircolor_add.Click
        W.EraseNotice()
        With c1fg_haircolor
            ' The new hair color belongs to the kind that is current in c1fg_kind when the button
            ' is pressed.
            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))
            Dim screen As New DialogPetHairColorAddEdit(dt_haircolor, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)))
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_add_ok, Me)
                ' Takes the largest bia_p_pk in the whole table, not just this kind, assuming the
                ' dialog gave the new row the highest key; for example keys 3, 7, 12 give 12.
                Dim last_add_index As Integer = get_row_data_int(dt_haircolor.Select(Nothing, bia_p_pk & " desc")(0).Item(bia_p_pk))
                refresh_grid_haircolor(get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk)))
                '추가된 행 위치로 이동
                .Row = .FindRow(last_add_index, .Rows.Fixed, .Cols(bia_p_pk).Index, True)
                AutoSizeCol(c1fg_haircolor)
                _need_refresh = True
            End If
            screen.Dispose()
        End With
    End Sub

    Private Sub btn_haircolor_edit_Click(sender As Object, e As EventArgs) Handles btn_haircolor_edit.Click
        W.EraseNotice()
        With c1fg_haircolor

            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))

            ' Without a selected data row there is no pk to look up, so the handler stops before
            ' touching the table.
            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            'pk 획득
            Dim pk As Integer = get_row_data_int(.Item(.Row, fn_hc_pk))
            ' Same lookup as for breeds: rows(0) depends on the grid's pk still existing in
            ' dt_haircolor.
            Dim rows = dt_haircolor.Select(bia_p_pk & eq_qp & pk.toDBqp)
            Dim row As DataRow = rows(0)
            Dim screen As New DialogPetHairColorAddEdit(dt_haircolor, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)), row)
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_edit_ok, Me)
                refresh_grid_haircolor(get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk)))
                '수정된 행 위치로 이동
                .Row = .FindRow(pk, .Rows.Fixed, .Cols(fn_hc_pk).Index, True)
                AutoSizeCol(c1fg_haircolor)
                _need_refresh = True
            End If
            screen.Dispose()

        End With
    End Sub

    Private Sub btn_haircolor_delete_Click(sender As Object, e As EventArgs) Handles btn_haircolor_delete.Click
        W.EraseNotice()
        With c1fg_haircolor

            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))

            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            ' Keeps at least one hair color per kind by refusing to remove the last visible data
            ' row.
            If .Rows.Count - .Rows.Fixed = 1 Then
                Msg.exclamation(Messages.error_is_last_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            If Msg.Ok_cancel(format_(Questions.ask_delete_data, get_row_data_str(.Item(.Row, fn_hc_name))), Messages.msgbox_title_ask_delete, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                'pk 얻기
                Dim pk As Integer = get_row_data_int(.Item(.Row, fn_hc_pk))

                Dim rows = dt_haircolor.Select(bia_p_pk & eq_qp & pk.toDBqp)
                Dim row As DataRow = rows(0)

                ' The row leaves dt_haircolor before renumbering, so the Select below no longer
                ' returns it.
                dt_haircolor.Rows.Remove(row)

                '순서 할당
                Dim rows_remain = dt_haircolor.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_index & " asc")
                ' Renumbers this kind's remaining hair colors 1..n in their previous index order.
                For i As Integer = 0 To rows_remain.Count - 1
                    rows_remain(i).setValue(bia_index, i + 1)
                Next

                ' Taken before refresh_grid_haircolor clears the grid, which would otherwise lose
                ' the old position.
                Dim current_pos As Integer = .Row
                refresh_grid_haircolor(pk_kind)
                ''' 선택행 기억/재설정
                W.SelectNearRow(current_pos, c1fg_haircolor)
                W.ShowNotice(Messages.noti_delete_ok, Me)
                _need_refresh = True
            End If
        End With
    End Sub

    Private Sub c1fg_haircolor_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_haircolor.DoubleClick
        btn_haircolor_edit_Click(btn_haircolor_edit, Nothing)
    End Sub

#End Region


#Region "버튼 이벤트 - 성격"


    ''' <summary>
    ''' Same rebuild as for hair colors, but from dt_character, filtered by kind and sorted by name.
    ''' </summary>
    Private Sub refresh_grid_character(pk_kind As Integer)
        With c1fg_character
            .BeginUpdate()
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            ' The sort is by name, so grid order can differ from the bia_index order that the
            ' delete handler renumbers.
            Dim rows = dt_character.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_name)
            For Each row As DataRow In rows
                Dim pk As Integer = get_row_data_int(row.Item(bia_p_pk))
                Dim name As String = get_row_data_str(row.Item(bia_name))
                Dim index As Integer = get_row_data_int(row.Item(bia_index))
                Dim buff(2) As Object
                buff(0) = pk
                buff(1) = name
                buff(2) = index
                .AddItem(buff)
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub btb_add_character_Click(sender As Object, e As EventArgs) Handles btn_add_character.Click
        W.EraseNotice()
        With c1fg_character
            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))
            Dim screen As New DialogPetCharacterAddEdit(dt_character, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)))
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_add_ok, Me)
                ' Picks the highest bia_p_pk across all kinds as the newly added row, the same
                ' rule as for hair colors.
                Dim last_add_index As Integer = get_row_data_int(dt_character.Select(Nothing, bia_p_pk & " desc")(0).Item(bia_p_pk))
                refresh_grid_character(get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk)))
                '추가된 행 위치로 이동
                .Row = .FindRow(last_add_index, .Rows.Fixed, .Cols(bia_p_pk).Index, True)
                AutoSizeCol(c1fg_character)
                _need_refresh = True
            End If
            screen.Dispose()
        End With
    End Sub

    Private Sub btn_edit_character_Click(sender As Object, e As EventArgs) Handles btn_edit_character.Click
        W.EraseNotice()
        With c1fg_character

            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))
            ' The kind pk is read above even when this guard exits, which needs a valid current
            ' row in c1fg_kind.
            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            'pk 획득
            Dim pk As Integer = get_row_data_int(.Item(.Row, fn_character_pk))
            ' Looks up the character row by the key in the grid's pk column; an absent key would
            ' make rows(0) fail.
            Dim rows = dt_character.Select(bia_p_pk & eq_qp & pk.toDBqp)
            Dim row As DataRow = rows(0)
            Dim screen As New DialogPetCharacterAddEdit(dt_character, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)), row)
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_edit_ok, Me)
                refresh_grid_character(get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk)))
                '수정된 행 위치로 이동
                .Row = .FindRow(pk, .Rows.Fixed, .Cols(fn_character_pk).Index, True)
                AutoSizeCol(c1fg_character)
                _need_refresh = True
            End If
            screen.Dispose()

        End With
    End Sub

    Private Sub btn_delete_character_Click(sender As Object, e As EventArgs) Handles btn_delete_character.Click
        W.EraseNotice()
        With c1fg_character

            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))
            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            ' A kind with a single character cannot lose it; the message is shown and nothing is
            ' removed.
            If .Rows.Count - .Rows.Fixed = 1 Then
                Msg.exclamation(Messages.error_is_last_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            If Msg.Ok_cancel(format_(Questions.ask_delete_data, get_row_data_str(.Item(.Row, fn_character_name))), Messages.msgbox_title_ask_delete, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                'pk 얻기
                Dim pk As Integer = get_row_data_int(.Item(.Row, fn_character_pk))

                Dim rows = dt_character.Select(bia_p_pk & eq_qp & pk.toDBqp)
                Dim row As DataRow = rows(0)

                dt_character.Rows.Remove(row)

                '순서 할당
                Dim rows_remain = dt_character.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_index & " asc")
                ' Closes index gaps for this kind only; characters of other kinds keep their
                ' values.
                For i As Integer = 0 To rows_remain.Count - 1
                    rows_remain(i).setValue(bia_index, i + 1)
                Next

                ' SelectNearRow needs the old position because the rebuild replaces every data
                ' row.
                Dim current_pos As Integer = .Row
                refresh_grid_character(pk_kind)
                ''' 선택행 기억/재설정
                W.SelectNearRow(current_pos, c1fg_character)
                W.ShowNotice(Messages.noti_delete_ok, Me)
                _need_refresh = True
            End If
        End With
    End Sub

    Private Sub c1fg_character_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_character.DoubleClick
        ' Routes the double-click through the Edit handler so both share one code path.
        btn_edit_character_Click(btn_edit_character, Nothing)
    End Sub


#End Region

#Region "버튼 이벤트 - 체형"

    ''' <summary>
    ''' Build rows are keyed and sorted by bia_pn and show bia_title as the name, unlike the other
    ''' lists, which use bia_p_pk and bia_name.
    ''' </summary>
    Private Sub refresh_grid_build(pk_kind As Integer)
        With c1fg_build
            .BeginUpdate()
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next
            Dim rows = dt_build.Select(bia_pk & eq_qp & pk_kind.toDBqp, bia_pn)
            For Each row As DataRow In rows
                ' The value put into the pk column is bia_pn, so the FindRow calls below match
                ' against bia_pn values.
                Dim pk As Integer = get_row_data_int(row.Item(bia_pn))
                Dim name As String = get_row_data_str(row.Item(bia_title))
                Dim index As Integer = get_row_data_int(row.Item(bia_index))
                Dim buff(2) As Object
                buff(0) = pk
                buff(1) = name
                buff(2) = index
                .AddItem(buff)
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub btn_add_build_Click(sender As Object, e As EventArgs) Handles btn_add_build.Click
        W.EraseNotice()

        With c1fg_build
            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))
            Dim screen As New DialogPetBuildAddEdit(dt_build, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)))
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_add_ok, Me)
                ' The highest bia_pn in the table is taken as the new row; for example bia_pn
                ' values 1, 4, 9 give 9.
                Dim last_add_index As Integer = get_row_data_int(dt_build.Select(Nothing, bia_pn & " desc")(0).Item(bia_pn))
                ' Reuses pk_kind from above; the modal dialog blocks the form, so the selected
                ' kind cannot change in between.
                refresh_grid_build(pk_kind)
                '추가된 행 위치로 이동
                .Row = .FindRow(last_add_index, .Rows.Fixed, .Cols(fn_build_pk).Index, True)
                AutoSizeCol(c1fg_build)
                _need_refresh = True
            End If
            screen.Dispose()
        End With
    End Sub

    Private Sub btn_edit_build_Click(sender As Object, e As EventArgs) Handles btn_edit_build.Click
        W.EraseNotice()
        With c1fg_build

            Dim pk_kind As Integer = get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_pk))


            ' No selected data row means no build to edit, so a warning is shown instead.
            If .Row < .Rows.Fixed Then
                Msg.exclamation(Messages.noti_select_to_edit_row, Messages.msgbox_title_warning)
                Exit Sub
            End If

            'pk 획득
            Dim pk As Integer = get_row_data_int(.Item(.Row, fn_build_pk))
            ' The filter is on bia_pn, matching the key that refresh_grid_build put in the grid's
            ' pk column.
            Dim rows = dt_build.Select(bia_pn & eq_qp & pk.toDBqp)
            Dim row As DataRow = rows(0)
            ' Passing the existing row puts the dialog in edit mode, unlike the three-argument
            ' call in the add handler.
            Dim screen As New DialogPetBuildAddEdit(dt_build, pk_kind, get_row_data_int(c1fg_kind.Item(c1fg_kind.Row, fn_kind_index)), row)
            If screen.ShowDialog(Me) = DialogResult.OK Then
                W.ShowNotice(Messages.noti_edit_ok, Me)
                refresh_grid_build(pk_kind)
                '수정된 행 위치로 이동
                .Row = .FindRow(pk, .Rows.Fixed, .Cols(fn_build_pk).Index, True)
                ' Widths are refit after the rebuild, in the same order as the other edit
                ' handlers: refresh, reselect, resize.
                AutoSizeCol(c1fg_build)
                _need_refresh = True
            End If
            ' Disposed whether the dialog returned OK or not.
            screen.Dispose()
        End With
    End Sub

#End Region

End Class
