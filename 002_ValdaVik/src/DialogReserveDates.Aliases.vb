' DialogReserveDates: the connection W.ClsConst.CONN_STR_1 under the name its pieces use.
Partial Class DialogReserveDates

    Private Shared ReadOnly Property MST_CONNECTION_STRING() As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
End Class
