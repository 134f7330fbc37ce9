' My.itm: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My
    Partial Friend Class itm
        Friend Shared ReadOnly Property kcg() As String
            Get
                Return Global.W.ap.kcg()
            End Get
        End Property
        Friend Shared ReadOnly Property kch() As String
            Get
                Return Global.W.ap.kch()
            End Get
        End Property
    End Class
End Namespace
