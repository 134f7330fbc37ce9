' DialogEtcEra: ModConst, the connection W.ad.W and the table W.ad.MST_GENERAL under the names its pieces use.
Partial Class DialogEtcEra


    Private NotInheritable Class ModConst
        Friend Shared ReadOnly Property CONNECTION_STRING() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_GENERAL() As String
            Get
                Return Global.W.ad.MST_GENERAL
            End Get
        End Property
    End Class

End Class
