' Manages the grid of ryokin records in FormRyokin: it colours cells and rows, handles keyboard
' moves, and runs the add and edit dialogs. When cbx_searchword is checked, each record takes two
' grid rows, an even row and the odd row after it, and the handlers treat that pair as one unit.
' OwnerDrawCell looks up each drawn record in dt_ryokin and, for seven columns, calls cellColorSet
' when the record's matching Boolean field is true. BeforeSelChange recolours the old and new row
' pairs, and KeyDown jumps two rows so the cursor stays on the same row of each pair. The add and
' edit handlers reload the grid through DispRyokinData and then reselect the affected record by
' its number.
Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key into grid.Styles that OwnerDrawCell uses for two columns, drawing their cells with this
    ''' style instead of the column's own.
    ''' </summary>
    Private Shared ReadOnly C_STYLE_RYOKIN_INVISIBLE As String
#Region "Handles - C1FlexGrid"

    ''' <summary>
    ''' Runs for every painted cell and changes only e, never the data. In two-row mode only the
    ''' even row of each pair gets the per-record colouring, because the odd row skips the lookup.
    ''' </summary>
    Private Sub c1fg_ryokin_OwnerDrawCell(sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_ryokin.OwnerDrawCell
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        Dim col_name As String

        ' 行列ヘッダー
        If e.Row < grid.Rows.Fixed Or e.Col < grid.Cols.Fixed Then
            Exit Sub
        End If

        col_name = grid.Cols(e.Col).Name

        ' The first group always gets the named style. The second group is coloured only when the
        ' record's field for that column says so.
        Select Case col_name
            Case CStr(Global.W.ap.ewd()),
                 CStr(Global.W.ap.ewe())
                e.Style = grid.Styles(C_STYLE_RYOKIN_INVISIBLE)
            Case CStr(Global.W.ap.fiz()),
                 CStr(Global.W.ap.fja()),
                 CStr(Global.W.ap.evx()),
                 CStr(Global.W.ap.evy()),
                 CStr(Global.W.ap.evz()),
                 CStr(Global.W.ap.ewa()),
                 CStr(Global.W.ap.ewb())
                ' Without the checkbox every row is checked. With it, rows where e.Row Mod 2 = 1
                ' are skipped, so for rows 4 and 5, row 4 is looked up and row 5 is not.
                If Not cbx_searchword.Checked OrElse e.Row Mod 2 <> 1 Then
                    Dim ryokin_no As String
                    Dim dr_ryokin() As DataRow
                    Dim dr_ryokin_first As DataRow

                    ryokin_no = CStr(c1fg_ryokin(e.Row, CStr(Global.W.ap.erb())))
                    ' 旅館検索
                    dr_ryokin = dt_ryokin.Select(CStr(Global.W.ap.fjb()) & ryokin_no)
                    If dr_ryokin.Length > 0 Then
                        dr_ryokin_first = dr_ryokin(0)

                        ' 列に応じて背景色を設定
                        Select Case grid.Cols(e.Col).Name
                            Case CStr(Global.W.ap.fiz())
                                ' Each coloured column reads its own field of the record. CBool
                                ' needs that field to hold a Boolean-convertible value.
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.ewx()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.fja())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.ewy()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.evx())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.ewz()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.evy())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.exa()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.evz())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.dyu()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.ewa())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.exb()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                            Case CStr(Global.W.ap.ewb())
                                If CBool(dr_ryokin_first(CStr(Global.W.ap.exc()))) Then
                                    ' 行間の背景を設定
                                    cellColorSet(e)
                                End If
                        End Select
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Recolours rows by pairs (even row r and r+1) before the cursor moves. It restores the old
    ''' pair's banding colour and paints the new pair with the Highlight colour. It runs whether or
    ''' not cbx_searchword is checked.
    ''' </summary>
    Private Sub c1fg_ryokin_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles c1fg_ryokin.BeforeSelChange
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Both rows must be valid (not negative). A move inside the same pair is ignored, for
        ' example 4 to 5 or 5 to 4, since the highlight already covers both rows.
        If 0 <= e.OldRange.r1 AndAlso 0 <= e.NewRange.r1 AndAlso _
           Not (e.OldRange.r1 Mod 2 = 0 And e.OldRange.r1 + 1 = e.NewRange.r1) AndAlso _
           Not (e.OldRange.r1 Mod 2 = 1 And e.OldRange.r1 - 1 = e.NewRange.r1) Then

            ' 2行下に移動
            If (e.OldRange.r1 Mod 2 = 1 And e.OldRange.r1 < e.NewRange.r1) Then
                ' 旧REC：前REC、新REC：前REC
                If e.NewRange.r1 Mod 2 = 1 Then
                    ' The old row is odd, so its pair starts at r1-1. A pair starting at a
                    ' multiple of 4 gets Alternate and any other gets Normal, so the pairs (4,5)
                    ' and (6,7) alternate: old row 5 gives (5-1) Mod 4 = 0, which is Alternate.
                    If (e.OldRange.r1 - 1) Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If

                    ' The new row is odd, so its partner is the row above. Going up and going down
                    ' apply the same recolouring, and only the parity of each row picks the
                    ' partner.
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 - 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
                ' 旧REC：前REC、新REC：次REC
                If e.NewRange.r1 Mod 2 = 0 Then
                    If (e.OldRange.r1 - 1) Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If
                    ' The new row is even, so its partner is the row below.
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 + 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
            End If

            ' 2行上に移動
            If (e.OldRange.r1 Mod 2 = 1 And e.OldRange.r1 > e.NewRange.r1) Then

                ' 旧REC：前REC、新REC：前REC
                If e.NewRange.r1 Mod 2 = 1 Then
                    If (e.OldRange.r1 - 1) Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If

                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 - 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
                ' 旧REC：前REC、新REC：次REC
                If e.NewRange.r1 Mod 2 = 0 Then
                    If (e.OldRange.r1 - 1) Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 - 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If

                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 + 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
            End If

            ' 2行下に移動
            If (e.OldRange.r1 Mod 2 = 0 And e.OldRange.r1 < e.NewRange.r1) Then

                ' 旧REC：次REC、新REC：前REC
                If e.NewRange.r1 Mod 2 = 1 Then
                    ' The old row is even, so it starts its pair and the partner is r1+1. For
                    ' example, old row 6 has 6 Mod 4 = 2, which gives Normal, and old row 8 gives
                    ' Alternate.
                    If e.OldRange.r1 Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 - 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
                ' 旧REC：次REC、新REC：次REC
                If e.NewRange.r1 Mod 2 = 0 Then
                    If e.OldRange.r1 Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 + 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
            End If

            ' 2行上に移動
            If (e.OldRange.r1 Mod 2 = 0 And e.OldRange.r1 > e.NewRange.r1) Then
                ' 旧REC：次REC、新REC：前REC
                If e.NewRange.r1 Mod 2 = 1 Then
                    If e.OldRange.r1 Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 - 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
                ' 旧REC：次REC、新REC：次REC
                If e.NewRange.r1 Mod 2 = 0 Then

                    If e.OldRange.r1 Mod 4 = 0 Then
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Alternate.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Alternate.BackColor
                    Else
                        grid.Rows(e.OldRange.r1).Style.BackColor = grid.Styles.Normal.BackColor
                        grid.Rows(e.OldRange.r1 + 1).Style.BackColor = grid.Styles.Normal.BackColor
                    End If
                    grid.Rows(e.NewRange.r1).Style.BackColor = grid.Styles.Highlight.BackColor
                    grid.Rows(e.NewRange.r1 + 1).Style.BackColor = grid.Styles.Highlight.BackColor
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only in two-row mode, moves the cursor a whole pair so it lands on the same row of the next
    ''' or previous pair. Setting e.Handled stops the grid's own one-row move.
    ''' </summary>
    Private Sub c1fg_ryokin_KeyDown(sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles c1fg_ryokin.KeyDown
        If cbx_searchword.Checked Then
            Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            ' Down acts only from an even row and only if row+2 still exists. For example, with 10
            ' rows, row 6 goes to row 8, but row 8 stays put because 10 is not less than 10.
            If e.KeyCode = Keys.Down AndAlso _
               (grid.Row Mod 2 = 0 And grid.Row + 2 < grid.Rows.Count) Then
                e.Handled = True
                grid.Row = grid.Row + 2
            End If
            ' Up acts only from an odd row and only if row-2 is above Rows.Fixed. If Rows.Fixed is
            ' 2, row 5 goes to row 3, while row 3 does not move because 1 is not greater than 2.
            ' Other cases fall through to the grid's normal one-row move.
            If e.KeyCode = Keys.Up AndAlso _
               (grid.Row Mod 2 = 1 And grid.Row - 2 > grid.Rows.Fixed) Then
                e.Handled = True
                grid.Row = grid.Row - 2
            End If
        End If
    End Sub
#End Region

#Region "Handles - Button"

    ''' <summary>
    ''' Opens the add dialog for the selected category. On OK it reloads that category's rows, then
    ''' selects the new record and scrolls so it sits about ten rows from the top.
    ''' </summary>
    Private Sub btn_add_item_Click(sender As Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        Global.W.CommonModule.EraseNotice()
        Dim dlg As DialogRyokinAddEdit = New DialogRyokinAddEdit(dt_ryokin_category, dt_ryokin, c1fg_category.Row)
        If dlg.ShowDialog() = DialogResult.OK Then
            Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.fiy()), Me)
            DispRyokinData(c1fg_category.Row)
            ' Searches the record-number column from the first data row. FindRow returns -1 when
            ' nothing matches, and then the last row is selected instead.
            Dim find_row As Integer = c1fg_ryokin.FindRow(CStr(dlg.RyokinNo), c1fg_ryokin.Rows.Fixed, c1fg_ryokin.Cols(CStr(Global.W.ap.erb())).Index, True)
            If find_row <> -1 Then
                c1fg_ryokin.Row = find_row
            Else
                c1fg_ryokin.Row = c1fg_ryokin.Rows.Count - 1
            End If
            ' The offset is 10 in two-row mode and 20 otherwise, so the same number of records
            ' shows above the selection. For example, find_row 30 gives TopRow 20 with the
            ' checkbox and 10 without it.
            Dim top_row As Integer = 0
            If cbx_searchword.Checked Then
                top_row = find_row - 10
            Else
                top_row = find_row - 20
            End If
            ' A small or -1 find_row would make TopRow negative, so it is clamped to 0.
            If top_row < 0 Then
                top_row = 0
            End If
            c1fg_ryokin.TopRow = top_row
            flg_change_state = True
        End If
    End Sub

    ''' <summary>
    ''' Edits the record under the cursor, only when a data row is selected, and keeps the scroll
    ''' position after reloading.
    ''' </summary>
    Private Sub btn_edit_item_Click(sender As Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        Global.W.CommonModule.EraseNotice()
        If c1fg_ryokin.Row >= c1fg_ryokin.Rows.Fixed Then
            ' Integer division gives the even row of the pair, where the record number is read.
            ' Rows 6 and 7 both give 6.
            Dim ryokin_no As Integer = CInt(c1fg_ryokin(c1fg_ryokin.Row \ 2 * 2, CStr(Global.W.ap.erb())))
            Dim dlg As DialogRyokinAddEdit = New DialogRyokinAddEdit(dt_ryokin_category, dt_ryokin, c1fg_category.Row, ryokin_no)
            If dlg.ShowDialog() = DialogResult.OK Then
                ' Takes the dialog's edited table as the form's dt_ryokin, so the reload below
                ' shows the change.
                dt_ryokin = dlg.dt_ryokin.Copy()
                Global.W.CommonModule.ShowNotice(CStr(Global.W.ap.fix()), Me)
                ' DispRyokinData rebuilds the rows, so TopRow is saved before it runs and restored
                ' after, keeping the view in place.
                Dim top_row As Integer = c1fg_ryokin.TopRow
                DispRyokinData(c1fg_category.Row)
                c1fg_ryokin.TopRow = top_row
                Dim find_row As Integer = c1fg_ryokin.FindRow(CStr(dlg.RyokinNo), c1fg_ryokin.Rows.Fixed, c1fg_ryokin.Cols(CStr(Global.W.ap.erb())).Index, True)
                c1fg_ryokin.Row = find_row
                flg_change_state = True
            End If
        End If
    End Sub
#End Region
End Class
