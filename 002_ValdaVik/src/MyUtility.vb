' MyUtility: the helper class W.W under another name.
Partial Friend Class MyUtility
    Inherits Global.W.W

    Friend Shared Sub TextBoxUnleashableChar_KeyPress(sender As Object, e As KeyPressEventArgs)
        Global.W.W.TextBoxKeyPressCheck(sender, e)
    End Sub
    Friend Shared Sub TextBoxAllSelect_Enter(sender As Object, e As EventArgs)
        Global.W.W.SelectAllText_Enter(sender, e)
    End Sub
End Class
