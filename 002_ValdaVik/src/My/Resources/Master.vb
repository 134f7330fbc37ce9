' My.Resources.Master: the control names the master screens share.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Master
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return "btn_dummy"
            End Get
        End Property
    End Class
End Namespace
