Partial Class DialogSpecEtcPoint

    ''' <summary>
    ''' 初期化処理: 案内の表示を消し、選択を未使用にしておく
    ''' </summary>
    Private Sub initGuide()
        ' Hides the rewrite panel, clears both messages and selects not use; calling it again
        ' gives the same state.
        Me.pnl_rewrite.Visible = False
        Me.pnl_msg.Visible = True
        Me.lbl_rewrite_msg.Text = ""
        Me.lbl_msg2.Text = ""
        Me.gbx_use.Enabled = True
        Me.rbtn_not_use.Checked = True
    End Sub

End Class
