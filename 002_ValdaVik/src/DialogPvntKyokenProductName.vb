''' <summary>
''' Edits the product name list as an in-memory DataTable and writes it back to the database only
''' when OK is confirmed. Load reads every row ordered by Seq into the table, and _SetData rebuilds
''' the grid from it after each change. Add and edit pass the shared table to
''' DialogPvntKyokenProductNameAddEdit: the selected row for edit, Nothing for add. Delete and drag
''' renumber Seq in the table. OK deletes every stored row and reinserts the table's rows in one
''' transaction, while isDirty records unsaved changes so Cancel can ask before discarding them.
''' </summary>
Public Class DialogPvntKyokenProductName

    ''' <summary>
    ''' The working copy of the list; the grid is only a view of it, and OK replaces the stored rows
    ''' with its contents.
    ''' </summary>
    Private dtPvntProductName As New DataTable
    ''' <summary>
    ''' Set by add, edit, delete and drag, and read only by Cancel to decide whether to confirm.
    ''' </summary>
    Private isDirty As Boolean = False

    Private Sub DialogPvntProductName_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            SetC1FlexGridBase(c1fg)
            SetC1RowGlyph(c1fg)

            Using cn As New Data.SqlClient.SqlConnection(cDB.ConnectStr)
                cn.Open()
                Dim cm1 As Data.SqlClient.SqlCommand = cn.CreateCommand
                cm1.CommandText = " select" &
                                  " ID_ProductName," &
                                  " ProductName," &
                                  " Seq" &
                                  " from " & cDB.DBPrefix &
                                  "PvntKyoken_ProductName order by Seq"

                ' Columns keep the order of the select list, which _SetData2 relies on when it
                ' reads dr(0), dr(1) and dr(2).
                dtPvntProductName.Load(cm1.ExecuteReader)
            End Using

            _SetData()

            ' The first data row is selected only when one exists; with zero rows the selection
            ' stays on the fixed rows.
            If c1fg.Rows.Count > c1fg.Rows.Fixed Then
                c1fg.Row = c1fg.Rows.Fixed
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Disabling OK after a failed load stops the empty table from being committed, because
            ' OK deletes all stored rows before inserting.
            btn_ok.Enabled = False
        End Try

    End Sub

    Private Sub Dialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        EraseNotice()

        If MessageBox.Show(fMessage.cMsg.Q_K_Commit, fMessage.cMsg.Q_T_Commit, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' OKならDBに反映させて終了
            Try
                Dim sbSql As New System.Text.StringBuilder
                Dim prms As New List(Of Data.SqlClient.SqlParameter)
                ' Rows are taken in Seq order, and each one adds its own insert statement to a
                ' single batch.
                For Each dr1 As DataRow In dtPvntProductName.Select(Nothing, "seq")
                    Dim ProductName As String = CStr(dr1("ProductName"))
                    Dim Seq As Integer = CInt(dr1("seq"))

                    ' セット
                    sbSql.Append("set ANSI_WARNINGS off" & vbLf & "insert into " & cDB.DBPrefix)
                    sbSql.Append("PvntKyoken_ProductName" & vbLf & "( ")
                    sbSql.Append("ProductName")
                    sbSql.Append(vbLf & ", Seq" & vbLf)
                    sbSql.Append(") values (" & vbLf)
                    ' The suffix comes from the parameter count, so the third row gets
                    ' @ProductName2 and every name in the batch is unique; Seq is an Integer and
                    ' is written as a literal.
                    Dim prmName As String = "@ProductName" & prms.Count
                    sbSql.Append(prmName)
                    prms.Add(New Data.SqlClient.SqlParameter(prmName, ProductName))
                    sbSql.Append(vbLf & "," & Seq)
                    sbSql.Append(")" & vbLf)

                Next

                Using cn As New Data.SqlClient.SqlConnection(cDB.ConnectStr)
                    cn.Open()
                    Dim cm1 As Data.SqlClient.SqlCommand = cn.CreateCommand
                    ' The delete and the inserts share one transaction, so a failed insert never
                    ' reaches Commit and the stored rows are not left half replaced.
                    cm1.Transaction = cn.BeginTransaction

                    ' すべて削除して・・・
                    cm1.CommandText = "delete " & cDB.DBPrefix & "PvntKyoken_ProductName"
                    cm1.ExecuteNonQuery()

                    ' 登録
                    If sbSql.Length > 0 Then
                        cm1.CommandText = sbSql.ToString
                        cm1.Parameters.AddRange(prms.ToArray)
                        cm1.ExecuteNonQuery()
                    End If

                    cm1.Transaction.Commit()

                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Leaving the sub here keeps the dialog open without setting DialogResult, so the
                ' user can try again.
                Exit Sub
            End Try

            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        EraseNotice()

        ' 変更されている場合は確認
        If Not isDirty OrElse MessageBox.Show(fMessage.cMsg.Q_K_Cancel, fMessage.cMsg.Q_T_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    ''' <summary>
    ''' RemoveItem with no index removes the last row, so the loop clears the data rows from the
    ''' bottom up. The grid is then refilled, and edit and delete are enabled only if a data row
    ''' exists.
    ''' </summary>
    Private Sub _SetData()
        c1fg.BeginUpdate()
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1
            c1fg.RemoveItem()
        Next
        c1fg.EndUpdate()

        _SetData2()

        If c1fg.Rows.Count > c1fg.Rows.Fixed Then
            btn_edit_item.Enabled = True
            btn_delete_item.Enabled = True
        Else
            btn_edit_item.Enabled = False
            btn_delete_item.Enabled = False
        End If
    End Sub

    Private Sub _SetData2()
        c1fg.BeginUpdate()
        For Each dr As DataRow In dtPvntProductName.Select(Nothing, "Seq")
                ' The first cell is left blank, and the rest are filled by position:
                ' ID_ProductName, ProductName, Seq.
                c1fg.AddItem(New Object() {"",
                                           dr(0),
                                           dr(1),
                                           dr(2)})
        Next
        c1fg.EndUpdate()

    End Sub

    Private Sub btn_add_item_Click(sender As Object, e As EventArgs) Handles btn_add_item.Click

        EraseNotice()

        Using dlg As New DialogPvntKyokenProductNameAddEdit(dtPvntProductName, Nothing)

            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                _SetData()
                ' The grid row list is rebuilt first, and then the bottom row is selected.
                c1fg.Row = c1fg.Rows.Count - 1
                ShowNotice(fMessage.cMsg.I_K_Insert, Me)
                isDirty = True
            End If
        End Using

    End Sub

    Private Sub btn_edit_item_Click(sender As Object, e As EventArgs) Handles btn_edit_item.Click
        EraseNotice()

        ' The row index is kept before _SetData clears the grid, so the same position can be
        ' selected again afterward.
        Dim idx As Integer = c1fg.Row

        If idx < c1fg.Rows.Fixed Then
            MessageBox.Show(fMessage.cMsg.E_K_SelGrid, fMessage.cMsg.E_T_Confirmation, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' ID_ProductName取得
        Dim ID_ProductName As Integer = CInt(c1fg(idx, "ID_ProductName"))

        ' ID_ProductName一致の行を含むデータを取り出す
        Dim dr As DataRow = dtPvntProductName.Select("ID_ProductName=" & ID_ProductName)(0)

        Using dlg As New DialogPvntKyokenProductNameAddEdit(dtPvntProductName, dr)

            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                _SetData()
                c1fg.Row = idx
                ShowNotice(fMessage.cMsg.I_K_Update, Me)
                isDirty = True
            End If
        End Using

    End Sub

    Private Sub btn_delete_item_Click(sender As Object, e As EventArgs) Handles btn_delete_item.Click
        EraseNotice()

        ' インジケータを選択している場合は何もしない
        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(fMessage.cMsg.E_K_SelGrid1, fMessage.cMsg.E_T_Selection, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ProductName As String = CStr(c1fg(c1fg.Row, "ProductName"))

        If MessageBox.Show(String.Format(msg.Q_K_DELETE, ProductName), msg.Q_T_DELETE, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            ' ID_ProductName一致の行を含むデータを取り出す
            Dim ID_ProductName As Integer = CInt(c1fg(c1fg.Row, "ID_ProductName"))
            Dim dr As DataRow = dtPvntProductName.Select("ID_ProductName=" & ID_ProductName)(0)
            dtPvntProductName.Rows.Remove(dr)

            ' The remaining rows are renumbered from 1 in their current order, so Seq 1,2,4
            ' becomes 1,2,3 and no gap is written on OK.
            Dim drs() As DataRow = dtPvntProductName.Select(Nothing, "Seq")
            For i As Integer = 0 To drs.Count - 1
                drs(i)("Seq") = i + 1
            Next

            ' Read before _SetData, which removes every data row and resets the selection.
            Dim scrollIndex As Integer = c1fg.Row

            _SetData()
            SelectNearRow(scrollIndex, c1fg) ' 近い行を選択
            ShowNotice(fMessage.cMsg.I_K_Delete, Me)
            isDirty = True

        End If

    End Sub

    Private Sub c1fg_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles c1fg.MouseDoubleClick
        If c1fg.MouseRow >= c1fg.Rows.Fixed Then
            ' A double-click on the header rows is ignored; on a data row it acts as Edit on the
            ' current grid row.
            btn_edit_item_Click(btn_edit_item, New EventArgs)
        End If
    End Sub

    Private Sub c1fg_AfterDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg.AfterDragRow

        ' After a drag, the grid order becomes the new order. Each grid row, from top to bottom,
        ' gives Seq 1..n to its DataTable row, matched by ID.
        Dim seq As Integer = 1
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            Dim ID_ProductName As Integer = CInt(c1fg(i, "ID_ProductName"))
            Dim dr As DataRow = dtPvntProductName.Select("ID_ProductName=" & ID_ProductName)(0)
            dr("Seq") = seq
            seq += 1
        Next
        isDirty = True

        ' 選択されていた行を随時更新
        Dim RowIndex As Integer = c1fg.Row
        ' The rebuild shows the new Seq values, and the previous selection index is restored
        ' afterward.
        _SetData()
        c1fg.Row = RowIndex

    End Sub

End Class
