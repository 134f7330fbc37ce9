' My.Resources.Def: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Def
        Friend Shared ReadOnly Property FontName2() As String
            Get
                Return Global.W.ap.FontName2()
            End Get
        End Property
        Friend Shared ReadOnly Property FontName3() As String
            Get
                Return Global.W.ap.FontName3()
            End Get
        End Property
    End Class
End Namespace
