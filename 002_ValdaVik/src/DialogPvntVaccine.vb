' Edits the preventive vaccine master table in a modal grid dialog and saves it to the database
' when OK is confirmed. On load, the vaccine and pet kind tables are read into two in-memory
' DataTables, and the kind combo box is filled; selecting a kind builds the grid. Add, edit,
' delete, row drags and the use checkbox change only the in-memory vaccine table, and each sets
' isChange. Grid rows are matched to table rows by the sort number column, so that number must
' stay unique and run from 1 to N. UpdateVaccineTable then compares the database with the table
' and deletes, updates and inserts in one transaction.
Imports C1.Win.C1FlexGrid
Imports System.Text
Imports System.Data.SqlClient
Imports ProjectUtilities

Partial Public Class DialogPvntVaccine
    'Strings
    Private Shared ReadOnly STYLE_ROW_SELECT_NO As String = CNS_ROW_SELECTED_NO 'Row selected : NO style
    Private Shared ReadOnly STYLE_ROW_SELECT_YES As String = CNS_ROW_SELECTED_YES 'Row selected : yes style
    ''' <summary>
    ''' In-memory copy of the vaccine master; every edit lands here first and is written to the
    ''' database only by UpdateVaccineTable.
    ''' </summary>
    Private n_dt_mst_pvnt_vaccine As New DataTable
    ''' <summary>
    ''' Pet kind rows, used only to fill the kind combo box.
    ''' </summary>
    Private n_dt_mst_pet_kind As New DataTable
    ''' <summary>
    ''' Set after any edit, so Cancel asks before discarding changes.
    ''' </summary>
    Private isChange As Boolean = False

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub DialogPvntVaccine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A load error is caught silently, and the dialog then opens with whatever rows were read.
        ' If the vaccine table cannot be read, OK is disabled so nothing is saved.
        Dim adapter1 As New SqlDataAdapter(SQL_SELECT_ALL_FROM + MST_PVNT_VACCINE, ConnectionString)
        Try
            adapter1.Fill(n_dt_mst_pvnt_vaccine)
        Catch ex As Exception
            'DB Error
            btn_ok.Enabled = False
        Finally
            If adapter1 IsNot Nothing Then
                adapter1.Dispose()
            End If
        End Try

        'pet_kind
        Dim adapter2 As New SqlDataAdapter(SQL_SELECT_ALL_FROM + MST_PET_KIND, ConnectionString)
        Try
            adapter2.Fill(n_dt_mst_pet_kind)
        Catch ex As Exception
            'DB Error
        Finally
            If adapter2 IsNot Nothing Then
                adapter2.Dispose()
            End If
        End Try

        SetC1FlexGridBase(c1fg_vac)
        SetC1RowGlyph(c1fg_vac)

        ' Named styles read by c1fg_vac_OwnerDrawCell to paint alternating row backgrounds.
        c1fg_vac.Styles.Add(STYLE_ROW_SELECT_YES).BackColor = colorG1
        c1fg_vac.Styles.Add(STYLE_ROW_SELECT_NO).BackColor = Color.White
        c1fg_vac.Rows(0).Height = 20
        c1fg_vac.Rows.DefaultSize = 34

        ' Fills the combo box first; setting SelectedIndex to 0 afterwards raises
        ' SelectedIndexChanged, which builds the grid.
        ShowVaccineDataBinding()
        Me.cbbx_kind.SelectedIndex = 0
    End Sub

    Private Sub DialogPvntVaccine_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' Keeps only the rows that pass FILTER_PET_KIND and whose name is one of the six listed kind
    ''' constants, in SORT_PET_KIND order.
    ''' </summary>
    Private Sub ShowVaccineDataBinding() 'Call on form load
        'pet_kind
        Me.cbbx_kind.SelectedIndex = -1
        Me.cbbx_kind.Items.Clear()
        For Each r As DataRow In n_dt_mst_pet_kind.Select(FILTER_PET_KIND, SORT_PET_KIND)
            Dim tmp_kind_ As String = CStr(r.Item(COL_PET_KIND_NAME))
            Select Case tmp_kind_
                Case CAT_KIND, DOG_KIND, HAMSTER_KIND, PARROT_KIND, RABBIT_KIND, HERON_KIND
                    Me.cbbx_kind.Items.Add(tmp_kind_)

            End Select
        Next
    End Sub

    Private Sub cbbx_kind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_kind.SelectedIndexChanged
        ' Reached while ShowVaccineDataBinding resets the list; there is no kind to build for yet.
        If cbbx_kind.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' Checking a radio button raises its CheckedChanged handler, which rebuilds the grid, so
        ' BuildVaccineData is called directly only when a type is already checked.
        If rbtn_vactype_1.Checked = False AndAlso rbtn_vactype_2.Checked = False Then
            rbtn_vactype_1.Checked = True
        Else
            BuildVaccineData()
        End If

        ' Selects the first visible row, since hidden rows of other categories can come
        ' first.
        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            If c1fg_vac.Rows(n).Visible Then
                c1fg_vac.Row = n
                Exit For
            End If
        Next
        c1fg_vac.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'Refresh Notice
        EraseNotice()

        ''UPDATE DB?
        Dim cdialog As DialogResult = MessageBox.Show(CNS_MSGBOX_MST_PLEASE_CONFIRM, _
                                                      CNS_MSGBOX_TXT_CHECK, _
                                                      MessageBoxButtons.YesNo, _
                                                      MessageBoxIcon.Information, _
                                                      MessageBoxDefaultButton.Button2)
        ' Anything but Yes, including closing the box, leaves the dialog open with edits kept.
        If cdialog <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' On failure the dialog stays open, so the user can retry or cancel.
        If UpdateVaccineTable() Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        EraseNotice()
        ' Only add, edit, delete, a row drag and the use checkbox set this. With it False,
        ' Cancel closes without asking.
        If isChange Then
            Dim cdialog As DialogResult = MessageBox.Show(CNS_MSGBOX_MST_CANCEL_EDIT, _
                                                          CNS_MSGBOX_TXT_CONFIRM, _
                                                          MessageBoxButtons.YesNo, _
                                                          MessageBoxIcon.Information, _
                                                          MessageBoxDefaultButton.Button2)
            If cdialog <> Windows.Forms.DialogResult.Yes Then
                Return
            End If

        End If
        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = DialogResult.Cancel

    End Sub

    Private Sub btn_add_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        'Refresh Notice
        EraseNotice()

        ' Passing Nothing as the row puts the add/edit dialog in add mode; it works on
        ' n_dt_mst_pvnt_vaccine directly.
        Dim d1 As DialogPvntVaccineAddEdit = New DialogPvntVaccineAddEdit(n_dt_mst_pvnt_vaccine, cbbx_kind.Text, Nothing)
        If d1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The new vaccine is read as the table's last row, and its type decides which radio
            ' button must be on for it to be visible.
            If CInt(n_dt_mst_pvnt_vaccine.Rows(n_dt_mst_pvnt_vaccine.Rows.Count - 1).Item(COL_VACTYPE)) = 1 Then
                If rbtn_vactype_1.Checked Then
                    BuildVaccineData()
                Else
                    rbtn_vactype_1.Checked = True
                End If
            Else
                If rbtn_vactype_2.Checked Then
                    BuildVaccineData()
                Else
                    rbtn_vactype_2.Checked = True
                End If
            End If

            ' Grid rows follow sort number order, so the last grid row is the row with the highest
            ' sort number.
            c1fg_vac.Row = c1fg_vac.Rows.Count - 1

            ShowNotice(CNS_MSGBOX_MST_ADD_VACCINE, Me)

            'Flag to confirm
            isChange = True
        End If
    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        EraseNotice()
        ' Row is below Rows.Fixed when nothing or only the header is selected.
        If c1fg_vac.Row < c1fg_vac.Rows.Fixed Then
            MessageBox.Show(CNS_MSGBOX_MST_PLEASE_SELECT_ROW, _
                            CNS_MSGBOX_TXT_INFORMATION, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The sort number is the key between grid and table; it is unique because drag and delete
        ' renumber it 1..N.
        Dim tempDS As Integer = CInt(c1fg_vac.Item(c1fg_vac.Row, COL_SORT_NO))
        Dim dr As DataRow = n_dt_mst_pvnt_vaccine.Select(COL_SORT_NO + "=" + CStr(tempDS))(0)
        ' Kept so a type change in the edit dialog can be detected and the other radio button
        ' switched on.
        Dim currentVacType As Integer = CInt(dr.Item(COL_VACTYPE))

        Dim d1 As DialogPvntVaccineAddEdit = New DialogPvntVaccineAddEdit(n_dt_mst_pvnt_vaccine, cbbx_kind.Text, dr)
        If d1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim selectedVactype As Integer = CInt(dr.Item(COL_VACTYPE))
            If selectedVactype <> currentVacType Then
                If selectedVactype = 1 Then
                    rbtn_vactype_1.Checked = True
                Else
                    rbtn_vactype_2.Checked = True
                End If
            Else
                BuildVaccineData()
            End If

            ' Rebuilding discards grid rows, so the edited row is found again by its sort number.
            c1fg_vac.Row = c1fg_vac.FindRow(dr.Item(COL_SORT_NO), _
                                            c1fg_vac.Rows.Fixed, _
                                            c1fg_vac.Cols(COL_SORT_NO).Index, _
                                            True)
            ShowNotice(CNS_MSGBOX_MST_EDIT_VACCINE, Me)

            'Flag to confirm
            isChange = True
        End If

    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        Dim deletedId As Integer
        Dim dr As DataRow

        'Refresh Notice
        EraseNotice()

        If c1fg_vac.Row < c1fg_vac.Rows.Fixed Then

            MessageBox.Show(CNS_MSGBOX_MST_PLEASE_SELECT_ROW, _
                            CNS_MSGBOX_TXT_DELETE, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dataRowCount As Integer = 0
        ' Only rows of the current kind and type are visible, so this counts what the user sees.
        For p_row As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            If c1fg_vac.Rows(p_row).Visible Then
                dataRowCount += 1
            End If
        Next
        ' The last visible vaccine of a category cannot be deleted.
        If dataRowCount = 1 Then
            MessageBox.Show(CNS_MSGBOX_MST_UNABLE_DELETE_VACCINE, _
                            CNS_MSGBOX_TXT_DELETE, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim v_name As String = CStr(Me.c1fg_vac.Item(c1fg_vac.Row, GRID_COL_VACCINE_NAME))
        Dim cDialog As DialogResult = MessageBox.Show(CNS_MSGBOX_MST_WILL_YOU_DELETE + v_name + CNS_MSGBOX_MST_THE_ITEM, _
                                                      CNS_MSGBOX_TXT_DELETE_CHECK, _
                                                      MessageBoxButtons.OKCancel, _
                                                      MessageBoxIcon.Information, _
                                                      MessageBoxDefaultButton.Button2)
        If cDialog = Windows.Forms.DialogResult.OK Then

            deletedId = CInt(Me.c1fg_vac.Item(c1fg_vac.Row, COL_VACCINE_ID))
            dr = n_dt_mst_pvnt_vaccine.Select(COL_SORT_NO + "=" + CStr(CInt(Me.c1fg_vac.Item(c1fg_vac.Row, COL_SORT_NO))))(0)
            n_dt_mst_pvnt_vaccine.Rows.Remove(dr)

            'Update Row Index
            Dim allRows As DataRow() = n_dt_mst_pvnt_vaccine.Select(Nothing, SORT_BY_SORT_NO)
            For i As Integer = 0 To allRows.Count - 1 Step 1
                allRows(i).Item(COL_SORT_NO) = i + 1
            Next

            Dim currentRowIndex As Integer = c1fg_vac.Row
            BuildVaccineData()
            ' The old grid index is reused so the selection lands near where the deleted row was.
            SelectNearRow(currentRowIndex, c1fg_vac)

            ShowNotice(CNS_MSGBOX_MST_WILL_YOU_DELETE + v_name + CNS_MSGBOX_MST_DELETE_VACCINE_COMPLETE, Me)

            'Flag to confirm
            isChange = True

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from n_dt_mst_pvnt_vaccine, then hides rows and sets the stripe
    ''' column. Every handler that changes the table or the filter calls it.
    ''' </summary>
    Private Sub BuildVaccineData()
        Me.c1fg_vac.BeginUpdate()
        ' Clearing the selection before removing rows keeps the grid from pointing at a row that
        ' no longer exists.
        Me.c1fg_vac.Row = -1
        ' Each RemoveItem call drops the last row, so the loop runs once for each data row, from
        ' the bottom to Rows.Fixed.
        For i As Integer = Me.c1fg_vac.Rows.Count - 1 To Me.c1fg_vac.Rows.Fixed Step -1
            Me.c1fg_vac.RemoveItem()
        Next

        ' Every vaccine is loaded, and rows outside the chosen category are only hidden. That way
        ' drag renumbering covers the whole table.
        For Each r As DataRow In n_dt_mst_pvnt_vaccine.Select(Nothing, COL_SORT_NO)
            Dim v1 As Integer = CInt(r.Item(COL_VACCINE_ID))
            Dim v2 As String = CStr(r.Item(COL_VACCINE_NAME))
            Dim v3 As Boolean = CBool(r.Item(COL_USE_FLG))
            ' The type is stored as an integer: 1 is shown as the GESHU label and anything else as
            ' TOSHOU; the visibility filter below compares these labels.
            Dim v4 As String = If(CInt(r.Item(COL_VACTYPE)) = 1, CNS_RDIO_VACCINE_GESHU, CNS_RDIO_VACCINE_TOSHOU)
            Dim v5 As String = CStr(r.Item(COL_PERIOD))
            Dim v6 As String = CStr(r.Item(COL_REMARKS))
            Dim v7 As String = ConvertMstToRdio(CStr(r.Item(COL_PERIOD_UNIT)))
            Dim v8 As Integer = CInt(r.Item(COL_SORT_NO))
            ' A schedule value that is not numeric, including a null, is shown as blank.
            Dim v9 As String = If(IsNumeric(r.Item(OTHER_TIME_SCHEDULE)), CStr(r.Item(OTHER_TIME_SCHEDULE)), "")

            ' Element order must match the grid's column layout; the empty string holds the fixed
            ' column. The table has no kind, so each vaccine is listed under the chosen kind.
            Dim de_items() As Object = {"", v1, v2, v3, v4, v7, v5, v6, v8, cbbx_kind.Text, v9}
            c1fg_vac.AddItem(de_items)
        Next

        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1 Step 1
            ' A row stays visible only if both its kind and its type label match the current
            ' selection; every other row falls through to be hidden.
            If CStr(c1fg_vac.Item(n, OTHER_KIND)) = cbbx_kind.Text Then
                If CStr(c1fg_vac.Item(n, GRID_COL_VACTYPE)) = If(rbtn_vactype_1.Checked, CNS_RDIO_VACCINE_GESHU, CNS_RDIO_VACCINE_TOSHOU) Then
                    c1fg_vac.Rows(n).Visible = True
                    Continue For
                End If
            End If
            c1fg_vac.Rows(n).Visible = False
        Next

        ' Stripe values alternate 1 and -1 over visible rows only, so hidden rows don't break the
        ' pattern. Example: visible grid rows 1, 3 and 4 get 1, -1 and 1.
        Dim visX As Integer = 1
        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            If c1fg_vac.Rows(n).Visible Then
                c1fg_vac.Item(n, GRID_COL_STRIPE) = visX
                visX = visX * -1
            Else
                c1fg_vac.Item(n, GRID_COL_STRIPE) = -1
            End If
        Next

        Me.c1fg_vac.EndUpdate()
    End Sub

    ''' <summary>
    ''' Maps a stored period unit code to its display label; an unknown code gives an empty string.
    ''' </summary>
    Private Function ConvertMstToRdio(ByVal pvntVaccineAdd As String) As String
        Dim pvntVaccineAddMove As String = ""
        Select Case pvntVaccineAdd
            Case CNS_MST_ACTIVE
                pvntVaccineAddMove = CNS_RDIO_ACTIVE
            Case CNS_MST_INACTIVE
                pvntVaccineAddMove = CNS_RDIO_INACTIVE
            Case CNS_MST_MONTH
                pvntVaccineAddMove = CNS_RDIO_MONTH
            Case CNS_MST_YEAR
                pvntVaccineAddMove = CNS_RDIO_YEAR
            Case CNS_MST_DAY
                pvntVaccineAddMove = CNS_RDIO_DAY
            Case CNS_MST_WEEK
                pvntVaccineAddMove = CNS_RDIO_WEEK
            Case CNS_MST_OTHER
                pvntVaccineAddMove = CNS_RDIO_OTHER
        End Select
        Return pvntVaccineAddMove
    End Function

    ''' <summary>
    ''' Reverse of ConvertMstToRdio: a display label becomes a stored code, and an unknown label
    ''' gives an empty string.
    ''' </summary>
    Private Function ConvertRdioToMst(ByVal tVaccineAdd As String) As String
        Dim tVaccineAddMove As String = ""
        Select Case tVaccineAdd
            Case CNS_RDIO_ACTIVE
                tVaccineAddMove = CNS_MST_ACTIVE
            Case CNS_RDIO_INACTIVE
                tVaccineAddMove = CNS_MST_INACTIVE
            Case CNS_RDIO_MONTH
                tVaccineAddMove = CNS_MST_MONTH
            Case CNS_RDIO_YEAR
                tVaccineAddMove = CNS_MST_YEAR
            Case CNS_RDIO_DAY
                tVaccineAddMove = CNS_MST_DAY
            Case CNS_RDIO_WEEK
                tVaccineAddMove = CNS_MST_WEEK
            Case CNS_RDIO_OTHER
                tVaccineAddMove = CNS_MST_OTHER
        End Select
        Return tVaccineAddMove
    End Function

    ''' <summary>
    ''' Both type radio buttons share this handler, so one click that moves the check can run it
    ''' twice; each run rebuilds the grid and selects the first visible row.
    ''' </summary>
    Private Sub rbtn_vactype_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbtn_vactype_2.CheckedChanged, rbtn_vactype_1.CheckedChanged
        '屠畜予定,伴侶動物
        BuildVaccineData()

        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            If c1fg_vac.Rows(n).Visible Then
                c1fg_vac.Row = n
                Exit For
            End If
        Next
        Exit Sub
    End Sub

    ''' <summary>
    ''' Negates every sort number in the grid and the table before the drag, so that AfterDragRow's
    ''' new values 1..N can't collide with old values it still has to look up.
    ''' </summary>
    Private Sub c1fg_vac_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_vac.BeforeDragRow
        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            c1fg_vac.Item(n, COL_SORT_NO) = c1fg_vac.Item(n, COL_SORT_NO) * -1
        Next

        For Each dr As DataRow In n_dt_mst_pvnt_vaccine.Rows
            dr.Item(COL_SORT_NO) = dr.Item(COL_SORT_NO) * -1
        Next
    End Sub

    ''' <summary>
    ''' Walks the grid in its new order. Each row's negated old number finds its table row, and both
    ''' then get its position. Example: with three rows, a drag to the order -2, -1, -3 renumbers
    ''' them 1, 2, 3, so the table row that had sort 2 now has 1.
    ''' </summary>
    Private Sub c1fg_vac_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_vac.AfterDragRow
        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            Dim idx As Integer = CInt(c1fg_vac.Item(n, COL_SORT_NO))
            c1fg_vac.Item(n, COL_SORT_NO) = 1 + n - c1fg_vac.Rows.Fixed
            Dim dr As DataRow = n_dt_mst_pvnt_vaccine.Select(COL_SORT_NO + "=" + CStr(idx))(0)
            dr.Item(COL_SORT_NO) = 1 + n - c1fg_vac.Rows.Fixed
        Next

        ' The stripe is recomputed because the drag changed which visible rows are next to each
        ' other; hidden rows keep their -1 from BuildVaccineData.
        Dim visX As Integer = 1
        For n As Integer = c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            If c1fg_vac.Rows(n).Visible Then
                c1fg_vac.Item(n, GRID_COL_STRIPE) = visX
                visX = visX * -1
            End If
        Next

        isChange = True
    End Sub

    ''' <summary>
    ''' Chooses the background from the stripe column; the header, the fixed column and the current
    ''' row keep their default style.
    ''' </summary>
    Private Sub c1fg_vac_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_vac.OwnerDrawCell
        Dim c1fg As C1FlexGrid = CType(sender, C1FlexGrid)

        If e.Row < c1fg.Rows.Fixed Or e.Col < c1fg.Cols.Fixed Then
            Exit Sub
        End If

        ' A stripe value of 1 gets the colorG1 style; -1, which hidden rows also have, gets white.
        If e.Row <> c1fg.Row AndAlso c1fg.Visible Then
            If CInt(c1fg.Item(e.Row, GRID_COL_STRIPE)) = 1 Then
                e.Style = c1fg.Styles.Item(STYLE_ROW_SELECT_YES)
            Else
                e.Style = c1fg.Styles.Item(STYLE_ROW_SELECT_NO)
            End If
        End If
    End Sub

    ''アップデート
    Private Sub c1fg_vac_CellChecked(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_vac.CellChecked

        ' The checked row is matched to the table through the sort number, not the vaccine id.
        Dim tmp_Id As Integer = CInt(c1fg_vac.Item(e.Row, COL_SORT_NO))

        'ListNo
        Dim dr_id() As DataRow = n_dt_mst_pvnt_vaccine.Select(COL_SORT_NO + "=" + CStr(tmp_Id))
        ' The grid holds a Boolean, and the table stores it as 1 or 0.
        dr_id(0).Item(COL_USE_FLG) = If(CBool(c1fg_vac.Item(e.Row, GRID_COL_USE_FLG)), 1, 0)

        isChange = True
    End Sub

    Private Sub c1fg_vac_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_vac.DoubleClick
        ' MouseRow is below Rows.Fixed when the header is double-clicked, so editing is not opened
        ' there.
        If c1fg_vac.MouseRow >= c1fg_vac.Rows.Fixed Then
            btn_edit_item_Click(Me.btn_edit_item, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Deletes, then updates, then inserts, all in one transaction; any failure rolls everything
    ''' back, shows the message and returns False.
    ''' </summary>
    Private Function UpdateVaccineTable() As Boolean
        Dim result As Boolean = False
        ':01 DataTable :02 delete 03:update 04:insert
        Dim updateIdList As New List(Of Integer)
        Dim deleteIdList As New List(Of Integer)
        ' Decides from the rows the database holds now which ids are updated and which are
        ' deleted.
        GetUpdateDeleteIdList(updateIdList, deleteIdList)

        Dim cnn As New SqlConnection(ConnectionString)
        Try
            Dim cmd As SqlCommand = cnn.CreateCommand
            cnn.Open()
            cmd.Transaction = cnn.BeginTransaction
            Try
                AddIdParameters(cmd, deleteIdList, updateIdList)
                ' Each statement runs only when its builder returned text, so an empty id list
                ' sends nothing.
                cmd.CommandText = BuildDeleteSQL(deleteIdList) : If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()
                cmd.CommandText = BuildUpdateSQL(updateIdList) : If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()
                ' Rows matched by FILTER_NEW_VACCINE are inserted; their parameters are added only
                ' when there is something to insert.
                Dim newRows As DataRow() = n_dt_mst_pvnt_vaccine.Select(FILTER_NEW_VACCINE)
                cmd.CommandText = BuildInsertSQL(newRows)
                If cmd.CommandText <> "" Then
                    AddInsertParameters(cmd, newRows)
                    cmd.ExecuteNonQuery()
                End If

                cmd.Transaction.Commit()
                result = True
            Catch ex As Exception
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                result = False
            End Try
            cnn.Close()
        Finally
            If cnn IsNot Nothing Then
                cnn.Dispose()
            End If
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Rows still in the in-memory table, matched by vaccine id, go to the update list, and the
    ''' others go to the delete list. Table rows not in the database are not listed here; they reach
    ''' the database only through the insert step. There is no catch here, so a read failure goes to
    ''' the caller.
    ''' </summary>
    Private Sub GetUpdateDeleteIdList(ByRef updateIdList As List(Of Integer), ByRef deleteIdList As List(Of Integer))
        'get update id delete id
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter(SQL_SELECT_ALL_FROM + MST_PVNT_VACCINE, ConnectionString)
        Try
            adp.Fill(dt)
        Finally
            If adp IsNot Nothing Then adp.Dispose()
        End Try
        For Each dr As DataRow In dt.Rows
            Dim n As Integer = CInt(dr.Item(COL_VACCINE_ID))
            If n_dt_mst_pvnt_vaccine.Select(COL_VACCINE_ID + "=" + CStr(n)).Length <> 0 Then
                updateIdList.Add(n)
            Else
                deleteIdList.Add(n)
            End If
        Next
    End Sub

    Private Function BuildInsertSQL(ByVal drRows As DataRow()) As String
        Dim strSQL As New StringBuilder

        For i As Integer = 0 To drRows.Length - 1
            Dim p As String = "@p" + CStr(i) + "_"

            strSQL.Append(SQL_INSERT_INTO + MST_PVNT_VACCINE)
            strSQL.Append(INS_COL_VACCINE_NAME)
            strSQL.Append(INS_COL_PERIOD)
            strSQL.Append(INS_COL_USE_FLG)
            strSQL.Append(INS_COL_PERIOD_UNIT)
            strSQL.Append(INS_COL_REMARKS)
            strSQL.Append(INS_COL_VACTYPE)
            strSQL.Append(INS_COL_SORT_NO)
            strSQL.Append(INS_COL_TIME_SCHEDULE)
            strSQL.Append(SQL_VALUES)
            strSQL.Append(p + "name")
            strSQL.Append(SQL_COMMA + p + "period")
            strSQL.Append(SQL_COMMA + p + "use")
            strSQL.Append(SQL_COMMA + p + "unit")
            strSQL.Append(SQL_COMMA + p + "remarks")
            strSQL.Append(SQL_COMMA + p + "vactype")
            strSQL.Append(SQL_COMMA + p + "sort")
            strSQL.Append(SQL_COMMA + p + "schedule")
            strSQL.Append(SQL_END)
        Next

        Return strSQL.ToString()
    End Function

    ''' <summary>
    ''' Adds parameters named exactly as BuildInsertSQL wrote them, so both must walk drRows in the
    ''' same order.
    ''' </summary>
    Private Sub AddInsertParameters(ByVal cmd As SqlCommand, ByVal drRows As DataRow())
        For i As Integer = 0 To drRows.Length - 1
            Dim dr As DataRow = drRows(i)
            Dim p As String = "@p" + CStr(i) + "_"
            Dim v_name As String = CStr(dr.Item(COL_VACCINE_NAME))
            Dim v_period As String = CStr(dr.Item(COL_PERIOD))
            Dim v_use As Boolean = CBool(dr.Item(COL_USE_FLG))
            Dim v_unit As String = CStr(dr.Item(COL_PERIOD_UNIT))
            Dim v_remarks As String = CStr(dr.Item(COL_REMARKS))
            Dim v_vactype As Integer = CInt(dr.Item(COL_VACTYPE))
            Dim v_sort As Integer = CInt(dr.Item(COL_SORT_NO))
            Dim v_schedule As String = If(IsDBNull(dr.Item(OTHER_TIME_SCHEDULE)), Nothing, CStr(dr.Item(OTHER_TIME_SCHEDULE)))

            cmd.Parameters.AddWithValue(p + "name", v_name)
            cmd.Parameters.AddWithValue(p + "period", v_period)
            ' The Boolean use flag is sent as 1 or 0, the same form c1fg_vac_CellChecked writes.
            cmd.Parameters.AddWithValue(p + "use", If(v_use, 1, 0))
            cmd.Parameters.AddWithValue(p + "unit", v_unit)
            cmd.Parameters.AddWithValue(p + "remarks", v_remarks)
            cmd.Parameters.AddWithValue(p + "vactype", v_vactype)
            cmd.Parameters.AddWithValue(p + "sort", v_sort)
            ' A missing or non-numeric schedule is stored as NULL, and a numeric one as a Decimal.
            ' Example: "3" is sent as 3, and "abc" as DBNull.
            cmd.Parameters.AddWithValue(p + "schedule", If(v_schedule Is Nothing OrElse Not IsNumeric(v_schedule), CObj(DBNull.Value), CObj(CDec(v_schedule))))
        Next
    End Sub

    ''' <summary>
    ''' Makes every grid row visible, whatever kind or type is selected; the stripe column is not
    ''' recomputed.
    ''' </summary>
    Private Sub ShowAllRows(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.c1fg_vac.BeginUpdate()

        For n As Integer = Me.c1fg_vac.Rows.Fixed To c1fg_vac.Rows.Count - 1
            c1fg_vac.Rows(n).Visible = True
        Next

        Me.c1fg_vac.EndUpdate()
    End Sub

End Class
