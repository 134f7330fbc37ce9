Partial Public Class DialogIns

    ''' <summary>
    ''' 保険プランの一覧を表示する
    ''' </summary>
    Private Sub Display2()
        ' Redraw is held until EndUpdate, so the two calls must stay paired around the fill.
        Me.c1fg_plan.BeginUpdate()
        ' Sizes the grid to han exactly: one fixed row and 3 plans give 4 rows, and an empty han
        ' leaves only the fixed rows.
        Me.c1fg_plan.Rows.Count = Me.c1fg_plan.Rows.Fixed + Me.han.Rows.Count
        For i As Integer = 0 To Me.han.Rows.Count - 1
            Dim row As DataRow = Me.han.Rows(i)
            Dim r As Integer = Me.c1fg_plan.Rows.Fixed + i
            For Each col As C1.Win.C1FlexGrid.Column In Me.c1fg_plan.Cols
                If Not String.IsNullOrEmpty(col.Name) AndAlso Me.han.Columns.Contains(col.Name) Then
                    Me.c1fg_plan(r, col.Index) = row(col.Name)
                End If
            Next
            ' CBool needs a value convertible to Boolean, and a DBNull here raises
            ' InvalidCastException.
            Dim is_use_plan As Boolean = CBool(row(My.Resources.ap.joh))
            Me.c1fg_plan(r, My.Resources.ap.bim) = is_use_plan
            ' When the plan is in use, three pieces are joined with the row's dyy value in the
            ' middle; otherwise the single resource text jsh is used.
            Me.c1fg_plan(r, My.Resources.ap.jpk) = If(is_use_plan = True, My.Resources.ap.jsi & CStr(row(My.Resources.ap.dyy)) & My.Resources.ap.jng, My.Resources.ap.jsh)
        Next
        Me.c1fg_plan.EndUpdate()
    End Sub

    ''' <summary>
    ''' 販売条件の適用期間中はプランを変更できないことを知らせる
    ''' </summary>
    Private Sub InsPlanAlert()
        MessageBox.Show(My.Resources.ap.InsPlanAlert, My.Resources.ap.InsPlanAlertTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Class
