' Loads rows through a SQL command into an in-memory DataTable and shows them in a C1FlexGrid
' ordered by the integer column ap.bnr, which holds each row's position. Add, edit, delete and
' drag-reorder change only that DataTable, then rebuild the grid through displayData and set the
' modified flag. The database is written only on OK, which runs a first command and then a batch
' built from every row, both in one transaction. If loading fails, OK is disabled.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Text
Imports System.Data.SqlClient
Imports W

Public Class DialogPvntKyokenManufacturer

    ''' <summary>
    ''' Working copy of the data, handed to the add/edit dialog as the same object, so its edits
    ''' land here before the grid is rebuilt.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Set after each successful change and never cleared; OK writes whether or not it is set.
    ''' </summary>
    Private modified As Boolean = False

    Private Sub DialogPvntKyokenManufacturer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            W.CommonModule.SetC1FlexGridBase(c1fg)
            W.CommonModule.SetC1RowGlyph(c1fg)

            Using cn As New SqlConnection(ClsConst.CONN_STR_1)
                cn.Open()
                Dim cmd As SqlCommand = cn.CreateCommand()
                cmd.CommandText = ap.bcw & ad.j & ap.bok
                dt.Load(cmd.ExecuteReader())
            End Using
            displayData()
            ' Selects the first data row only when one exists, so an empty grid keeps no
            ' selection.
            If c1fg.Rows.Count > c1fg.Rows.Fixed Then
                c1fg.Row = c1fg.Rows.Fixed
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            btn_ok.Enabled = False
        End Try
    End Sub

    Private Sub DialogPvntKyokenManufacturer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.btn_dummy.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        W.CommonModule.EraseNotice()
        ' Button2 makes No the default answer.
        If MessageBox.Show(ap.boi, ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                Dim sb1 As New StringBuilder
                Dim names As New System.Collections.Generic.List(Of String)
                ' Sorting by ap.bnr makes the statements follow the displayed order.
                Dim qrows() As DataRow = dt.Select(Nothing, ap.bnr)
                For i As Integer = 0 To qrows.Length - 1
                    Dim qrow As DataRow = qrows(i)
                    Dim t As String = CStr(qrow(ap.bnq))
                    Dim s As Integer = CInt(qrow(ap.bnr))
                    sb1.Append(ap.bcn & ad.j)
                    sb1.Append(ap.bco)
                    sb1.Append(ap.bnq)
                    sb1.Append(ap.boj)
                    sb1.Append(ap.bcq)
                    ' Names travel as parameters @t0, @t1 and so on, while the integer s is
                    ' concatenated into the text; the third row gets "@t2" and names(2), so index
                    ' i ties each placeholder to its value.
                    sb1.Append("@t" & i)
                    names.Add(t)
                    sb1.Append(ap.bcs & s)
                    sb1.Append(ap.bct)
                Next
                Using c As New SqlConnection(ClsConst.CONN_STR_1)
                    c.Open()
                    Dim cmd = c.CreateCommand()
                    ' If either command throws, Commit is skipped and the uncommitted transaction
                    ' ends when the Using disposes the connection.
                    cmd.Transaction = c.BeginTransaction()
                    cmd.CommandText = ap.bcu & ad.j & ap.bcv
                    cmd.ExecuteNonQuery()
                    ' With an empty table only the first command runs.
                    If names.Count > 0 Then
                        cmd.CommandText = sb1.ToString
                        For i As Integer = 0 To names.Count - 1
                            cmd.Parameters.AddWithValue("@t" & i, names(i))
                        Next
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Transaction.Commit()

                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Leaving here keeps the dialog open with DialogResult unset.
                Exit Sub
            End Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()
        ' The confirmation shows only when an add, edit, delete or row drag has set modified.
        If modified Then
            If MessageBox.Show(ap.Ο, ap.bci, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    ''' <summary>
    ''' C1FlexGridに値をセットします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub displayData()

        c1fg.BeginUpdate()
        ' Each parameterless RemoveItem drops one row, and the loop runs once per non-fixed row;
        ' with 2 fixed and 5 data rows, i runs from 6 down to 2, giving five calls.
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1
            c1fg.RemoveItem()
        Next
        c1fg.EndUpdate()

        Call BindGrid()

        ' Edit and delete are enabled only when at least one data row is shown.
        If c1fg.Rows.Count > c1fg.Rows.Fixed Then
            btn_edit_item.Enabled = True
            btn_delete_item.Enabled = True
        Else
            btn_edit_item.Enabled = False
            btn_delete_item.Enabled = False
        End If

    End Sub

    Private Sub BindGrid()

        c1fg.BeginUpdate()

        '--------------
        ' バインド処理
        '--------------
        For Each someRow As DataRow In dt.Select(Nothing, ap.bnr)
            ' A blank leading cell comes first, then the first three DataTable columns by
            ' position, so the column order of the loaded data fixes the grid layout.
            Dim s() As Object = {"", someRow.Item(0), someRow.Item(1), someRow.Item(2)}
            c1fg.AddItem(s)
        Next

        c1fg.EndUpdate()
    End Sub

    Private Sub btn_add_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_add_item.Click

        W.CommonModule.EraseNotice()
        Using dia As New DialogPvntKyokenManufacturerAddEdit(dt, Nothing)
            If dia.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                displayData()
                c1fg.Row = c1fg.Rows.Count - 1
                W.CommonModule.ShowNotice(ap.boh, Me)
                modified = True
            End If
        End Using

    End Sub

    Private Sub btn_edit_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click

        W.CommonModule.EraseNotice()

        ' The index is kept so the same grid position is reselected after the rebuild.
        Dim i As Integer = c1fg.Row

        If i < c1fg.Rows.Fixed Then
            MessageBox.Show(ap.boe, ap.bof, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Column ap.bno carries the key used in the filter; (0) takes the first match and throws
        ' if none is found.
        Dim itemNo As Integer = CType(c1fg.Item(i, ap.bno), Integer)
        Dim qrow As DataRow = dt.Select(ap.bob & itemNo)(0)

        Using dia As New DialogPvntKyokenManufacturerAddEdit(dt, qrow)
            If dia.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                displayData()
                c1fg.Row = i
                W.CommonModule.ShowNotice(ap.bog, Me)
                modified = True
            End If
        End Using

    End Sub

    Private Sub btn_delete_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click

        W.CommonModule.EraseNotice()

        If c1fg.Row < c1fg.Rows.Fixed Then
            MessageBox.Show(ap.bnz, ap.boa, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim n As String = CType(c1fg.Item(c1fg.Row, ap.bnu), String)
        If MessageBox.Show(ap.bna & n & ap.bet, ap.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            Dim qrow As DataRow = dt.Select(ap.bob & CType(c1fg.Item(c1fg.Row, ap.bno), Integer))(0)
            dt.Rows.Remove(qrow)

            ' Renumbers ap.bnr as 1 to n in the order given by ap.boc, so the positions stay
            ' gapless; with four rows left they get 1 to 4.
            Dim qrows() As DataRow = dt.Select(Nothing, ap.boc)
            For i As Integer = 0 To qrows.Count - 1
                qrows(i).Item(ap.bnr) = i + 1
            Next

            ' Read before displayData clears and refills the grid.
            Dim rowNap As Integer = c1fg.Row
            displayData()
            W.CommonModule.SelectNearRow(rowNap, c1fg)

            W.CommonModule.ShowNotice(ap.bod, Me)
            modified = True
        End If
    End Sub

    Private Sub c1fg_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg.MouseDoubleClick
        ' Double-clicks on fixed rows are ignored.
        If c1fg.MouseRow < c1fg.Rows.Fixed Then Return
        btn_edit_item_Click(btn_edit_item, New EventArgs)
    End Sub

    Private Sub c1fg_AfterDragRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg.AfterDragRow
        Dim pNo As Integer = 1
        ' After a drag the grid order is the new order, so each row's key is looked up and given
        ' the next number; dragging the third of three rows to the top gives it 1 and the others 2
        ' and 3.
        For i As Integer = c1fg.Rows.Fixed To c1fg.Rows.Count - 1
            Dim recNo As Integer = CType(c1fg.Item(i, ap.bno), Integer)
            dt.Select(ap.bny & recNo)(0).Item(ap.bnr) = pNo
            pNo += 1
        Next
        modified = True
        Dim row As Integer = c1fg.Row
        displayData()
        ' Restores the selection that the rebuild reset.
        c1fg.Row = row

    End Sub
End Class
