' My.Resources.Master: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Master
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return Global.W.ap.btn_dummy_Name()
            End Get
        End Property
    End Class
End Namespace
