' Partial form class that keeps a table of comment records (dt_co) in step with the c1fg_co grid
' and hands comment text to an external program. The add, edit and delete handlers change dt_co,
' sometimes through a dialog, then call ShowCommentGrid to rebuild the grid, reselect a row and
' set co_status_changed. The handlers assume dt_co and dt_convert_char already hold data. The
' cleaning handler sends the form position, selected_cono, a kind value and the comment text to a
' child process and blocks until it exits.
Imports Peaks.Calendar7
Imports Peaks.Common64
Imports C1.Win.C1Command
Imports C1.Win.C1FlexGrid.Util
Imports System.Text
Imports ValdaVik.Const_vars
Imports ValdaVik.WinAPI
Imports ValdaVik.AutoClose
Imports ValdaVik.CheckKey
Imports ValdaVik.FormCommon
Imports ValdaVik.Common
Partial Public Class FormRewriteCard
    Inherits System.Windows.Forms.Form

#Region " Field definitions "
    Private selected_cono As String '選択した集計項目のレコード番号（コメントのコピーテーブルと紐づけるため）
    Private dt_convert_char As DataTable '文字変換用のテーブル
    Private dt_co As DataTable 'コメント部データ取得用のテーブル
    ''' <summary>
    ''' Friend, so other code in the assembly can read it; btn_cleaning_Click sets it to 50, 55 or
    ''' 56 from the kind combo box.
    ''' </summary>
    Friend co_insert_placement_wrklen As Short '格納先トグルスイッチのある行の行数
    ''' <summary>
    ''' Each handler here that changes data sets this True on OK; nothing here resets it.
    ''' </summary>
    Private co_status_changed As Boolean '行追加・編集・削除・並び変え
#End Region

#Region " Control definitions "
#End Region

#Region " Method definitions "
#Region " Function Definitions "
    '配列のコメントを適切な長さに区切る
    Function SplitText(ByVal text As String, ByVal maxcharsize As Integer) As List(Of String)

        ' Text that fits in maxcharsize bytes comes back whole as a single item, and so does empty
        ' text.
        Dim result As New List(Of String)

        Dim utf8 As Encoding = Encoding.GetEncoding("")
        Dim bytetext As Byte() = utf8.GetBytes(text)

        ' The limit counts encoded bytes, not characters.
        If bytetext.Length <= maxcharsize Then
            result.Add(text)
        Else
            Dim textindex As Integer = 0
            While True
                ' When the rest fits exactly or falls short, the Else branch adds it as the last
                ' chunk. With 10 bytes and maxcharsize 4, the chunks are bytes 0-3, then 4-7, then
                ' 8-9.
                If textindex + maxcharsize < bytetext.Length Then

                    Dim buf As String = utf8.GetString(bytetext, textindex, maxcharsize)

                    ' When the fixed-size slice ends in a replacement character, take bytes off
                    ' the end until it decodes cleanly and step the index back as many, so the
                    ' next chunk starts at the first dropped byte.
                    Dim cut As Integer = 0
                    ' Capping cut at maxcharsize - 1 keeps at least one byte in each chunk, so
                    ' textindex always moves forward and the loop ends.
                    While buf.EndsWith(ChrW(&HFFFD)) AndAlso cut < maxcharsize - 1
                        cut += 1
                        buf = utf8.GetString(bytetext, textindex, maxcharsize - cut)
                    End While
                    textindex -= cut
                    result.Add(buf)

                Else
                    result.Add(utf8.GetString(bytetext, textindex, bytetext.Length - textindex))
                    Exit While
                End If

                textindex += maxcharsize
            End While
        End If

        Return result

    End Function

    Private Function GetPrintTypeIndex(ByVal type_name As String) As Integer

        ' Returns -1 when no case matches. The first matching Case wins.
        Dim index As Integer = -1

        Select Case type_name
            Case ""
                index = 0
            Case ""
                index = 1
            Case ""
                index = 2
            Case ""
                index = 3
            Case ""
                index = 4
            Case ""
                index = 5
            Case ""
                index = 6
        End Select

        Return index

    End Function

    Private Function GetErrorMessage(ByVal code As Integer) As String

        ' Code 0 and any code that sets nothing return an empty string. Code -40 builds its
        ' message around selected_cono, and the other listed codes build theirs around the number.
        Dim msg As String = ""

        Select Case code
            Case -20
                msg = ""
            Case -30
                msg = ""
            Case -40
                msg = "" & selected_cono & ""
            Case -999, -70, -60, -50, -10
                msg = "" & code & ""
            Case 0
            Case Else
                msg = "" & code & ""
        End Select

        Return msg

    End Function
#End Region

#Region " Event handlers "
    Private Sub cbx_fullname_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_fullname.CheckedChanged
        If cbx_fullname.Checked Then
            lbl_co_line2.Text = ""
        Else
            lbl_co_line2.Text = ""
        End If
    End Sub

    Private Sub btn_add_co_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_add_co.Click
        ' Passing Nothing as the row makes the dialog add a record instead of editing one; the new
        ' record ends up in the grid's last row.
        If New DialogRewriteCommentAddEdit(cbbx_print_type.SelectedIndex, GetLineCount(), GetMaxCharSize(), dt_co, Nothing).ShowDialog(Me) = DialogResult.OK Then
            ShowCommentGrid()
            c1fg_co.Row = c1fg_co.Rows.Count - 1
            co_status_changed = True
        End If
    End Sub

    Private Sub btn_edit_co_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_edit_co.Click
        ' A selection in a fixed (header) row means no record is chosen.
        If c1fg_co.Row < c1fg_co.Rows.Fixed Then
            Exit Sub
        End If
        Dim cono As Integer = CInt(c1fg_co(c1fg_co.Row, ""))
        ' The grid's number must match a dt_co row, or indexing the empty Select result throws.
        Dim row As DataRow = dt_co.Select("" & cono)(0)
        If New DialogRewriteCommentAddEdit(cbbx_print_type.SelectedIndex, GetLineCount(), GetMaxCharSize(), dt_co, row).ShowDialog(Me) = DialogResult.OK Then
            ShowCommentGrid()
            ' The grid was rebuilt, so the record is found again by its number in that column, not
            ' by the old row index.
            c1fg_co.Row = c1fg_co.FindRow(cono, 0, c1fg_co.Cols("").Index, True)
            c1fg_co.Focus()
            co_status_changed = True
        End If
    End Sub

    Private Sub btn_delete_co_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_delete_co.Click
        EraseNotice()
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_co
        If grid.Row < grid.Rows.Fixed Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A grid holding one row has nothing left to delete.
        If grid.Rows.Count = 1 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            Dim cono As Integer = CInt(c1fg_co(c1fg_co.Row, ""))
            Dim row As DataRow = dt_co.Select("" & cono)(0)
            dt_co.Rows.Remove(row)
            ' The index is saved before the rebuild, which resets the selection, so SelectNearRow
            ' can pick a row near where the deleted one was.
            Dim selected_row As Integer = grid.Row
            ShowCommentGrid()
            SelectNearRow(selected_row, grid)
            co_status_changed = True
        End If
    End Sub

    Private Sub c1fg_co_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles c1fg_co.DoubleClick
        ' MouseRow is below Rows.Fixed on a header or outside any row, so only a double-click on a
        ' data row opens the editor.
        If c1fg_co.MouseRow >= c1fg_co.Rows.Fixed Then
            btn_edit_co_Click(btn_edit_co, Nothing)
        End If
    End Sub

    Private Sub btn_edit_oldchar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_edit_oldchar.Click
        ' ElementAtOrDefault gives Nothing when the table is empty. The dialog works on this first
        ' row, and the text box is read back from it after OK.
        Dim row As DataRow = dt_convert_char.AsEnumerable().ElementAtOrDefault(0)
        If New DialogRewriteOldChar(row).ShowDialog(Me) = DialogResult.OK Then
            tbx_oldchar.Text = CStr(row(""))
            co_status_changed = True
        End If
    End Sub

    Private Sub btn_cleaning_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cleaning.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            lbl_info.Text = ""
            lbl_info.Refresh()
            ' Centres a 360 by 220 area on the form. With Left 100 and Width 800, pos_x is 100 +
            ' 400 - 180 = 320.
            Dim pos_x As Integer = Me.Left + Me.Width \ 2 - 180
            Dim pos_y As Integer = Me.Top + Me.Height \ 2 - 110
            Dim cono As String = selected_cono
            Dim kind As String = ""
            Dim text As String
            ' Any other index, such as -1, leaves kind empty and co_insert_placement_wrklen at its
            ' previous value.
            Select Case cbbx_absv31_kind.SelectedIndex
                Case 0
                    kind = ""
                    co_insert_placement_wrklen = 50
                Case 1
                    kind = ""
                    co_insert_placement_wrklen = 55
                Case 2
                    kind = ""
                    co_insert_placement_wrklen = 56
            End Select
            text = GetCommentText()
            ' Runs SelectedIndex times, so index 0 adds no prefix and index 2 adds two.
            For i As Integer = 1 To cbbx_absv31_prtpos.SelectedIndex + 1 - 1
                text = "" & text
            Next
            Using proc As New Process()
                proc.StartInfo.FileName = "" & app_path
                Dim arg_a As String = ""
                Dim arg_b As String = ""
                Dim arg_pos As String = pos_x & "" & pos_y
                Dim arg_cono As String = cono
                Dim arg_kind As String = kind
                proc.StartInfo.Arguments = "" & arg_a & "" & arg_b & "" & arg_pos & "" & arg_cono & "" & arg_kind & "" & text & ""
                proc.Start()
                ' WaitForExit blocks the UI thread until the child process ends.
                proc.WaitForExit()
                lbl_info.Text = ""
                Me.Cursor = Cursors.Default
                proc.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after success or an error, so the label and cursor are always reset.
            lbl_info.Text = ""
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#End Region
End Class
