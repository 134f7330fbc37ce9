' DialogReserveLabel: the clearing of the label grid's styles and the drawing of each label's colour.
Partial Class DialogReserveLabel


    ''' <summary>
    ''' 一覧を作り直す前に、前回のセルスタイルを捨てる
    ''' </summary>
    Private Sub c1fg_rsvlbl_ClearRows()
        cell_style_list.Clear()
    End Sub

    ''' <summary>
    ''' 色の列 (番号の次の列) をラベルの色 (cl_no: ARGB値) で塗る
    ''' </summary>
    Private Sub c1fg_rsvlbl_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs)
        If e.Row < c1fg_rsvlbl.Rows.Fixed OrElse e.Col <> 2 Then Exit Sub
        Dim rows() As DataRow = dt_Reserve.Select("no = " + CStr(CInt(c1fg_rsvlbl.Item(e.Row, 1))))
        If rows.Length = 0 OrElse IsDBNull(rows(0)("cl_no")) Then Exit Sub
        e.DrawCell()
        Using br As New SolidBrush(Color.FromArgb(CInt(rows(0)("cl_no"))))
            e.Graphics.FillRectangle(br, Rectangle.Inflate(e.Bounds, -3, -3))
        End Using
        e.Handled = True
    End Sub

End Class
