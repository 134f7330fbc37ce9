' My.Resources.Def: the font families FormUserFlag uses.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Def
        ''' <summary>
        ''' FontName2 and FontName3 return the same family but are separate getters, so one can
        ''' change without the other.
        ''' </summary>
        Friend Shared ReadOnly Property FontName2() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property FontName3() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
    End Class
End Namespace
