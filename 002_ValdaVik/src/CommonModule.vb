' CommonModule: the helper class W.W under another name; each member hands on to W.W.
Partial Friend Class CommonModule
    Friend Shared Sub ShowNotice(msg As String, parent As Form)
        Global.W.W.ShowNotice(msg, parent)
    End Sub
    Friend Shared Sub EraseNotice()
        Global.W.W.EraseNotice()
    End Sub
    Friend Shared Sub SetC1FlexGridBase(ByRef flex As C1.Win.C1FlexGrid.C1FlexGrid)
        Global.W.W.SetC1FlexGridBase(flex)
    End Sub
    Friend Shared Sub SetC1RowGlyph(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
        Global.W.W.SetC1RowGlyph(c1fg)
    End Sub
    Friend Shared Sub SelectNearRow(idx As Integer, c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
        Global.W.W.SelectNearRow(idx, c1fg)
    End Sub
    Friend Shared Sub ChangeControlBackColor_Enter(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlBackColor_Enter(sender, e)
    End Sub
    Friend Shared Sub ChangeControlBackColor_Leave(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlBackColor_Leave(sender, e)
    End Sub
    Friend Shared Sub TextBoxByteSizeLimit(sender As Object, e As KeyPressEventArgs)
        Global.W.W.TextBoxByteSizeLimit(sender, e)
    End Sub
    Friend Shared Sub TextBox_Enter(sender As Object, e As EventArgs)
        Global.W.W.SelectAll(sender, e)
    End Sub
    Friend Shared Sub tbx_all_SelectText(sender As Object, e As EventArgs)
        Global.W.W.SelectAll(sender, e)
    End Sub
    Friend Shared Sub ChangeControlImeMode(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlImeMode(sender, e)
    End Sub
    Friend Shared Sub DspChangeHanToZen(sender As Object, e As KeyPressEventArgs)
        Global.W.W.DspChangeHanToZen(sender, e)
    End Sub
End Class
