Namespace Global.W
    Partial Friend Module WNames
        Public Sub TextBoxEnter(sender As Object, e As System.EventArgs)
            W.TextBoxEnter(sender, e)
        End Sub
        Public Sub TextBoxEnterEvent(sender As Object, e As System.EventArgs)
            W.TextBoxEnterEvent(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_Enter_second(sender As Object, e As System.EventArgs)
            W.ChangeControlBackColor_Enter_second(sender, e)
        End Sub
        Public Sub InputControlKatakana(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.InputControlKatakana(sender, e)
        End Sub
        Public Sub CheckHalfTextWithCancel(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.CheckHalfTextWithCancel(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_KeyPress_HanksuAlpah(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.ChangeControlBackColor_KeyPress_HanksuAlpah(sender, e)
        End Sub
    End Module
End Namespace
