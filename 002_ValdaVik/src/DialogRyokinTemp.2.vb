' DialogRyokinTemp: its message holder Resources (hidden table W.ap)

Partial Class DialogRyokinTemp
    Private NotInheritable Class Resources
        Friend Shared ReadOnly Property HEADER_SAVE_DATE As String
            Get
                Return Global.W.ap.HEADER_SAVE_DATE
            End Get
        End Property
        Friend Shared ReadOnly Property HEADER_SAVE_DATE_END As String
            Get
                Return Global.W.ap.HEADER_SAVE_DATE_END
            End Get
        End Property
        Friend Shared ReadOnly Property TempDialog_QuestionMessage As String
            Get
                Return Global.W.ap.TempDialog_QuestionMessage
            End Get
        End Property
        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail1 As String
            Get
                Return Global.W.ap.TempDialog_QuestionMessageDetail1
            End Get
        End Property
        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail2 As String
            Get
                Return Global.W.ap.TempDialog_QuestionMessageDetail2
            End Get
        End Property
    End Class
End Class

