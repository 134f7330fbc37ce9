' Lets the user edit a two-level list of diagnosis categories and the diagnosis names under each,
' held in two in-memory DataTables, and writes both to the database only when OK is confirmed.
' Selecting a category row rebuilds the name grid with that category's names. Add and edit open
' separate dialogs that receive the same tables, while delete and drag reorder change the tables
' here and renumber sequence from 1. Each grid refresh rebuilds its rows from the tables, so the
' tables hold the state and the grids only show it. On OK the chosen pair of master tables is
' emptied and refilled from the DataTables in one transaction.
Imports System.Text

Public Class DialogSpecDiagList

#Region "Const"
#End Region


#Region "Memeber"

    ''' <summary>
    ''' Category rows with diag_id, diag_name, sequence and, for the Anicom type, diag_id_anicom.
    ''' The same object is passed to the add/edit dialogs and is the source for both the grid and
    ''' the save.
    ''' </summary>
    Private m_dtCategory As New DataTable
    ''' <summary>
    ''' Name rows, each tied to its category by diag_id and identified by its own diag_id_name;
    ''' sequence orders names within one category.
    ''' </summary>
    Private m_dtName As New DataTable
    ''' <summary>
    ''' Chooses which pair of master tables the save writes to and whether diag_id_anicom is part of
    ''' each category insert; set once in the constructor.
    ''' </summary>
    Private m_DiagTypu As FormSpecDiagnosis.DIAG_TYPE = FormSpecDiagnosis.DIAG_TYPE.General
    ''' <summary>
    ''' Set after any add, edit, delete or drag reorder, and used only to make Cancel ask before
    ''' discarding.
    ''' </summary>
    Private m_IsAddDeleted As Boolean = False

#End Region


#Region "Constructor & Disposal"

    ''' <summary>
    ''' Stores the diagnosis type that decides the target tables and the Anicom column; the form's
    ''' Load event is wired here with AddHandler rather than a Handles clause.
    ''' </summary>
    Public Sub New(ByVal diagtype As FormSpecDiagnosis.DIAG_TYPE)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_DiagTypu = diagtype

        AddHandler Me.Load, AddressOf DialogSpecDiagList_Load
    End Sub

#End Region


#Region "Accessor"

#End Region


#Region "Initialize"

    Private Sub DialogSpecDiagList_Shown( _
                                            ByVal sender As Object, _
                                            ByVal e As System.EventArgs _
                                         ) Handles Me.Shown

        ' The owner window is hidden while this dialog is open and made visible again in
        ' FormClosing. Both handlers read Me.Owner, so the dialog has to be shown with an owner or
        ' they throw.
        Me.Owner.Visible = False
        c1fg_diag_category.Focus()

    End Sub

    Private Sub DialogSpecDiagList_FormClosing( _
                                                    ByVal sender As Object, _
                                                    ByVal e As System.Windows.Forms.FormClosingEventArgs _
                                                ) Handles Me.FormClosing

        ' Runs on every way of closing (OK, Cancel or the window's close box), so the owner hidden
        ' in Shown is always restored.
        Me.Owner.Visible = True

    End Sub

#End Region


#Region "Other Event"

    Private Sub btn_ok_Click( _
                                ByVal sender As Object, _
                                ByVal e As System.EventArgs _
                            ) Handles btn_ok.Click

        W.EraseNotice()

        Dim update As Boolean = False

        If MessageBox.Show(SSTR.msg_upd_quest, SCPT.comfirm, MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' Saving happens only after Yes, and No is the default button. DialogResult is set to
            ' OK, which closes the modal dialog, only when the database write succeeded; on
            ' failure the dialog stays open with the edits still in the tables.
            update = DB_UpdateMstSpecDiagnosis()
            If update Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If

    End Sub

    Private Sub btn_cancel_Click( _
                                    ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                ) Handles btn_cancel.Click

        W.EraseNotice()

        ' The confirmation is only asked when something was added, edited, deleted or reordered.
        If m_IsAddDeleted Then
            If MessageBox.Show(SSTR.msg_cnl_quest, SCPT.comfirm, MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Information, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Answering No leaves DialogResult unset, so the dialog stays open and the edits
                ' are kept.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

#End Region


#Region "Category"

    ''' <summary>
    ''' Rebuilds the category grid from m_dtCategory in sequence order with four cells per row: a
    ''' blank first cell, id, name and sequence. The handlers read cells by schema column names, so
    ''' the grid's column names must match those constants.
    ''' </summary>
    Private Sub ShowDiagCategory()

        c1fg_diag_category.BeginUpdate()
        ' With Row at -1 the SelChange guard (Row >= Rows.Fixed) fails, so no name reload is
        ' triggered for rows that are being removed.
        c1fg_diag_category.Row = -1
        ' RemoveItem() with no index removes the last row, so the loop drops Count - Fixed rows
        ' from the bottom: with Count 5 and Fixed 1 it runs for 4, 3, 2, 1 and leaves only the
        ' header.
        For i As Integer = c1fg_diag_category.Rows.Count - 1 To c1fg_diag_category.Rows.Fixed Step -1
            c1fg_diag_category.RemoveItem()
        Next

        ' A Nothing filter takes all rows, and the sort string orders them by sequence ascending.
        Dim selected_row_category() As DataRow = m_dtCategory.Select(Nothing, SCHEMA_MST_DIAG_CATEGORY.sequence)
        For Each row_category As DataRow In selected_row_category

            Dim category_diag_id As Integer = CInt(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_id))
            Dim category_diag_name As String = CStr(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_name))
            Dim category_sequence As Integer = CInt(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.sequence))

            Dim row_content() As Object = {"", category_diag_id, category_diag_name, category_sequence}

            c1fg_diag_category.AddItem(row_content)

        Next

        If c1fg_diag_category.Rows.Count > c1fg_diag_category.Rows.Fixed Then
            ' Selecting the first data row raises SelChange, which loads that category's names.
            ' With an empty table the selection stays at -1 and the name grid is not reloaded.
            c1fg_diag_category.Row = c1fg_diag_category.Rows.Fixed
        End If

        c1fg_diag_category.EndUpdate()

    End Sub

    ''' <summary>
    ''' Same rebuild as ShowDiagCategory, with a fifth cell for diag_id_anicom placed after the id.
    ''' This is the version that the add, edit, delete and drag handlers call.
    ''' </summary>
    Private Sub ShowDiagCategoryAnicom()

        c1fg_diag_category.BeginUpdate()
        c1fg_diag_category.Row = -1
        For i As Integer = c1fg_diag_category.Rows.Count - 1 To c1fg_diag_category.Rows.Fixed Step -1
            c1fg_diag_category.RemoveItem()
        Next

        Dim selected_row_category() As DataRow = m_dtCategory.Select(Nothing, SCHEMA_MST_DIAG_CATEGORY.sequence)
        For Each row_category As DataRow In selected_row_category

            Dim category_diag_id As Integer = CInt(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_id))
            ' A null diag_id_anicom is shown as an empty cell.
            Dim category_diag_id_anicom As Object = Nothing
            If Not IsDBNull(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom)) Then
                category_diag_id_anicom = CInt(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom))
            End If
            Dim category_diag_name As String = CStr(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.diag_name))
            Dim category_sequence As Integer = CInt(row_category.Item(SCHEMA_MST_DIAG_CATEGORY.sequence))

            Dim row_content() As Object = {"", category_diag_id, category_diag_id_anicom, category_diag_name, category_sequence}

            c1fg_diag_category.AddItem(row_content)

        Next

        If c1fg_diag_category.Rows.Count > c1fg_diag_category.Rows.Fixed Then
            c1fg_diag_category.Row = c1fg_diag_category.Rows.Fixed
        End If

        c1fg_diag_category.EndUpdate()

    End Sub

    Private Sub c1fg_diag_category_SelChange( _
                                                ByVal sender As Object, _
                                                ByVal e As System.EventArgs _
                                            ) Handles c1fg_diag_category.SelChange
        Dim this_c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' A Row below Fixed means no data row is selected (for example -1 during a rebuild), so
        ' nothing is loaded.
        If this_c1fg.Row >= this_c1fg.Rows.Fixed Then
            Dim str_category As String = CStr(this_c1fg.Item(this_c1fg.Row, SCHEMA_MST_DIAG_CATEGORY.diag_name))
            ' Concatenating with an empty string turns a Nothing cell into an empty caption.
            gbx_diag_name.Text = "" & str_category

            Dim int_diag_id_category As Integer = CInt(this_c1fg.Item(this_c1fg.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
            ShowDiagName(int_diag_id_category)
        End If

    End Sub

    Private Sub c1fg_diag_category_DoubleClick( _
                                                    ByVal sender As Object, _
                                                    ByVal e As System.EventArgs _
                                                ) Handles c1fg_diag_category.DoubleClick
        Dim this_c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' MouseRow is -1 or a header row when the double click is not over a data row. Only a data
        ' row opens the edit dialog, through the Edit button's own handler.
        If this_c1fg.MouseRow >= this_c1fg.Rows.Fixed Then
            Me.btn_edit_category_Click(Me.btn_edit_category, Nothing)
        End If

    End Sub

    Private Sub fg_diag_category_AfterDragRow( _
                                                    ByVal sender As Object, _
                                                    ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs _
                                             ) Handles c1fg_diag_category.AfterDragRow
        Dim this_c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        Dim colName_in_dt_diagCat_diagID As String = SCHEMA_MST_DIAG_CATEGORY.diag_id
        Dim colName_in_dt_diagCat_seq As String = SCHEMA_MST_DIAG_CATEGORY.sequence

        ' The grid has already moved the row, so its display order is the new order, and each data
        ' row's grid index is written as that category's sequence. Example: rows 1, 2, 3 holding
        ' ids 7, 3, 5 give id 7 sequence 1, id 3 sequence 2 and id 5 sequence 3. Index 1 is the
        ' first row under a single header row.
        For i_row As Integer = 1 To this_c1fg.Rows.Count - 1
            Dim int_diagCat_diagID_in_current_row As Integer = CInt(this_c1fg.Item(i_row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
            ' Select returns an array and (0) takes its first match, so an id in the grid with no
            ' row in the table throws here.
            m_dtCategory.Select(colName_in_dt_diagCat_diagID & " = " & int_diagCat_diagID_in_current_row)(0) _
                (colName_in_dt_diagCat_seq) = i_row
        Next

        Dim int_current_row_index2 As Integer = this_c1fg.Row

        ' The rebuild moves the selection to the first row, so the index saved above is put back
        ' afterwards, stepped back by one if it is now past the end.
        ShowDiagCategoryAnicom()

        If this_c1fg.Rows.Count > this_c1fg.Rows.Fixed Then
            this_c1fg.Row = If(int_current_row_index2 < this_c1fg.Rows.Count, int_current_row_index2, int_current_row_index2 - 1)
        End If
        m_IsAddDeleted = True

    End Sub

    Private Sub btn_add_category_Click( _
                                        ByVal sender As Object, _
                                        ByVal e As System.EventArgs _
                                      ) Handles btn_add_category.Click

        W.EraseNotice()

        ' Passing Nothing instead of a DataRow (compare the edit handler) opens the add/edit
        ' dialog with no row. On OK the grid is rebuilt from m_dtCategory and the last row, the
        ' one with the highest sequence, is selected.
        If New DialogSpecDiagCategoryAddEdit(m_dtCategory, m_DiagTypu, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            W.ShowNotice("", Me)
            ShowDiagCategoryAnicom()
            c1fg_diag_category.Row = c1fg_diag_category.Rows.Count - 1
            m_IsAddDeleted = True

        End If

    End Sub

    Private Sub btn_edit_category_Click( _
                                        ByVal sender As Object, _
                                        ByVal e As System.EventArgs _
                                       ) Handles btn_edit_category.Click

        W.EraseNotice()

        ' No data row is selected, so the handler tells the user and stops before reading any
        ' cells.
        If c1fg_diag_category.Row < c1fg_diag_category.Rows.Fixed Then
            MessageBox.Show(SSTR.msg_upd_category_norow, SCPT.Notification, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim selected_category_diagID As Integer = CInt(c1fg_diag_category.Item(c1fg_diag_category.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
        ' The DataRow is found by diag_id rather than by grid index, because grid rows are rebuilt
        ' and only the id ties them to the table.
        Dim selected_row_category() As DataRow = m_dtCategory.Select(SCHEMA_MST_DIAG_CATEGORY.diag_id & "=" & CStr(selected_category_diagID))
        Dim row_category As DataRow = selected_row_category(0)

        If New DialogSpecDiagCategoryAddEdit(m_dtCategory, m_DiagTypu, row_category).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            W.ShowNotice("", Me)
            ' The rebuild selects the first row, so the edited row's index is restored afterwards;
            ' an edit leaves the row count unchanged.
            Dim tmpRow As Integer = c1fg_diag_category.Row
            ShowDiagCategoryAnicom()
            c1fg_diag_category.Row = tmpRow
            m_IsAddDeleted = True

        End If

    End Sub

    Private Sub btn_delete_category_Click( _
                                            ByVal sender As Object, _
                                            ByVal e As System.EventArgs _
                                         ) Handles btn_delete_category.Click

        W.EraseNotice()

        With c1fg_diag_category

            If .Row < .Rows.Fixed Then
                MessageBox.Show(SSTR.msg_del_category_norow, SCPT.Notification, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The last remaining category cannot be deleted: with Count 2 and Fixed 1 only one
            ' data row is left, so the handler stops.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(SSTR.msg_del_category_onlyRow, SCPT.Notification, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim question As String = SSTR.msg_del_category_quest01 & CStr(.Item(.Row, SCHEMA_MST_DIAG_CATEGORY.diag_name)) _
                                    & SSTR.msg_del_category_quest02

            ' OKCancel with the second button as the default means pressing Enter cancels the
            ' delete.
            If MessageBox.Show(question, SCPT.comfirm, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, _
                               MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Dim selected_category_diagID As Integer = CInt(.Item(.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
            Dim selected_category_diagID_anicom As Integer = CInt(.Item(.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom))
            Dim selected_row_category() As DataRow = m_dtCategory.Select(SCHEMA_MST_DIAG_CATEGORY.diag_id & "=" & CStr(selected_category_diagID))
            Dim row_category As DataRow = selected_row_category(0)

            ' Only the in-memory table changes here; the database is rewritten only on OK.
            m_dtCategory.Rows.Remove(row_category)

            ' The remaining categories are renumbered 1..n in their existing order, closing the
            ' gap: sequences 1, 2, 3, 4 with 2 deleted become 1, 2, 3.
            Dim selected_row_category_for_newSequence() As DataRow = _
                        m_dtCategory.Select(Nothing, SCHEMA_MST_DIAG_CATEGORY.sequence)
            For i As Integer = 0 To selected_row_category_for_newSequence.Count - 1
                selected_row_category_for_newSequence(i)(SCHEMA_MST_DIAG_CATEGORY.sequence) = i + 1
            Next

            ' Names belong to a category through diag_id, so each name of the deleted category is
            ' removed as well and will not be saved.
            Dim selected_row_diagName() As DataRow = _
                        m_dtName.Select(SCHEMA_MST_DIAG_NAME.diag_id & "=" & CStr(selected_category_diagID))
            For Each row_diagName As DataRow In selected_row_diagName
                m_dtName.Rows.Remove(row_diagName)
            Next

            ' Restores the selection by index, stepping back one when the deleted row was the
            ' last. With Fixed 1 and four data rows, deleting row 4 leaves Count 4; 4 is not below
            ' 4, so row 3 is selected. The selection change reloads the name grid for that
            ' category through SelChange.
            Dim tmpRow As Integer = .Row
            ShowDiagCategoryAnicom()
            If .Rows.Count > .Rows.Fixed Then
                .Row = If(tmpRow < .Rows.Count, tmpRow, tmpRow - 1)
            End If

        End With

        W.ShowNotice("", Me)
        m_IsAddDeleted = True

    End Sub

#End Region


#Region "DiagName"

    ''' <summary>
    ''' Rebuilds the name grid with only the names whose diag_id equals the given category, ordered
    ''' by sequence. Each row holds a blank first cell, diag_id_name, the category id, the name and
    ''' the sequence. The Row = -1 and bottom-up removal work as in the category grid, and the first
    ''' name is selected when there is one.
    ''' </summary>
    Private Sub ShowDiagName(ByVal int_diag_id_category As Integer)

        c1fg_diag_name.BeginUpdate()
        c1fg_diag_name.Row = -1
        For i As Integer = c1fg_diag_name.Rows.Count - 1 To c1fg_diag_name.Rows.Fixed Step -1
            c1fg_diag_name.RemoveItem()
        Next

        Dim selected_row_name() As DataRow = m_dtName.Select(SCHEMA_MST_DIAG_NAME.diag_id & "=" & CStr(int_diag_id_category), _
                                                             SCHEMA_MST_DIAG_NAME.sequence)
        For Each row_name As DataRow In selected_row_name

            Dim name_diag_id_name As Integer = CInt(row_name.Item(SCHEMA_MST_DIAG_NAME.diag_id_name))
            Dim name_diag_name As String = CStr(row_name.Item(SCHEMA_MST_DIAG_NAME.diag_name))
            Dim name_sequence As Integer = CInt(row_name.Item(SCHEMA_MST_DIAG_NAME.sequence))

            Dim row_content() As Object = {"", name_diag_id_name, int_diag_id_category, name_diag_name, name_sequence}

            c1fg_diag_name.AddItem(row_content)

        Next

        If c1fg_diag_name.Rows.Count > c1fg_diag_name.Rows.Fixed Then
            c1fg_diag_name.Row = c1fg_diag_name.Rows.Fixed
        End If

        c1fg_diag_name.EndUpdate()

    End Sub

    Private Sub c1fg_diag_name_DoubleClick( _
                                            ByVal sender As Object, _
                                            ByVal e As System.EventArgs _
                                          ) Handles c1fg_diag_name.DoubleClick

        Dim this_c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Opens the name edit dialog only when the double click is over a data row.
        If this_c1fg.MouseRow >= this_c1fg.Rows.Fixed Then
            Me.btn_edit_diag_name_Click(Me.btn_edit_diag_name, Nothing)
        End If

    End Sub

    Private Sub c1fg_diag_name_AfterDragRow( _
                                                ByVal sender As Object, _
                                                ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs _
                                            ) Handles c1fg_diag_name.AfterDragRow
        Dim this_c1fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        Dim colName_in_dt_diagName_diagID As String = SCHEMA_MST_DIAG_NAME.diag_id_name
        Dim colName_in_dt_diagName_seq As String = SCHEMA_MST_DIAG_NAME.sequence

        ' Sequences are per category. The grid holds only the current category's names, so grid
        ' index 1 gives sequence 1 within that category. Rows are matched by diag_id_name, the
        ' name's own id.
        For i_row As Integer = 1 To this_c1fg.Rows.Count - 1
            Dim int_diagName_diagID_in_current_row As Integer = CInt(this_c1fg.Item(i_row, SCHEMA_MST_DIAG_NAME.diag_id_name))
            Me.m_dtName.Select(colName_in_dt_diagName_diagID & " = " & int_diagName_diagID_in_current_row)(0) _
                (colName_in_dt_diagName_seq) = i_row
        Next

        ' The selected category's id is read so the same list can be rebuilt, after which the
        ' previous index is restored as in the category drag handler.
        Dim int_current_category_row As Integer = CInt(c1fg_diag_category.Item(c1fg_diag_category.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
        Dim int_current_row_index2 As Integer = this_c1fg.Row

        ShowDiagName(int_current_category_row)

        If this_c1fg.Rows.Count > this_c1fg.Rows.Fixed Then
            this_c1fg.Row = If(int_current_row_index2 < this_c1fg.Rows.Count, int_current_row_index2, int_current_row_index2 - 1)
        End If
        m_IsAddDeleted = True

    End Sub

    Private Sub btn_add_diag_name_Click( _
                                        ByVal sender As Object, _
                                        ByVal e As System.EventArgs _
                                       ) Handles btn_add_diag_name.Click

        W.EraseNotice()

        ' New names are attached to the category currently selected in the category grid.
        Dim category_all_id As Integer = CInt(c1fg_diag_category.Item(c1fg_diag_category.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))

        If New DialogSpecDiagNameAddEdit(m_dtCategory, category_all_id, m_dtName, m_DiagTypu, Nothing).ShowDialog(Me) _
                                        = Windows.Forms.DialogResult.OK Then

            W.ShowNotice("", Me)
            ShowDiagName(category_all_id)
            ' After the rebuild the last row, the highest sequence in this category, is selected.
            c1fg_diag_name.Row = c1fg_diag_name.Rows.Count - 1
            m_IsAddDeleted = True

        End If

    End Sub

    Private Sub btn_edit_diag_name_Click( _
                                            ByVal sender As Object, _
                                            ByVal e As System.EventArgs _
                                        ) Handles btn_edit_diag_name.Click

        W.EraseNotice()

        If c1fg_diag_name.Row < c1fg_diag_name.Rows.Fixed Then
            MessageBox.Show(SSTR.msg_upd_name_norow, SCPT.Notification, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim category_all_id As Integer = CInt(c1fg_diag_category.Item(c1fg_diag_category.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))

        ' The name row is located by its diag_id_name rather than by its grid position.
        Dim selected_diag_name_id_name As Integer = CInt(c1fg_diag_name.Item(c1fg_diag_name.Row, SCHEMA_MST_DIAG_NAME.diag_id_name))
        Dim selected_row_name() As DataRow = m_dtName.Select(SCHEMA_MST_DIAG_NAME.diag_id_name & "=" & CStr(selected_diag_name_id_name))

        Dim row_name As DataRow = selected_row_name(0)

        If New DialogSpecDiagNameAddEdit(m_dtCategory, category_all_id, m_dtName, m_DiagTypu, row_name).ShowDialog(Me) _
                                        = Windows.Forms.DialogResult.OK Then

            W.ShowNotice("", Me)
            Dim tmpRow As Integer = c1fg_diag_name.Row
            ShowDiagName(category_all_id)
            c1fg_diag_name.Row = tmpRow
            m_IsAddDeleted = True

        End If

    End Sub

    Private Sub btn_delete_diag_name_Click( _
                                                ByVal sender As Object, _
                                                ByVal e As System.EventArgs _
                                          ) Handles btn_delete_diag_name.Click

        W.EraseNotice()

        With c1fg_diag_name

            ' Unlike categories, there is no only-row check here, so a category can be left with
            ' no names.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(SSTR.msg_del_name_norow, SCPT.Notification, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim question As String = SSTR.msg_del_name_quest01 & CStr(.Item(.Row, SCHEMA_MST_DIAG_NAME.diag_name)) _
                                   & SSTR.msg_del_name_quest02

            If MessageBox.Show(question, SCPT.comfirm, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, _
                               MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Dim selected_name_diag_id_name As Integer = CInt(.Item(.Row, SCHEMA_MST_DIAG_NAME.diag_id_name))
            Dim selected_name_diag_id As Integer = CInt(c1fg_diag_category.Item(c1fg_diag_category.Row, SCHEMA_MST_DIAG_CATEGORY.diag_id))
            Dim selected_row_name() As DataRow = m_dtName.Select(SCHEMA_MST_DIAG_NAME.diag_id_name & "=" & CStr(selected_name_diag_id_name))
            Dim row_name As DataRow = selected_row_name(0)

            m_dtName.Rows.Remove(row_name)

            ' Renumbers only the names of the current category, 1..n in their old order; names in
            ' other categories keep their sequences.
            Dim selected_row_name_for_newSequence() As DataRow = m_dtName.Select(SCHEMA_MST_DIAG_NAME.diag_id & "=" & CStr(selected_name_diag_id), _
                                                                                 SCHEMA_MST_DIAG_NAME.sequence)
            For i As Integer = 0 To selected_row_name_for_newSequence.Count - 1
                selected_row_name_for_newSequence(i)(SCHEMA_MST_DIAG_NAME.sequence) = i + 1
            Next

            ' The index is restored as in the category delete; when the list is now empty, no row
            ' is selected.
            Dim tmpRow As Integer = .Row
            ShowDiagName(selected_name_diag_id)
            If .Rows.Count > .Rows.Fixed Then
                .Row = If(tmpRow < .Rows.Count, tmpRow, tmpRow - 1)
            End If

        End With

        W.ShowNotice("", Me)
        m_IsAddDeleted = True

    End Sub

#End Region


#Region "DataBase"

    ''' <summary>
    ''' Returns True only after both tables were emptied and refilled and the transaction was
    ''' committed. An unknown type returns False without opening a connection.
    ''' </summary>
    Private Function DB_UpdateMstSpecDiagnosis() As Boolean

        Dim result As Boolean = False
        Dim table_category As String
        Dim table_name As String

        Select Case m_DiagTypu
            Case FormSpecDiagnosis.DIAG_TYPE.General
                table_category = MST_DIAG_CAT_GENERAL
                table_name = MST_DIAG_NAME_GENERAL
            Case FormSpecDiagnosis.DIAG_TYPE.Anicom
                table_category = MST_DIAG_CAT_ANICOM
                table_name = MST_DIAG_NAME_ANICOM
            Case Else
                Return False
        End Select

        ' All four statements share one transaction. On any exception the rollback leaves the
        ' database as it was before OK, and the error text is shown.
        Using sqlConnection As New SqlClient.SqlConnection(W.DB_ConnectString)

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand
            sqlConnection.Open()
            sqlCommand.Transaction = sqlConnection.BeginTransaction

            ' Both tables are emptied before being refilled, so rows removed from the DataTables
            ' disappear from the database. Categories are inserted before names.
            Try
                'delete category table
                sqlCommand.CommandText = "DELETE FROM " & table_category & FROM_WHERE_CLAUSE_ALL
                sqlCommand.ExecuteNonQuery()

                'delete name table
                sqlCommand.CommandText = "DELETE FROM " & table_name & FROM_WHERE_CLAUSE_ALL
                sqlCommand.ExecuteNonQuery()

                'insert category table
                sqlCommand.CommandText = InsertMstDiagCategory(table_category)
                ' An empty DataTable yields an empty string. Executing an empty CommandText would
                ' throw, so that step is skipped and the emptied table stays empty.
                If sqlCommand.CommandText <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                'insert name table
                sqlCommand.CommandText = InsertMstDiagName(table_name)
                If sqlCommand.CommandText <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                sqlCommand.Transaction.Commit()

                result = True

            Catch ex As Exception

                sqlCommand.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                result = False

            End Try

            sqlConnection.Close()

        End Using

        Return result

    End Function

    ''' <summary>
    ''' Builds one batch of INSERT statements, one per category in sequence order, each ending in
    ''' ';', so a single ExecuteNonQuery sends them all. Returns an empty string for an empty table.
    ''' </summary>
    Private Function InsertMstDiagCategory(ByVal tableName As String) As String

        Dim sqlClm As New StringBuilder

        Dim rows() As DataRow = m_dtCategory.Select(Nothing, SCHEMA_MST_DIAG_CATEGORY.sequence)

        For Each row As DataRow In rows

            Dim diag_id As Integer = CInt(row.Item(SCHEMA_MST_DIAG_CATEGORY.diag_id))
            Dim diag_name As String = CStr(row.Item(SCHEMA_MST_DIAG_CATEGORY.diag_name))
            Dim sequence As Integer = CInt(row.Item(SCHEMA_MST_DIAG_CATEGORY.sequence))

            '↓SQL
            sqlClm.Append("INSERT INTO " & tableName)
            sqlClm.Append(" (")
            sqlClm.Append(" " & SCHEMA_MST_DIAG_CATEGORY.diag_id & ", " & SCHEMA_MST_DIAG_CATEGORY.diag_name)
            sqlClm.Append(", " & SCHEMA_MST_DIAG_CATEGORY.sequence)
            ' The Anicom table takes a fourth column, diag_id_anicom, which is written as NULL
            ' when the row holds DBNull.
            If m_DiagTypu = FormSpecDiagnosis.DIAG_TYPE.Anicom Then
                sqlClm.Append(", " & SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom)
            End If
            sqlClm.Append(" ) VALUES ( ")
            sqlClm.Append(diag_id)
            ' Single quotes in the name are doubled for the SQL literal, so dog's is written as
            ' 'dog''s'. The id and sequence are integers and are appended as they are.
            sqlClm.Append(", '" & diag_name.Replace("'", "''") & "'")
            sqlClm.Append(", " & sequence)
            If m_DiagTypu = FormSpecDiagnosis.DIAG_TYPE.Anicom Then
                sqlClm.Append(", " & If(IsDBNull(row(SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom)), "NULL", CStr(row(SCHEMA_MST_DIAG_CATEGORY.diag_id_anicom))))
            End If
            sqlClm.Append(" );")
            '↑SQL

        Next

        Return sqlClm.ToString()

    End Function

    ''' <summary>
    ''' Builds the name inserts the same way, ordered by diag_id_name. Each statement writes the
    ''' category diag_id, the name and its sequence; diag_id_name itself sets only the order.
    ''' </summary>
    Private Function InsertMstDiagName(ByVal tableName As String) As String

        Dim sqlClm As New StringBuilder

        Dim rows() As DataRow = m_dtName.Select(Nothing, _
                                                SCHEMA_MST_DIAG_NAME.diag_id_name)

        For Each row As DataRow In rows

            Dim diag_id As Integer = CInt(row.Item(SCHEMA_MST_DIAG_NAME.diag_id))
            Dim diag_name As String = CStr(row.Item(SCHEMA_MST_DIAG_NAME.diag_name))
            Dim sequence As Integer = CInt(row.Item(SCHEMA_MST_DIAG_NAME.sequence))

            '↓SQL
            sqlClm.Append("INSERT INTO " & tableName)
            sqlClm.Append(" (")
            sqlClm.Append(" " & SCHEMA_MST_DIAG_NAME.diag_id & ", " & SCHEMA_MST_DIAG_NAME.diag_name)
            sqlClm.Append(", " & SCHEMA_MST_DIAG_NAME.sequence)
            sqlClm.Append(" ) VALUES ( ")
            sqlClm.Append(diag_id)
            sqlClm.Append(", '" & diag_name.Replace("'", "''") & "'")
            sqlClm.Append(", " & sequence)
            sqlClm.Append(" );")
            '↑SQL
        Next

        Return sqlClm.ToString()

    End Function

#End Region


#Region "Recycle"
    ''' <summary>
    ''' Its body is empty, so running it changes nothing.
    ''' </summary>
    Private Sub CategoryNameAddEdit_DialogClosing(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

End Class
