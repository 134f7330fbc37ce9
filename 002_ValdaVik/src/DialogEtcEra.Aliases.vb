' DialogEtcEra: ModConst, the connection W.ClsConst.CONN_STR_1 and the table W.ClsConst.MST_GENERAL under the names its pieces use.
Partial Class DialogEtcEra


    Private NotInheritable Class ModConst
        Friend Shared ReadOnly Property CONNECTION_STRING() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_GENERAL() As String
            Get
                Return Global.W.ClsConst.MST_GENERAL
            End Get
        End Property
    End Class

End Class
