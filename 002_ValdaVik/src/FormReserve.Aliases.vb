' FormReserve: the notices its pieces use (the hidden table W.ap).
Partial Class FormReserve


    Private NotInheritable Class Labels
        Friend NotInheritable Class DialogReserve
            Friend Shared ReadOnly Property RESERVE_LABEL_ADDED() As String
                Get
                    Return Global.W.ap.RESERVE_LABEL_ADDED()
                End Get
            End Property
            Friend Shared ReadOnly Property RESERVE_DATES_ADDED() As String
                Get
                    Return Global.W.ap.RESERVE_DATES_ADDED()
                End Get
            End Property
        End Class
    End Class

End Class
