' A dialog loads the MST_SPEC_ACCNT_PRT_SPEC_CO table into an in-memory DataTable, shows it in a
' C1FlexGrid ordered by DISP_NO, and lets the user add, edit, delete and drag-reorder rows. Every
' change goes to the DataTable only. DisplayGrid then rebuilds the grid from it, so the table, not
' the grid, holds the real state. The database is touched only when OK is confirmed. DB_Update
' then runs a delete on the table and reinserts the DataTable's rows in display order, all in one
' transaction.
Imports System.Data.SqlClient
Imports System.Text
Imports C1.Win.C1FlexGrid

Public Class DialogSpecPrtSpecCo

    ''' <summary>
    ''' The working copy of the table. Add and Edit pass this same object to
    ''' DialogSpecPrtSpecCoAddEdit, and DisplayGrid and DB_Update both read from it.
    ''' </summary>
    Dim _tbl_mst As DataTable = New DataTable
    ''' <summary>
    ''' Set after any successful add, edit, delete or reorder and never reset. Only Cancel reads it,
    ''' to decide whether to ask before discarding.
    ''' </summary>
    Dim _b_edited As Boolean = False

    Private Sub DialogSpecPrtSpecCo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim _da_mst_spec As SqlDataAdapter

        ' MST_SPEC_ACCNT_PRT_SPEC_CO 에서 데이터를 조회한다.
        _da_mst_spec = New SqlDataAdapter(
            My.Resources.SQL_SelectCommonESQL1 +
            TBName.MST_SPEC_ACCNT_PRT_SPEC_CO,
            TBName.ConnectionString)
        ' Fill opens and closes the adapter's connection itself, and Using disposes the adapter
        ' afterwards.
        Using (_da_mst_spec)
            _da_mst_spec.Fill(_tbl_mst)
        End Using

        ' Set Style for Grid
        SetC1FlexGridBase(c1fg_spec_co)
        SetC1RowGlyph(c1fg_spec_co)


        ' Default values
        c1fg_spec_co.Rows(0).Height = 20
        ' Data rows get 50 pixels while row 0 stays at 20, leaving room for the word wrapping
        ' turned on below.
        c1fg_spec_co.Rows.DefaultSize = 50


        Me.DisplayGrid()

        ' A first data row is selected only when one exists. On an empty table the grid keeps the
        ' -1 selection that DisplayGrid left.
        If c1fg_spec_co.Rows.Count > c1fg_spec_co.Rows.Fixed Then
            c1fg_spec_co.Row = c1fg_spec_co.Rows.Fixed
        End If

        c1fg_spec_co.Styles.Normal.WordWrap = True


    End Sub


    Private Sub f_ok_btn_click(sender As Object, e As EventArgs) Handles btn_ok.Click

        EraseNotice()

        ' Button2 (No) is the default, so pressing Enter does not save.
        Dim result As DialogResult =
            MessageBox.Show(
            My.Resources.MSG_Upd_Quest,
            My.Resources.MSG_QuestionTitle,
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Information,
            MessageBoxDefaultButton.Button2)

        If result = Windows.Forms.DialogResult.Yes Then

            ' The dialog closes with OK only if the transaction committed. On failure it stays
            ' open with all in-memory edits intact.
            If Me.DB_Update Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If

    End Sub

    Private Sub f_cancel_btn_click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        EraseNotice()

        ' The user is asked to confirm only after an add, edit, delete or reorder.
        If _b_edited Then
            Dim result As DialogResult =
                MessageBox.Show(
                My.Resources.MSG_Can_Quest,
                My.Resources.MSG_QuestionTitle,
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Information,
                MessageBoxDefaultButton.Button2)

            If result <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub DisplayGrid()

        Dim _row As DataRow
        Dim _nspecco_no As Integer
        Dim _spec_co_name As String
        Dim _bizr_no As String
        Dim _disp_no As Integer

        ' The selection is cleared first. Callers that want to keep the user's place save Row
        ' beforehand and restore it after the rebuild.
        c1fg_spec_co.Row = -1

        ' DATA를 클리어
        For idx As Integer = (c1fg_spec_co.Rows.Count - 1) To c1fg_spec_co.Rows.Fixed Step -1
            ' RemoveItem with no index removes the last row. One call per loop pass strips every
            ' row below the fixed rows.
            c1fg_spec_co.RemoveItem()
        Next

        ' GRID에 값 추가
        For Each _row In _tbl_mst.Select(Nothing, TB_COM.DISP_NO)

            ' CInt and CStr throw on DBNull, so a null in any of these four columns stops the grid
            ' from loading.
            _nspecco_no = CInt(_row.Item(TB_COM.NSPECCO_NO))
            _spec_co_name = CStr(_row.Item(TB_COM.SPEC_CO_NAME))
            _bizr_no = CStr(_row.Item(TB_COM.BIZR_NO))
            _disp_no = CInt(_row.Item(TB_COM.DISP_NO))

            ' TB_COM values are later used to read cells back from the grid, so this array's order
            ' must agree with them. The first cell is left blank.
            Dim row As Object() =
                {System.String.Empty,
                _nspecco_no,
                _spec_co_name,
                _bizr_no,
                _disp_no}

            c1fg_spec_co.AddItem(row)

        Next

    End Sub

    Private Sub c1fg_spec_co_DblClick(sender As Object, e As EventArgs) Handles c1fg_spec_co.DoubleClick
        ' Double-click reuses Edit, including its no-selection warning.
        Me.btn_edit_item_Click(Me.btn_edit_item, Nothing)
    End Sub

    Private Sub c1fg_spec_co_AfterDragRow(sender As Object, e As DragRowColEventArgs) Handles c1fg_spec_co.AfterDragRow

        Dim _disp_idx As Integer = 1
        Dim _nspecco_no As Integer
        Dim _row As Integer


        ' 순서 _disp_no
        For idx As Integer = c1fg_spec_co.Rows.Fixed To (c1fg_spec_co.Rows.Count - 1) Step 1
            ' The grid's row order after the drop is the new order. Each row is matched to its
            ' table row by NSPECCO_NO and given DISP_NO 1..n from the top. For example, dragging
            ' the third of three rows to the top gives it 1 and the other two 2 and 3.
            _nspecco_no = CInt(c1fg_spec_co(idx, TB_COM.NSPECCO_NO))
            _tbl_mst.Select(TB.NSPECCO_NO + My.Resources.Common_Equal + CStr(_nspecco_no))(0).Item(TB_COM.DISP_NO) = _disp_idx
            _disp_idx += 1
        Next

        _row = c1fg_spec_co.Row
        ' The rebuild re-sorts from the renumbered table, so the grid and DISP_NO agree. The row
        ' index is saved and restored around the rebuild.
        DisplayGrid()

        c1fg_spec_co.Row = _row
        _b_edited = True

    End Sub

    Private Sub btn_add_item_Click(sender As Object, e As EventArgs) Handles btn_add_item.Click
        EraseNotice()
        ' Passing Nothing instead of a DataRow is the only difference from the Edit path.
        Dim f = New DialogSpecPrtSpecCoAddEdit(_tbl_mst, Nothing)

        If (f.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            ShowNotice(My.Resources.Common_InsertSuccess, Me)
            DisplayGrid()
            c1fg_spec_co.Row = c1fg_spec_co.Rows.Count - 1
            _b_edited = True
        End If

    End Sub

    Private Sub btn_edit_item_Click(sender As Object, e As EventArgs) Handles btn_edit_item.Click

        EraseNotice()

        ' A Row below the fixed rows means no data row is selected, for example -1 after a rebuild
        ' on an empty grid.
        If (c1fg_spec_co.Row < c1fg_spec_co.Rows.Fixed) Then
            MessageBox.Show(My.Resources.MSG_NoneSelectEdit, My.Resources.MSG_WarningTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Grid rows are rebuilt copies, so the selected row is mapped back to its DataRow through
        ' NSPECCO_NO.
        Dim _nspecco_no As Integer = CInt(c1fg_spec_co(c1fg_spec_co.Row, TB_COM.NSPECCO_NO))

        Dim _row As DataRow = _tbl_mst.Select(TB.NSPECCO_NO + My.Resources.Common_Equal + CStr(_nspecco_no))(0)
        Dim f = New DialogSpecPrtSpecCoAddEdit(_tbl_mst, _row)

        If (f.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            ShowNotice(My.Resources.Common_UpdateSuccess, Me)
            Dim _row_idx As Integer = c1fg_spec_co.Row
            DisplayGrid()
            c1fg_spec_co.Row = _row_idx
            _b_edited = True
        End If

    End Sub

    Private Sub btn_delete_item_Click(sender As Object, e As EventArgs) Handles btn_delete_item.Click
        EraseNotice()
        With c1fg_spec_co

            If (.Row < .Rows.Fixed) Then
                MessageBox.Show(My.Resources.MSG_NoneSelectEdit, My.Resources.MSG_WarningTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Deleting the last remaining data row is refused, so this dialog never empties the
            ' table.
            If (.Rows.Count - .Rows.Fixed = 1) Then
                MessageBox.Show(My.Resources.DIAG_Err_Mst_DB_Last_Can_Not_Delete, My.Resources.MSG_WarningTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim _spec_co_name As String = CStr(c1fg_spec_co(c1fg_spec_co.Row, TB_COM.SPEC_CO_NAME))

            Dim result As DialogResult =
                MessageBox.Show(
                My.Resources.DIAG_Del_Quest1 + _spec_co_name + My.Resources.DIAG_Del_Quest2,
                My.Resources.MSG_QuestionTitle,
                MessageBoxButtons.OKCancel,
                MessageBoxIcon.Information,
                MessageBoxDefaultButton.Button2)

            If result = System.Windows.Forms.DialogResult.OK Then

                Dim _nspecco_no As Integer =
                    CInt(c1fg_spec_co(c1fg_spec_co.Row, TB_COM.NSPECCO_NO))
                Dim _row As DataRow() =
                    _tbl_mst.Select(TB.NSPECCO_NO + My.Resources.Common_Equal + CStr(_nspecco_no))

                ' DELETE
                _tbl_mst.Rows.Remove(_row(0))

                ' The remaining rows are renumbered 1..n in their current order to close the gap.
                ' For example, deleting DISP_NO 2 from 1,2,3,4 turns 3 and 4 into 2 and 3.
                Dim _list As DataRow() = _tbl_mst.Select(Nothing, TB_COM.DISP_NO)
                For idx As Integer = 0 To _list.Count() - 1
                    _list(idx)(TB_COM.DISP_NO) = idx + 1
                Next

                Dim _rowidx As Integer = .Row
                DisplayGrid()
                ' The old index is handed over so that a row next to the deleted one gets
                ' selected.
                SelectNearRow(_rowidx, c1fg_spec_co)
                ShowNotice(My.Resources.DIAG_Del_Quest1 + _spec_co_name + My.Resources.Common_DeleteMessage, Me)
                _b_edited = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True only after the commit. Any exception from the delete or the inserts leads to
    ''' rollback and False.
    ''' </summary>
    Private Function DB_Update() As Boolean
        Dim ret_bool As Boolean = False
        Dim str_sql As String


        ' Declare connection, transection, command
        Using cn As SqlConnection = New SqlConnection(TBName.ConnectionString)

            With cn.CreateCommand()

                cn.Open()
                ' The command must carry the transaction, which can only be started after the
                ' connection is open.
                .Transaction = cn.BeginTransaction()


                Try

                    ' The delete runs inside the same transaction as the inserts, so a failed
                    ' insert rolls back to the rows stored before.
                    .CommandText = My.Resources.SQL_DeleteCommon +
                        TBName.MST_SPEC_ACCNT_PRT_SPEC_CO +
                        My.Resources.SQL_DeleteCommon2
                    .ExecuteNonQuery()


                    ' INSERT

                    str_sql = SQL_Insert()

                    .CommandText = str_sql


                    ' Rows are inserted in DISP_NO order. NSPECCO_NO is not among the parameters
                    ' sent.
                    For Each _row As DataRow In _tbl_mst.Select(Nothing, TB_COM.DISP_NO)
                        ' Clearing is needed because the same command is reused. Without it, each
                        ' pass would add a second set of parameters with the same names.
                        .Parameters.Clear()
                        .Parameters.AddWithValue("@spec_co_name", CStr(_row.Item(TB_COM.SPEC_CO_NAME)))
                        .Parameters.AddWithValue("@bizr_no", CStr(_row.Item(TB_COM.BIZR_NO)))
                        .Parameters.AddWithValue("@disp_no", CInt(_row.Item(TB_COM.DISP_NO)))
                        .ExecuteNonQuery()
                    Next

                    .Transaction.Commit()


                    ret_bool = True

                Catch ex As Exception
                    ' After rollback the error text is shown and False tells the OK handler to
                    ' keep the dialog open.
                    .Transaction.Rollback()
                    MessageBox.Show(ex.Message)
                    ret_bool = False
                End Try

                cn.Close()
            End With

        End Using

        Return ret_bool
    End Function


    ''' <summary>
    ''' Builds the INSERT from resource fragments around the three parameter names. Those names must
    ''' match the ones DB_Update adds.
    ''' </summary>
    Private Function SQL_Insert() As String
        Dim sb_query As StringBuilder = New StringBuilder()

        sb_query.Append(My.Resources.SQL_Insert + TBName.MST_SPEC_ACCNT_PRT_SPEC_CO)
        sb_query.Append(My.Resources.SQL_COM_Open_Occr)
        sb_query.Append(My.Resources.SQL_COM_Open_Occr2)
        sb_query.Append(My.Resources.SQL_COM_Open_Occr3)
        sb_query.Append(My.Resources.SQL_Value)

        sb_query.Append("@spec_co_name, @bizr_no, @disp_no")

        sb_query.Append(My.Resources.SQL_COM_Close_Occr)

        Return sb_query.ToString()
    End Function



End Class
