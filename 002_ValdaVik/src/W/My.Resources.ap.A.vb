' My.Resources.ap: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class ap
        Friend Shared ReadOnly Property Ο() As String
            Get
                Return Global.W.ap.Ο()
            End Get
        End Property
    End Class
End Namespace
