' DialogReserveDates: the connection W.ad.W under the name its pieces use.
Partial Class DialogReserveDates

    Private Shared ReadOnly Property MST_CONNECTION_STRING() As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
End Class
