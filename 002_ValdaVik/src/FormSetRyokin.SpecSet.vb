Partial Class FormSetRyokin

    ''' <summary>
    ''' セットの一覧を表示し、先頭のセットを選択する (選択で詳細の一覧も表示される)。
    ''' 編集・削除はセットがある時だけ押せる
    ''' </summary>
    Private Sub Show_specset()

        ' Rebuilds the set grid from tb_specset. The BeginUpdate/EndUpdate pair stops redrawing
        ' while rows are added, so EndUpdate has to run even when there are no rows.
        With c1fg_specset
            .BeginUpdate()
            ' Setting Rows.Count to Rows.Fixed removes every data row but keeps the header rows.
            .Rows.Count = .Rows.Fixed
            ' A Nothing filter selects every row, and the second argument sorts them by SET_ID in
            ' ascending order, so the grid is ordered by ID.
            For Each dr As DataRow In tb_specset.Select(Nothing, ap.Com_Col.SET_ID)
                Dim row As Integer = .Rows.Add().Index
                .Item(row, ap.Grid_Col.SET_ID) = dr(ap.Com_Col.SET_ID)
                .Item(row, ap.Grid_Col.SET_NAME) = dr(ap.Com_Col.SET_NAME)
            Next
            .EndUpdate()
            ' With one fixed header row, a count of 1 disables edit and delete, and a count of 2
            ' enables them.
            btn_edit.Enabled = .Rows.Count > .Rows.Fixed
            btn_del.Enabled = btn_edit.Enabled

            ' Selecting the first set loads its details. With no sets, Show_specset_data is not
            ' called, so the detail grid and the total are cleared here instead.
            If .Rows.Count > .Rows.Fixed Then
                .Row = .Rows.Fixed
                Show_specset_data(CInt(.Item(.Row, ap.Grid_Col.SET_ID)))
            Else
                c1fg_specset_data.Rows.Count = c1fg_specset_data.Rows.Fixed
                lbl_price_total.Text = Format(0, "#,0")
            End If
        End With

    End Sub

    ''' <summary>
    ''' セットの詳細 (料金項目) の一覧と合計金額を表示する
    ''' </summary>
    Private Sub Show_specset_data(ByVal set_id As Integer)

        Dim total As Integer = 0
        With c1fg_specset_data
            .BeginUpdate()
            .Rows.Count = .Rows.Fixed
            ' Builds a filter such as "SET_ID = 3". Because set_id is an Integer, the filter can
            ' hold only digits after the equals sign.
            For Each dr As DataRow In tb_specset_data.Select(ap.Com_Col.SET_ID & ap.Str_Equal & set_id)
                Dim row As Integer = .Rows.Add().Index
                For Each col As String In New String() {ap.Com_Col.CATEGORY_NAME, ap.Com_Col.ITEM, ap.Com_Col.UNITPRICE, ap.Com_Col.RYOSTA_DATE, ap.Com_Col.RYOFIN_DATE}
                    ' Copies only the columns the detail grid has, so a column removed from the
                    ' grid is skipped rather than raising an error.
                    If .Cols.Contains(col) Then .Item(row, col) = dr(col)
                Next
                ' Adds every row's UNITPRICE to the total, even when the grid has no price column.
                ' A DBNull price makes CInt throw.
                total += CInt(dr(ap.Com_Col.UNITPRICE))
            Next
            .EndUpdate()
        End With
        ' The "#,0" format groups thousands with no decimals; for example, 12500 is shown as
        ' 12,500.
        lbl_price_total.Text = Format(total, "#,0")

    End Sub

End Class
