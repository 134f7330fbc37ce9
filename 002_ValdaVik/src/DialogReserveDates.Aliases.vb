' DialogReserveDates: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class DialogReserveDates

    Private Shared ReadOnly Property MST_CONNECTION_STRING() As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
End Class
