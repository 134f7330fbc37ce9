Partial Friend Class CommonModule
    Friend Shared Sub ChangeControlImeMode(sender As Object, e As EventArgs)
        Global.W.W.ChangeControlImeMode(sender, e)
    End Sub
    Friend Shared Sub DspChangeHanToZen(sender As Object, e As KeyPressEventArgs)
        Global.W.W.DspChangeHanToZen(sender, e)
    End Sub
End Class
