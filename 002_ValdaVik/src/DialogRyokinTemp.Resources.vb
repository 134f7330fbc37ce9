' DialogRyokinTemp: its message holder Resources

Partial Class DialogRyokinTemp
    ''' <summary>
    ''' Fixed texts for the prompt shown when an unfinished fee master edit was saved earlier.
    ''' </summary>
    Private NotInheritable Class Resources
        Friend Shared ReadOnly Property HEADER_SAVE_DATE As String
            Get
                ' HEADER_SAVE_DATE and HEADER_SAVE_DATE_END are the opening and closing halves, so
                ' the save time goes between them.
                Return "（保存日時："
            End Get
        End Property
        Friend Shared ReadOnly Property HEADER_SAVE_DATE_END As String
            Get
                Return "）"
            End Get
        End Property
        Friend Shared ReadOnly Property TempDialog_QuestionMessage As String
            Get
                Return "前回、料金マスタの編集が途中で保存されています。"
            End Get
        End Property
        ''' <summary>
        ''' Detail1 tells the user which button resumes and which discards, and Detail2 asks the
        ''' question.
        ''' </summary>
        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail1 As String
            Get
                Return "途中から再開する場合は「はい」、破棄して最初から編集する場合は「いいえ」を押してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail2 As String
            Get
                Return "再開しますか？"
            End Get
        End Property
    End Class
End Class

