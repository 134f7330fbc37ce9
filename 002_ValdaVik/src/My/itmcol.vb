' My.itmcol: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My
    Partial Friend Class itmcol
        ''' <summary>
        ''' Each of the five getters, ihp, ihq, ihr, iio and iiv, returns W.ap's same-named member
        ''' unchanged and stores nothing, so every read goes back to W.ap.
        ''' </summary>
        Friend Shared ReadOnly Property ihp() As String
            Get
                Return Global.W.ap.ihp()
            End Get
        End Property
        Friend Shared ReadOnly Property ihq() As String
            Get
                Return Global.W.ap.ihq()
            End Get
        End Property
        Friend Shared ReadOnly Property ihr() As String
            Get
                Return Global.W.ap.ihr()
            End Get
        End Property
        Friend Shared ReadOnly Property iio() As String
            Get
                Return Global.W.ap.iio()
            End Get
        End Property
        Friend Shared ReadOnly Property iiv() As String
            Get
                ' iiv ends the class; callers reach it as ValdaVik.My.itmcol.iiv.
                Return Global.W.ap.iiv()
            End Get
        End Property
    End Class
End Namespace
