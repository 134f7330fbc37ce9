' CommonFunctions: the helper class W.W under another name (DialogSpecPrtSpecCoAddEdit).
Friend NotInheritable Class CommonFunctions
    Friend Shared Sub ChangeControlBackColor_Enter(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlBackColor_Enter(sender, e)
    End Sub
    Friend Shared Sub ChangeControlBackColor_Leave(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlBackColor_Leave(sender, e)
    End Sub
    Friend Shared Sub TextBoxTextChangedCheck(sender As Object, e As EventArgs)
        Global.W.W.TextBoxTextChangedCheck(sender, e)
    End Sub
    Friend Shared Sub TextBox_Enter(sender As Object, e As EventArgs)
        Global.W.W.SelectAll(sender, e)
    End Sub
    Friend Shared Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Global.W.W.TextBoxByteSizeLimit(sender, e)
    End Sub
End Class
