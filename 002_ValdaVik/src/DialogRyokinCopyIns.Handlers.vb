Partial Public Class DialogRyokinCopyIns

    '**************************************************************************
    '*　機能：OKボタン押下処理
    '*　　　　チェックしたカテゴリの料金について、コピー元の保険の設定をコピー先の保険に写す
    '**************************************************************************
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The array index equals the combo position, so both combo indices map straight to an
        ' insurer column.
        Dim ins_cols() As String = {W.ap.ins1, W.ap.ins2, W.ap.ins3, W.ap.ins4, W.ap.ins5}
        Dim src As Integer = cbbx_ins_src.SelectedIndex
        ' コピー先の一覧はコピー元を除いた並びなので、コピー元以降は1つずれる
        Dim dest As Integer = cbbx_ins_dest.SelectedIndex + If(cbbx_ins_dest.SelectedIndex >= src, 1, 0)

        Dim categories As New List(Of Integer)
        ' Category numbers are 1-based, so checkbox i stands for category i + 1. For example,
        ' cbx_category3 adds 3.
        Dim boxes() As CheckBox = {cbx_category1, cbx_category2, cbx_category3, cbx_category4, cbx_category5, cbx_category6, cbx_category7, cbx_category8}
        For i As Integer = 0 To boxes.Length - 1
            If boxes(i).Checked Then categories.Add(i + 1)
        Next
        If categories.Count = 0 Then
            ' When nothing is checked, the method returns before any row is touched and the dialog
            ' stays open.
            MessageBox.Show("コピーするカテゴリを選択してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        For Each r As DataRow In dt_ryokin.Rows
            ' Deleted rows are skipped because their items cannot be read. Only rows whose
            ' W.ap.erx category is among those checked are changed.
            If r.RowState <> DataRowState.Deleted AndAlso categories.Contains(CInt(r.Item(W.ap.erx))) Then
                ' Rows of dt_ryokin are edited in place. For example, with src 1 and the
                ' destination combo at index 1, the shift gives dest 2, so ins2's value is written
                ' into ins3.
                r.Item(ins_cols(dest)) = r.Item(ins_cols(src))
            End If
        Next

        ' The OK result tells the caller that the copy was made. Rows were already changed above
        ' before the dialog closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
