' DialogEkarteInquiryAddEdit: CommonFunction is the helper class W.CommonModule under another name.
Partial Class DialogEkarteInquiryAddEdit
    ''' <summary>
    ''' Each member passes its arguments unchanged to a W.CommonModule method, so the behaviour is
    ''' defined there.
    ''' </summary>
    Private NotInheritable Class CommonFunction
        Friend Shared Sub ChangeControlBackColor_Enter(sender As Object, e As EventArgs)
            Global.W.CommonModule.ChangeControlBackColor_Enter(sender, e)
        End Sub
        Friend Shared Sub ChangeControlBackColor_Leave(sender As Object, e As EventArgs)
            Global.W.CommonModule.ChangeControlBackColor_Leave(sender, e)
        End Sub
        ''' <summary>
        ''' The W.CommonModule target is SelectText, not a method named TextBoxSelectAll_Enter.
        ''' </summary>
        Friend Shared Sub TextBoxSelectAll_Enter(sender As Object, e As EventArgs)
            Global.W.CommonModule.SelectText(sender, e)
        End Sub
        ''' <summary>
        ''' The KeyPressEventArgs parameter means this can be attached only to KeyPress events.
        ''' </summary>
        Friend Shared Sub TextBoxKeyPressCheck(sender As Object, e As KeyPressEventArgs)
            Global.W.CommonModule.TextBoxKeyPressCheck(sender, e)
        End Sub
        Friend Shared Sub TextBoxTextChangedCheck(sender As Object, e As EventArgs)
            Global.W.CommonModule.TextBoxTextChangedCheck(sender, e)
        End Sub
    End Class
End Class
