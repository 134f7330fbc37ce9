''' <summary>
''' A dialog that loads the rows of the MST_SPEC_ACCNT_PRT_PROVISO table into the DataTable
''' _dt_proviso, shows them in the C1FlexGrid c1fg_proviso, and lets the user add, edit, delete and
''' drag-reorder them. Every edit changes _dt_proviso first, and displayListing then rebuilds the
''' grid from it, so the grid only mirrors the table. _is_list_changed records that an edit
''' happened, so Cancel can ask before discarding. On OK, saveListing runs one fixed statement and
''' then the per-row statements from createSql in a single transaction, rolling back if any of them
''' fails.
''' </summary>
Public Class DialogSpecPrtRcptProviso

    ''' <summary>
    ''' Working copy of the table rows. It is filled once on Load and reaches the database only
    ''' through saveListing.
    ''' </summary>
    Private _dt_proviso As New DataTable
    ''' <summary>
    ''' Set by add, edit, delete and drag, and read only by the Cancel handler.
    ''' </summary>
    Private _is_list_changed As Boolean = False

    Private Sub DialogSpecPrtRcptProviso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill opens and closes the connection by itself, so no explicit connection handling is
        ' needed here.
        Using da_proviso As New SqlClient.SqlDataAdapter(W.ap.bcw + W.ClsConst.MST_SPEC_ACCNT_PRT_PROVISO, W.ClsConst.CONN_STR_1)
            da_proviso.Fill(_dt_proviso)
        End Using

        W.CommonModule.SetC1FlexGridBase(c1fg_proviso)
        W.CommonModule.SetC1RowGlyph(c1fg_proviso)

        displayListing()

        ' Selects the first data row only when at least one exists. With an empty table the
        ' selection is left as displayListing set it.
        If c1fg_proviso.Rows.Count > c1fg_proviso.Rows.Fixed Then
            c1fg_proviso.Row = c1fg_proviso.Rows.Fixed
        End If
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        W.CommonModule.EraseNotice()

        ' The default button is No, so pressing Enter does not save.
        If MessageBox.Show(W.ap.ior, W.ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            Exit Sub
        End If

        ' If saving fails, saveListing has already shown the error, and the dialog stays open.
        If saveListing() Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()

        ' When nothing has changed, Cancel closes without a prompt.
        If _is_list_changed Then
            If MessageBox.Show(W.ap.Ο, W.ap.bci, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
        End If

        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub displayListing()
        ' Delete all rows
        c1fg_proviso.Row = -1
        ' The loop runs once per data row, and each RemoveItem call drops one row, leaving only
        ' the fixed header rows.
        For i As Integer = c1fg_proviso.Rows.Count - 1 To c1fg_proviso.Rows.Fixed Step -1
            c1fg_proviso.RemoveItem()
        Next

        ' Display source data
        For Each dr_source As DataRow In _dt_proviso.Select(Nothing, W.ap.ioa)
            Dim line_no As Integer = CInt(dr_source.Item(W.ap.inx))
            Dim proviso As String = CStr(dr_source.Item(W.ap.inz))
            Dim check_digit As Integer = CInt(dr_source.Item(W.ap.ioa))

            ' The first cell is left empty, and the other values must keep this order because
            ' later code reads cells back by the W.ap.inx and W.ap.enb keys.
            Dim items() As Object = {"", line_no, proviso, check_digit}
            c1fg_proviso.AddItem(items)
        Next
    End Sub

    Private Sub c1fg_Proviso_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_proviso.DoubleClick
        btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub

    Private Sub c1fg_proviso_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_proviso.AfterDragRow
        ' Drag and drop to change 'display order'

        Dim row_no As Integer = 1

        ' Change 'display order'
        For i As Integer = c1fg_proviso.Rows.Fixed To c1fg_proviso.Rows.Count - 1
            Dim item_no As Integer = CInt(c1fg_proviso(i, W.ap.inx))
            _dt_proviso.Select(W.ap.iol & CStr(item_no))(0).Item(W.ap.ioa) = row_no
            row_no += 1
        Next

        ' The selected row is saved first because displayListing sets Row to -1.
        Dim row_selected As Integer = c1fg_proviso.Row

        ' Display listing and set to previous row 
        displayListing()

        c1fg_proviso.Row = row_selected
        _is_list_changed = True
    End Sub

    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        W.CommonModule.EraseNotice()

        ' Passing Nothing as the second argument opens the add/edit dialog without a row to edit.
        ' It receives the same DataTable, which it changes in place.
        If New DialogSpecPrtRcptProvisoAddEdit(_dt_proviso, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(W.ap.ioq, Me)
            displayListing()
            c1fg_proviso.Row = c1fg_proviso.Rows.Count - 1
            _is_list_changed = True
        End If
    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        W.CommonModule.EraseNotice()

        With c1fg_proviso
            ' A Row below Rows.Fixed means no data row is selected.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(W.ap.ioi, W.ap.ion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim item_no As Integer = CInt(.Item(.Row, W.ap.inx))
            ' Taking (0) requires that exactly one matching row exists for the item number.
            Dim dr_edit As DataRow = _dt_proviso.Select(W.ap.ioo & item_no)(0)
            If New DialogSpecPrtRcptProvisoAddEdit(_dt_proviso, dr_edit).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                W.CommonModule.ShowNotice(W.ap.iop, Me)
                Dim row_no As Integer = .Row
                displayListing()
                .Row = row_no
                _is_list_changed = True
            End If
        End With
    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        W.CommonModule.EraseNotice()

        With c1fg_proviso
            If .Row < .Rows.Fixed Then
                MessageBox.Show(W.ap.ioi, W.ap.ioj, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Deleting the only remaining row is refused, so this dialog never leaves the list
            ' empty.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(W.ap.iok, W.ap.ioj, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim proviso As String = CStr(.Item(.Row, W.ap.enb))

            If MessageBox.Show(W.ap.bes + proviso + W.ap.bet, W.ap.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim dr_delete As DataRow = _dt_proviso.Select(W.ap.iol & CInt(.Item(.Row, W.ap.inx)))(0)
                _dt_proviso.Rows.Remove(dr_delete)
                ' Change 'display order'
                Dim dr_remain() As DataRow = _dt_proviso.Select(Nothing, W.ap.iom)
                For i As Integer = 0 To dr_remain.Count - 1
                    dr_remain(i).Item(W.ap.ioa) = i + 1
                Next

                Dim row_no As Integer = .Row
                displayListing()
                ' The old index may now be past the end, so a nearby row is chosen instead.
                W.CommonModule.SelectNearRow(row_no, c1fg_proviso)

                W.CommonModule.ShowNotice(W.ap.bes + proviso + W.ap.bew, Me)
                _is_list_changed = True
            End If
        End With
    End Sub

    Private Function saveListing() As Boolean
        Dim result As Boolean = False

        Using cn As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
            Dim cmd As SqlClient.SqlCommand = cn.CreateCommand
            cn.Open()
            ' Every statement must run on this command so that all of them share the one
            ' transaction.
            cmd.Transaction = cn.BeginTransaction

            Try
                cmd.CommandText = W.ap.cti + W.ClsConst.MST_SPEC_ACCNT_PRT_PROVISO + W.ap.bcv
                cmd.ExecuteNonQuery()

                ' createSql adds its parameters to this same command. When _dt_proviso has no rows
                ' it returns an empty string, and the second execute is skipped.
                cmd.CommandText = createSql(cmd)
                If cmd.CommandText <> "" Then
                    cmd.ExecuteNonQuery()
                End If

                cmd.Transaction.Commit()
                result = True
            Catch ex As Exception
                ' Rollback also undoes the first statement, so a failure leaves the table in its
                ' previous state.
                cmd.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                result = False
            End Try

            cn.Close()
        End Using

        Return result
    End Function

    Private Function createSql(ByVal cmd As SqlClient.SqlCommand) As String
        Dim sql As New System.Text.StringBuilder
        Dim param_no As Integer = 0

        For Each dr_proviso As DataRow In _dt_proviso.Select(Nothing, W.ap.ioa)
            Dim proviso As String = CStr(dr_proviso.Item(W.ap.inz))
            Dim check_digit As Integer = CInt(dr_proviso.Item(W.ap.ioa))
            Dim param_name As String = "@proviso" & CStr(param_no)
            param_no += 1
            cmd.Parameters.AddWithValue(param_name, proviso)
            sql.Append(W.ap.bcn & W.ClsConst.MST_SPEC_ACCNT_PRT_PROVISO)
            sql.Append(W.ap.iog)
            sql.Append(W.ap.ioh)
            sql.Append(W.ap.bcq)
            sql.Append(param_name)
            sql.Append(W.ap.bcs & CStr(check_digit))
            sql.Append(W.ap.bct)
        Next

        Return sql.ToString
    End Function

End Class
