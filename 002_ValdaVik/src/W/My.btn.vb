' My.btn: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My
    Partial Friend Class btn
        Friend Shared ReadOnly Property edit() As String
            Get
                Return Global.W.ap.edit()
            End Get
        End Property
        Friend Shared ReadOnly Property ok() As String
            Get
                Return Global.W.ap.ok()
            End Get
        End Property
    End Class
End Namespace
