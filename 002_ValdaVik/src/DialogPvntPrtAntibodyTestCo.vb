' Lets the user keep an ordered list of the rows of TestCoTable in a grid and then write the whole
' list back at once. Load reads the table into da_abt_lists, which stays the working copy: add,
' edit, delete and row drags change it, and loadGrid rebuilds the grid from it sorted by abt_nr.
' Delete and drag renumber abt_nr as a gapless 1-based position. Nothing reaches the database
' until OK, when saveDataToDB replaces the table's contents inside one transaction.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Public Class DialogPvntPrtAntibodyTestCo

    ''' <summary>
    ''' Working copy of the table; grid rows are matched to its rows only through abt_nr, so the
    ''' Select(...)(0) lookups below need abt_nr to be unique.
    ''' </summary>
    Private da_abt_lists As New DataTable
    ''' <summary>
    ''' Set by add, edit, delete and a row drag.
    ''' </summary>
    Private data_modified_without_save As Boolean = False

    Private Sub DialogPvntPrtAntibodyTestCo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim da As New SqlDataAdapter("SELECT * FROM " & TestCoTable, ClsConst.CONN_STR_1)
        Try
            ' Fill opens and closes the connection itself; if it throws, the Finally still
            ' disposes the adapter and the exception leaves Load.
            da.Fill(da_abt_lists)
        Finally
            da.Dispose()
        End Try

        'Initialize grid
        UiUtil.SetC1FlexGridBase(c1fg_abt_co)
        UiUtil.SetC1RowGlyph(c1fg_abt_co)
        c1fg_abt_co.Rows(0).Height = 20
        c1fg_abt_co.Rows.DefaultSize = 50

        ' fill grid from da_abt_lists
        Call loadGrid()
    End Sub

    Private Sub DialogPvntPrtAntibodyTestCo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Assumes the dialog was opened with an owner, which stays hidden until FormClosing makes
        ' it visible again.
        Me.Owner.Visible = False
    End Sub

    Private Sub DialogPvntPrtTestElements_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Owner.Visible = True
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        UiUtil.EraseNotice()
        ' DialogResult is set only after a successful save, so a No answer or a failed save keeps
        ' the dialog open with the edits intact.
        If MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            If saveDataToDB() Then
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        UiUtil.EraseNotice()
        If data_modified_without_save = True Then
            ' No keeps the dialog open; with no unsaved changes it closes without asking.
            If MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub loadGrid()
        Dim i As Integer
        ' RemoveItem without an index removes the last row, so counting down to the first
        ' non-fixed row clears every data row and keeps the header rows.
        For i = c1fg_abt_co.Rows.Count - 1 To c1fg_abt_co.Rows.Fixed Step -1
            c1fg_abt_co.RemoveItem()
        Next

        ' fill grid from da_abt_lists
        Try
            ' Rows come back sorted by abt_nr ascending, so grid order follows stored position;
            ' the item array fills columns by position, with the first column left blank. A DBNull
            ' field makes CInt or CStr throw, and the Catch leaves the rows added so far in the
            ' grid.
            For Each row As DataRow In da_abt_lists.Select(Nothing, "abt_nr")
                Dim blocking_abt As Integer = CInt(row("blocking_abt"))
                Dim abt_name As String = CStr(row("abt_lang_code"))
                Dim abotype As String = CStr(row("abotype"))
                Dim abt_nr As Integer = CInt(row("abt_nr"))

                Dim item() As Object = {"", blocking_abt, abt_name, abotype, abt_nr}
                c1fg_abt_co.AddItem(item)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        UiUtil.EraseNotice()
        Dim addedit As New DialogPvntAntibodyTestCoAddEdit(da_abt_lists)
        If addedit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            loadGrid()
            ' After the reload the last grid row holds the highest abt_nr.
            c1fg_abt_co.Row = c1fg_abt_co.Rows.Count - 1

            UiUtil.ShowNotice("", Me)
            data_modified_without_save = True
        End If
    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        UiUtil.EraseNotice()
        ' Row is below Rows.Fixed when no data cell is selected.
        If c1fg_abt_co.Row < c1fg_abt_co.Rows.Fixed Then ' check if a cell within the grid is selected
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' get ID from grid and conn. data row
        Dim abt_nr As Integer = CInt(c1fg_abt_co.Item(c1fg_abt_co.Row, "abt_nr")) ' selecting a record expands to the whole row
        Dim dr As DataRow = da_abt_lists.Select("abt_nr = " & CStr(abt_nr))(0)

        Dim addedit As New DialogPvntAntibodyTestCoAddEdit(dr)
        If addedit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            loadGrid()
            ' dr("abt_nr") is read after the edit, so the same record is found and re-selected
            ' even if its value changed.
            c1fg_abt_co.Row = c1fg_abt_co.FindRow(dr("abt_nr"), c1fg_abt_co.Rows.Fixed, c1fg_abt_co.Cols("abt_nr").Index, True)

            UiUtil.ShowNotice("", Me)
            data_modified_without_save = True
        End If
    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        UiUtil.EraseNotice()
        With c1fg_abt_co
            If .Row < .Rows.Fixed Then ' check if a cell within the grid is selected
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf (.Rows.Count - .Rows.Fixed) = 1 Then
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim abt_name As String = CStr(.Item(.Row, "abt_name"))
            If MessageBox.Show("" & abt_name & "", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                ' delete item from data
                Dim abt_nr_index As String = "abt_nr"
                Dim dr As DataRow = da_abt_lists.Select(abt_nr_index & " = " & CStr(CInt(.Item(.Row, abt_nr_index))))(0)  ' selecting a record expands to the whole row
                da_abt_lists.Rows.Remove(dr)

                ' Renumbers the remaining rows in their old order: after deleting 2 from 1,2,3,4
                ' the values 1,3,4 become 1,2,3.
                Dim sorted_rows As DataRow() = da_abt_lists.Select(Nothing, abt_nr_index & " ASC")
                For i As Integer = 0 To sorted_rows.Count - 1
                    sorted_rows(i)(abt_nr_index) = i + 1
                Next

                ' Remember selected row sequence and restore it after loading grid
                Dim row_index As Integer = .Row
                ' remove and re-insert from top
                Call loadGrid()
                ' row_index is taken before loadGrid rebuilds the rows; the selection goes to the
                ' row at or near that position.
                UiUtil.SelectNearRow(row_index, c1fg_abt_co)

                UiUtil.ShowNotice("" & abt_name & "", Me)
                data_modified_without_save = True
            End If
        End With
    End Sub

    Private Sub c1fg_abt_co_BeforeDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_abt_co.BeforeDragRow
        'Update column displaying original row index
        Dim c1fg As C1FlexGrid = DirectCast(sender, C1FlexGrid)
        Dim abt_nr_index As String = "abt_nr"
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            ' Negating every abt_nr before the move keeps the old values apart from the positive
            ' positions that AfterDragRow assigns, so a lookup by an old value can never hit a row
            ' that was already renumbered.
            c1fg(i, abt_nr_index) = CInt(c1fg(i, abt_nr_index)) * -1
        Next
        For Each dr As DataRow In da_abt_lists.Rows
            dr(abt_nr_index) = CInt(dr(abt_nr_index)) * -1
        Next
    End Sub

    Private Sub c1fg_abt_co_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_abt_co.AfterDragRow
        'Update column displaying original row index
        Dim c1fg As C1FlexGrid = DirectCast(sender, C1FlexGrid)
        Dim abt_nr_index As String = "abt_nr"
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            ' Example: 1,2,3 with 3 dragged to the top become -3,-1,-2 in grid order; the loop
            ' then finds the table row with -3 and sets it to 1, -1 to 2 and -2 to 3.
            Dim row_index_before As Integer = CInt(c1fg(i, abt_nr_index))
            c1fg(i, abt_nr_index) = 1 + i - c1fg.Rows.Fixed
            ' Update dataset
            Dim dr As DataRow = da_abt_lists.Select(abt_nr_index & " = " & CStr(row_index_before))(0)  ' will only yield one row
            dr(abt_nr_index) = 1 + i - c1fg.Rows.Fixed
        Next
        ' A drag only changes the working copy, so it counts as an unsaved change.
        data_modified_without_save = True
    End Sub

    Private Sub c1fg_abt_co_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_abt_co.DoubleClick
        btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub

    Private Function saveDataToDB() As Boolean
        Dim saved As Boolean = False
        Try
            Using PcConn As New SqlConnection(ClsConst.CONN_STR_1)
                PcConn.Open()
                Dim PcCmd As SqlCommand = PcConn.CreateCommand
                ' TRUNCATE and every INSERT run in this transaction; if anything throws, Commit is
                ' never reached and disposing the connection discards the uncommitted work.
                PcCmd.Transaction = PcConn.BeginTransaction

                ' The stored table is fully replaced by the working copy rather than updated row
                ' by row.
                PcCmd.CommandText = "TRUNCATE TABLE " & TestCoTable & ""
                PcCmd.ExecuteNonQuery()

                Dim multi As New System.Text.StringBuilder
                Dim param_no As Integer = 0
                ' INSERT rows
                For Each drow As DataRow In da_abt_lists.Select(Nothing, "abt_nr")
                    Dim abt_name As String = CStr(drow("abt_lang_code"))
                    Dim abotype As String = CStr(drow("abotype"))
                    Dim abt_nr As Integer = CInt(drow("abt_nr"))

                    multi.Append("INSERT INTO " & TestCoTable)
                    multi.Append(" (abt_lang_code")
                    multi.Append(", abotype")
                    multi.Append(", abt_nr) ")
                    multi.Append("VALUES (")
                    ' param_no gives each row its own parameter names, e.g. @abt_name0 and
                    ' @abotype0 for the first row and @abt_name1 for the next; abt_nr goes into
                    ' the text as an integer literal from CInt.
                    multi.Append("@abt_name" & CStr(param_no))
                    multi.Append(", @abotype" & CStr(param_no))
                    multi.Append(", " & CStr(abt_nr))
                    multi.Append(");")
                    PcCmd.Parameters.AddWithValue("@abt_name" & CStr(param_no), abt_name)
                    PcCmd.Parameters.AddWithValue("@abotype" & CStr(param_no), abotype)
                    param_no += 1
                Next
                PcCmd.CommandText = multi.ToString
                ' All INSERT statements go to the server as one batch in a single call.
                PcCmd.ExecuteNonQuery()

                PcCmd.Transaction.Commit()
            End Using
            saved = True
        Catch ex As Exception
            saved = False
            ' On failure the message is shown and False is returned, so btn_ok_Click leaves the
            ' dialog open.
            MessageBox.Show("" & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return saved
    End Function

End Class
