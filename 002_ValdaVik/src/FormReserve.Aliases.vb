' FormReserve: the notices its pieces use.
Partial Class FormReserve


    ''' <summary>
    ''' Two reservation notices with fixed texts, one for the reservation label and one for the
    ''' acceptance period; each getter returns the same literal on every call.
    ''' </summary>
    Private NotInheritable Class Labels
        Friend NotInheritable Class DialogReserve
            Friend Shared ReadOnly Property RESERVE_LABEL_ADDED() As String
                Get
                    Return "予約ラベルを更新しました。"
                End Get
            End Property
            Friend Shared ReadOnly Property RESERVE_DATES_ADDED() As String
                Get
                    Return "予約受付期間を更新しました。"
                End Get
            End Property
        End Class
    End Class

End Class
