' DialogPvntFilariaAddEdit: the fee number's handler and the step that writes the entry to the heartworm master.
Partial Public Class DialogPvntFilariaAddEdit

    '*******************************************************************************
    '   機能:   料金番号変更イベント (料金名称と価格を表示)
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs)
        ' InitRyokin runs first on every change; then SetRyokinLabels fills the name and price
        ' labels from the typed number.
        InitRyokin()
        W.CommonModule.SetRyokinLabels(tbx_ryokin_no.Text, lbl_ryokin_name, lbl_ryokin_price)
    End Sub

    '*******************************************************************************
    '   機能:   入力内容をフィラリアマスタへ反映して閉じる
    '           (追加時は末尾に行を加える。IDは負の仮番号、並び順は最後)
    '   引数:   なし
    '   戻り値: なし
    '*******************************************************************************
    Private Sub GetFilagCode()

        '薬剤名は必須
        If tbx_name.Text.Trim = "" Then
            ' For a blank or space-only name, focus returns to the box, no row is changed and the
            ' dialog stays open.
            tbx_name.Focus()
            Exit Sub
        End If

        Dim row As DataRow = row_edit
        If row Is Nothing Then
            ' Because the search starts at 0, a new ID is always negative and below every existing
            ' one. For example, IDs 3 and -2 give -3, and an empty table gives -1.
            Dim minId As Integer = 0
            ' For example, orders 1 to 4 give 5, so the new row sorts last; an empty table gives
            ' 1.
            Dim maxOrder As Integer = 0
            For Each r As DataRow In dt_fila.Rows
                minId = Math.Min(minId, CInt(r(Resources.pcm4091.injhdr_id)))
                maxOrder = Math.Max(maxOrder, CInt(r(Resources.pcm4091.injhdr_disp_order)))
            Next
            row = dt_fila.NewRow
            row(Resources.pcm4091.injhdr_id) = minId - 1
            row(Resources.pcm4091.injhdr_disp_order) = maxOrder + 1
            row(Resources.pcm4091.injhdr_kind) = petkind
            row(Resources.pcm4091.injhdr_no_visit) = 0
        End If

        row(Resources.pcm4091.injhdr_dagname) = tbx_name.Text
        row(Resources.pcm4091.injhdr_injectflg) = If(cbx_inject.Checked, 1, 0)
        SetNextDayType(row)
        ' A non-numeric fee number, including empty text, is stored as DBNull.
        row(Resources.pcm4091.injhdr_rcode) = If(IsNumeric(tbx_ryokin_no.Text), CObj(tbx_ryokin_no.Text), CObj(DBNull.Value))

        ' Only a new row is added here; in edit mode row_edit has already been changed in place.
        If row_edit Is Nothing Then
            dt_fila.Rows.Add(row)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
