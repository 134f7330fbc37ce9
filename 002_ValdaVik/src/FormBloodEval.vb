' Edits two ordered master lists and one settings record in memory, then writes everything to the
' database in one step when the user confirms. Load fills three DataTables. In each list table,
' row 0 is a title shown in a label, and rows 1 onward fill a grid. The add, edit, delete, title
' and setting handlers change those tables through dialogs or directly, redraw the affected grid,
' and set data_changed. Nothing is saved until OK, where ExistChanged replaces both tables'
' contents and updates the settings row inside a single transaction.
Imports System.Data.SqlClient
Imports System.Text

Public Class FormBloodEval
    ''' <summary>
    ''' Evaluation list. Row 0 is the title row and later rows are grid items. Every row, title
    ''' included, is re-inserted by CreateEvalInsertSqlStatement.
    ''' </summary>
    Private tbl_eval As New DataTable
    ''' <summary>
    ''' Finding list, laid out like tbl_eval: row 0 is the title and the rest are grid items.
    ''' </summary>
    Private tbl_finding As New DataTable
    ''' <summary>
    ''' Set by every handler that changes one of the three tables. Cancel checks it to decide
    ''' whether to ask before discarding.
    ''' </summary>
    Private data_changed As Boolean = False
    ''' <summary>
    ''' Holds the record matched by the fixed PTID filter at load. Only Rows(0) is ever read, and
    ''' ExistChanged writes its two setting columns back.
    ''' </summary>
    Private tbl_okreject As New DataTable


    ''' <summary>
    ''' Both list tables must be filled before View_Eval and View_Finding run, because those methods
    ''' read Rows(0) for the titles.
    ''' </summary>
    Private Sub FormBloodEval_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '評価テーブル読み込み
        Using DA As New SqlDataAdapter("SELECT * FROM " & W.MST_BLOOD_EXAM_EVAL & " WITH(NOLOCK) " & "ORDER BY LINENUM", W.DB)
            DA.Fill(tbl_eval)
        End Using

        '所見テーブル読み込み
        Using DA As New SqlDataAdapter("SELECT * FROM " & W.MST_BLOOD_EXAM_FINDING & " WITH(NOLOCK) " & "ORDER BY LINENUM", W.DB)
            DA.Fill(tbl_finding)
        End Using

        '残りのイニシャライズ
        W.SetC1FlexGridBase(c1fg_eval)
        W.SetC1FlexGridBase(c1fg_finding)
        View_Eval()
        View_Finding()


        ' The settings table is filled after the grids are drawn. Display_okreject must come after
        ' this fill because it reads Rows(0).
        Using DA As New SqlDataAdapter("SELECT * FROM " & W.SYS_PATIENTS & " WITH(NOLOCK) " & "WHERE PTID = '-9999'", W.DB)
            DA.Fill(tbl_okreject)
        End Using

        Display_okreject()
    End Sub
    Private Sub FormBloodEval_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Puts the initial focus on btn_dummy rather than on either grid or any editing button.
        btn_dummy.Focus()
    End Sub
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        W.EraseNotice()

        ' Saving happens only after the user answers Yes. The form closes with OK only when
        ' ExistChanged commits. On failure the form stays open with all in-memory edits intact.
        If MessageBox.Show(My.Resources.ICS.iiw, My.Resources.ICS.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            If ExistChanged() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        W.EraseNotice()

        ' With no changes, the form closes at once. Otherwise the form closes only after the user
        ' answers Yes, and all in-memory edits are dropped.
        If Not data_changed OrElse MessageBox.Show(My.Resources.ICS.Ο, My.Resources.ICS.bci, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

#Region "Subroutine: 評価項目関係"
    ''' <summary>
    ''' Rebuilds the grid from tbl_eval. The AddItem array order (key, two values, line number) must
    ''' match the grid's column order.
    ''' </summary>
    Private Sub View_Eval()
        With c1fg_eval
            .BeginUpdate()


            ' RemoveItem with no argument removes the last row, so this runs once per data row and
            ' leaves only the fixed header rows.
            For i As Integer = (.Rows.Count - 1) To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            lbl_eval_title.Text = tbl_eval.Rows(0).Item(My.Resources.ICS.ihr)


            ' Starts at 1 because row 0 is the title row, already shown in lbl_eval_title.
            For i As Integer = 1 To tbl_eval.Rows.Count - 1

                Dim dr As DataRow = tbl_eval.Rows(i)
                Dim KEYCODE As Integer = dr.Item(My.Resources.ICS.iio)
                Dim VAL01 As String = dr.Item(My.Resources.ICS.ihq)
                Dim VAL02 As String = dr.Item(My.Resources.ICS.ihr)
                Dim LINENUM As Integer = dr.Item(My.Resources.ICS.ihp)

                Dim buffRowData() As Object = {KEYCODE, VAL01, VAL02, LINENUM}

                .AddItem(buffRowData)

            Next

            ' Edit and delete are enabled only when at least one item exists beyond the title row.
            ' For example, a table holding only row 0 disables both.
            btn_eval_edit.Enabled = If(tbl_eval.Rows.Count > 1, True, False)
            btn_eval_delete.Enabled = If(tbl_eval.Rows.Count > 1, True, False)

            .EndUpdate()

        End With
    End Sub
    Private Sub btn_eval_add_Click(sender As Object, e As EventArgs) Handles btn_eval_add.Click
        W.EraseNotice()

        ' Passing Nothing as the row tells the dialog this is an add. The dialog receives the
        ' whole table.
        If New DialogBloodEvalAddEdit(tbl_eval, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(My.Resources.ICS.iiu, Me)

            With c1fg_eval
                ' The key to reselect is taken from the first row under the iiv sort before the
                ' redraw. FindRow then searches the key column from the first data row to
                ' highlight it.
                Dim pos As Integer = Me.tbl_eval.Select(Nothing, My.Resources.ICS.iiv)(0).Item(My.Resources.ICS.iio)
                Me.View_Eval()
                .Row = .FindRow(pos, .Rows.Fixed, .Cols.Item(My.Resources.ICS.iio).Index, True)
                .Focus()

                data_changed = True
            End With
        End If
    End Sub

    Private Sub btn_eval_title_edit_Click(sender As Object, e As EventArgs) Handles btn_eval_title_edit.Click
        W.EraseNotice()


        ' The title edit works on row 0 itself. The label is re-read from that same DataRow
        ' afterwards, so whatever the dialog stored there is what gets shown.
        Dim src_row As DataRow = Me.tbl_eval.Rows(0)
        If New DialogBloodTitleAddEdit(DialogBloodTitleAddEdit.BloodEvalType.Eval, src_row).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(My.Resources.ICS.iit, Me)
            lbl_eval_title.Text = src_row.Item(My.Resources.ICS.ihr)

            data_changed = True
        End If

    End Sub
    Private Sub btn_eval_edit_Click(sender As Object, e As EventArgs) Handles btn_eval_edit.Click
        W.EraseNotice()

        With c1fg_eval
            ' Uses the key of the grid's current row to find the matching DataRow through the iip
            ' filter. After the redraw, the same key reselects the row.
            Dim pos As Integer = .Item(.Row, My.Resources.ICS.iio)
            Dim src_row() As DataRow = Me.tbl_eval.Select(My.Resources.ICS.iip & pos.ToString)

            If New DialogBloodEvalAddEdit(Me.tbl_eval, src_row(0)).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                W.ShowNotice(My.Resources.ICS.iis, Me)
                Me.View_Eval()
                .Row = .FindRow(pos, .Rows.Fixed, .Cols.Item(My.Resources.ICS.iio).Index, True)
                .Focus()

                data_changed = True
            End If
        End With
    End Sub
    Private Sub btn_eval_delete_Click(sender As Object, e As EventArgs) Handles btn_eval_delete.Click
        W.EraseNotice()

        With c1fg_eval
            ' A current row below Rows.Fixed means no data row is selected.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ICS.iik, My.Resources.ICS.iil, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Refuses to delete the last remaining item, so the list always keeps at least one row
            ' besides the title.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(My.Resources.ICS.iim, My.Resources.ICS.iil, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If MessageBox.Show(My.Resources.ICS.bes & .Item(.Row, My.Resources.ICS.iin) & My.Resources.ICS.bet, My.Resources.ICS.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                Dim pos As Integer = .Item(.Row, My.Resources.ICS.iio)
                Dim src_row() As DataRow = Me.tbl_eval.Select(My.Resources.ICS.iip & pos)

                ' Removal takes the row out of the table collection directly. It is not a
                ' row-state delete, so ExistChanged's full rewrite simply leaves it out.
                Me.tbl_eval.Rows.Remove(src_row(0))

                ' Renumbers the line-number column 1, 2, 3... in the iiq sort order, which closes
                ' the gap. For example, if four rows remain after one is removed, they get 1 to 4.
                ' The title row is renumbered along with the items.
                Dim changeOrder() As DataRow = Me.tbl_eval.Select(Nothing, My.Resources.ICS.iiq)

                For i = 0 To changeOrder.Count - 1
                    changeOrder(i).Item(My.Resources.ICS.ihp) = i + 1
                Next

                ' The old row index is captured before View_Eval rebuilds the grid, so
                ' SelectNearRow gets a position near where the deleted row was.
                Dim src_row_idx As Integer = .Row
                Me.View_Eval()
                W.SelectNearRow(src_row_idx, c1fg_eval)
                W.ShowNotice(My.Resources.ICS.iir, Me)

                data_changed = True
            End If
        End With
    End Sub
    Private Sub c1fg_eval_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_eval.DoubleClick
        ' A double-click acts exactly like the edit button, including its use of the current row.
        btn_eval_edit_Click(btn_eval_edit, Nothing)
    End Sub
#End Region
#Region "Subroutine: 所見項目"
    ''' <summary>
    ''' Mirrors View_Eval for tbl_finding, with one value column instead of two.
    ''' </summary>
    Private Sub View_Finding()
        With c1fg_finding
            .BeginUpdate()

            For i As Integer = (.Rows.Count - 1) To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            lbl_finding_title.Text = tbl_finding.Rows(0).Item(My.Resources.ICS.ihl)

            For i As Integer = 1 To tbl_finding.Rows.Count - 1

                Dim dr As DataRow = tbl_finding.Rows(i)
                Dim KEYCODE As Integer = dr.Item(My.Resources.ICS.iic)
                Dim VAL01 As String = dr.Item(My.Resources.ICS.ihl)
                Dim LINENUM As Integer = dr.Item(My.Resources.ICS.ihk)

                Dim buffRowData() As Object = {KEYCODE, VAL01, LINENUM}
                .AddItem(buffRowData)
            Next

            btn_finding_edit.Enabled = If(tbl_finding.Rows.Count > 1, True, False)
            btn_finding_delete.Enabled = If(tbl_finding.Rows.Count > 1, True, False)
            ' Add stays enabled only while the table, title row included, has fewer than 15 rows.
            ' At 15 rows (the title plus 14 items), add is disabled until a delete.
            btn_finding_add.Enabled = If(tbl_finding.Rows.Count < 15, True, False)

            .EndUpdate()
        End With
    End Sub

    Private Sub btn_finding_add_Click(sender As Object, e As EventArgs) Handles btn_finding_add.Click
        W.EraseNotice()

        If New DialogBloodFindingAddEdit(tbl_finding, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(My.Resources.ICS.iii, Me)

            With c1fg_finding
                ' Reselects the first row under the iij sort after the redraw, the same way the
                ' evaluation add does.
                Dim pos As Integer = Me.tbl_finding.Select(Nothing, My.Resources.ICS.iij)(0).Item(My.Resources.ICS.iic)
                Me.View_Finding()
                .Row = .FindRow(pos, .Rows.Fixed, .Cols.Item(My.Resources.ICS.iic).Index, True)
                .Focus()

                data_changed = True
            End With
        End If
    End Sub

    Private Sub btn_finding_title_edit_Click(sender As Object, e As EventArgs) Handles btn_finding_title_edit.Click
        W.EraseNotice()


        ' As with the evaluation title, row 0 is edited in place and the label is refreshed from
        ' it.
        Dim src_row As DataRow = Me.tbl_finding.Rows(0)
        If New DialogBloodTitleAddEdit(DialogBloodTitleAddEdit.BloodEvalType.Finding, src_row).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(My.Resources.ICS.iih, Me)
            lbl_finding_title.Text = src_row.Item(My.Resources.ICS.ihl)

            data_changed = True
        End If
    End Sub
    Private Sub btn_finding_edit_Click(sender As Object, e As EventArgs) Handles btn_finding_edit.Click
        W.EraseNotice()

        With c1fg_finding
            ' Looks up the selected item's DataRow by key through the iid filter, then reselects
            ' that key after the redraw.
            Dim pos As Integer = .Item(.Row, My.Resources.ICS.iic)
            Dim src_row() As DataRow = Me.tbl_finding.Select(My.Resources.ICS.iid & pos.ToString)

            If New DialogBloodFindingAddEdit(Me.tbl_finding, src_row(0)).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                W.ShowNotice(My.Resources.ICS.iig, Me)
                Me.View_Finding()
                .Row = .FindRow(pos, .Rows.Fixed, .Cols.Item(My.Resources.ICS.iic).Index, True)
                .Focus()

                data_changed = True
            End If
        End With
    End Sub

    Private Sub btn_finding_delete_Click(sender As Object, e As EventArgs) Handles btn_finding_delete.Click
        W.EraseNotice()

        With c1fg_finding
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ICS.ihy, My.Resources.ICS.ihz, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Keeps at least one finding item, like the evaluation delete.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(My.Resources.ICS.iia, My.Resources.ICS.ihz, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If MessageBox.Show(My.Resources.ICS.bes & .Item(.Row, My.Resources.ICS.iib) & My.Resources.ICS.bet, My.Resources.ICS.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                Dim pos As Integer = .Item(.Row, My.Resources.ICS.iic)
                Dim src_row() As DataRow = Me.tbl_finding.Select(My.Resources.ICS.iid & pos)

                Me.tbl_finding.Rows.Remove(src_row(0))

                ' Renumbers the remaining rows 1 to N in the iie sort order so the line numbers
                ' stay contiguous after the removal.
                Dim changeOrder() As DataRow = Me.tbl_finding.Select(Nothing, My.Resources.ICS.iie)

                For i = 0 To changeOrder.Count - 1
                    changeOrder(i).Item(My.Resources.ICS.ihk) = i + 1
                Next

                Dim src_row_idx As Integer = .Row
                Me.View_Finding()
                W.SelectNearRow(src_row_idx, c1fg_finding)
                W.ShowNotice(My.Resources.ICS.iif, Me)

                data_changed = True
            End If
        End With
    End Sub
    Private Sub c1fg_finding_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_finding.DoubleClick
        btn_finding_edit_Click(btn_finding_edit, Nothing)
    End Sub

#End Region

#Region "Subroutine: DB書き込み関連"
    ''' <summary>
    ''' Returns True only after a commit. Every statement runs on one connection and one
    ''' transaction, so a failure at any step rolls back the table clearing too.
    ''' </summary>
    Private Overloads Function ExistChanged() As Boolean
        Dim retval As Boolean = False
        Using DB As New SqlConnection(W.DB)
            Dim DC As SqlCommand = DB.CreateCommand()

            DB.Open()
            ' The transaction must be set on the command before the first ExecuteNonQuery, or the
            ' statements would run outside it.
            DC.Transaction = DB.BeginTransaction

            Try
                ' 全部消します。
                DC.CommandText = My.Resources.ICS.efn & W.MST_BLOOD_EXAM_EVAL & My.Resources.ICS.bcv
                DC.ExecuteNonQuery()
                DC.CommandText = My.Resources.ICS.efn & W.MST_BLOOD_EXAM_FINDING & My.Resources.ICS.bcv
                DC.ExecuteNonQuery()


                ' 評価を追加します。
                DC.CommandText = CreateEvalInsertSqlStatement()
                ' An empty table yields an empty string, so the execution step is skipped rather
                ' than running an empty command.
                If DC.CommandText <> "" Then
                    DC.ExecuteNonQuery()
                End If


                ' 所見を追加します。
                DC.CommandText = CreateFindingInsertSqlStatement()
                If DC.CommandText <> "" Then
                    DC.ExecuteNonQuery()
                End If


                ' 条件設定を追加します。
                DC.CommandText = String.Concat(New String() {My.Resources.ICS.bgc, W.SYS_PATIENTS, My.Resources.ICS.ihw, If(CBool(tbl_okreject.Rows(0).Item(My.Resources.ICS.ccs)), My.Resources.ICS.bhs, My.Resources.ICS.bhr), My.Resources.ICS.ihx, CStr(tbl_okreject.Rows(0).Item(My.Resources.ICS.cct)).Replace("'", "''"), My.Resources.ICS.dmc})
                DC.ExecuteNonQuery()

                DC.Transaction.Commit()
                retval = True
            Catch ex As Exception
                ' Rolling back restores both list tables, which were cleared above, and the error
                ' message is shown to the user.
                DC.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                retval = False
            End Try

            DB.Close()
        End Using

        Return retval
    End Function

    ''' <summary>
    ''' Builds one batch with one INSERT per row, in ascending order of the line-number column.
    ''' LINENUM is the 1-based position in that order, and sortKey keeps the stored value. For
    ''' example, stored values 2, 5, 9 produce LINENUM 1, 2, 3 with sortKey 2, 5, 9.
    ''' </summary>
    Private Overloads Function CreateEvalInsertSqlStatement() As String
        Dim builder As New StringBuilder

        ' Select covers every row, so the title row at index 0 of the table is written as well.
        Dim rows() As DataRow = Me.tbl_eval.Select(Nothing, My.Resources.ICS.ihp)
        For i As Integer = 0 To rows.Length - 1
            Dim dr As DataRow = rows(i)
            Dim LINENUM As Integer = i + 1
            Dim VAL01 As String = dr.Item(My.Resources.ICS.ihq)
            Dim VAL02 As String = dr.Item(My.Resources.ICS.ihr)
            Dim sortKey As Integer = dr.Item(My.Resources.ICS.ihp)

            builder.Append(String.Concat(My.Resources.ICS.bcn, W.MST_BLOOD_EXAM_EVAL))
            builder.Append(My.Resources.ICS.ihs)
            builder.Append(My.Resources.ICS.iht)
            builder.Append(My.Resources.ICS.ihu)
            builder.Append(My.Resources.ICS.ihv)
            builder.Append(My.Resources.ICS.bcq)
            builder.Append(LINENUM)
            ' Single quotes are doubled before each value is placed between the literal fragments,
            ' so it stays inside its string literal.
            builder.Append(String.Concat(My.Resources.ICS.bel, VAL01.Replace("'", "''"), My.Resources.ICS.bcr))
            builder.Append(String.Concat(My.Resources.ICS.bel, VAL02.Replace("'", "''"), My.Resources.ICS.bcr))
            builder.Append(String.Concat(My.Resources.ICS.bcs, sortKey.ToString))
            builder.Append(My.Resources.ICS.bct)
        Next

        Return builder.ToString
    End Function
    ''' <summary>
    ''' Same batch building as CreateEvalInsertSqlStatement, with one value column.
    ''' </summary>
    Private Overloads Function CreateFindingInsertSqlStatement() As String
        Dim builder As New StringBuilder

        Dim rows() As DataRow = Me.tbl_finding.Select(Nothing, My.Resources.ICS.ihk)
        For i As Integer = 0 To rows.Length - 1
            Dim dr As DataRow = rows(i)
            Dim LINENUM As Integer = i + 1
            Dim VAL01 As String = dr.Item(My.Resources.ICS.ihl)
            Dim sortKey As Integer = dr.Item(My.Resources.ICS.ihk)

            builder.Append(String.Concat(My.Resources.ICS.bcn, W.MST_BLOOD_EXAM_FINDING))
            builder.Append(My.Resources.ICS.ihm)
            builder.Append(My.Resources.ICS.ihn)
            builder.Append(My.Resources.ICS.iho)
            builder.Append(My.Resources.ICS.bcq)
            builder.Append(LINENUM)
            builder.Append(String.Concat(My.Resources.ICS.bel, VAL01.Replace("'", "''"), My.Resources.ICS.bcr))
            builder.Append(String.Concat(My.Resources.ICS.bcs, sortKey.ToString))
            builder.Append(My.Resources.ICS.bct)
        Next

        Return builder.ToString
    End Function
#End Region

#Region "Subroutine: 条件設定関連"
    ''' <summary>
    ''' A truthy flag in column ccs shows the stored text from cct in black. Otherwise a fixed
    ''' resource text is shown in gray.
    ''' </summary>
    Private Sub Display_okreject()
        '正常判定コメントを表示する？非表示にする？
        If tbl_okreject.Rows(0).Item(My.Resources.ICS.ccs) Then
            lbl_eval_def.Text = tbl_okreject.Rows(0).Item(My.Resources.ICS.cct)
            lbl_eval_def.ForeColor = Color.Black
        Else
            lbl_eval_def.Text = My.Resources.ICS.ihj
            lbl_eval_def.ForeColor = Color.DarkGray
        End If
    End Sub
    Private Sub btn_eval_def_edit_Click(sender As Object, e As EventArgs) Handles btn_eval_def_edit.Click

        'dataview - テーブルの行からdatarowクラス取得
        Dim src_row As DataRow = tbl_okreject.Rows(0)

        ' The dialog gets the settings row itself, and the label is redrawn from it after OK.
        If New DialogBloodEvalDefSetting(src_row).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(My.Resources.ICS.ihi, Me)
            Display_okreject()
            data_changed = True
        End If
    End Sub

#End Region

End Class
