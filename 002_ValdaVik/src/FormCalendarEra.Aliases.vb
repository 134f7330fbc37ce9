' FormCalendarEra: the captions and names its pieces use (the hidden table W.ap) and its result under the names its
' callers read.
Partial Class FormCalendarEra

    Private NotInheritable Class ResStrings
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return Global.W.ap.btn_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return Global.W.ap.btn_cancel()
            End Get
        End Property
        Friend Shared ReadOnly Property DefaultNull() As String
            Get
                Return Global.W.ap.DefaultNull()
            End Get
        End Property
        Friend Shared ReadOnly Property pkscal() As String
            Get
                Return Global.W.ap.pkscal()
            End Get
        End Property
        Friend Shared ReadOnly Property MinDate() As String
            Get
                Return Global.W.ap.MinDate()
            End Get
        End Property
        Friend Shared ReadOnly Property PanelEx1() As String
            Get
                Return Global.W.ap.PanelEx1()
            End Get
        End Property
        Friend Shared ReadOnly Property FormCalendarEra() As String
            Get
                Return Global.W.ap.FormCalendarEra()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 決定したか (IsOK と同じ)
    ''' </summary>
    Friend ReadOnly Property DialogOK() As Boolean
        Get
            Return IsOK
        End Get
    End Property

    ''' <summary>
    ''' 選んだ日付 (selectSetYear と同じ)
    ''' </summary>
    Friend ReadOnly Property DateConstant() As String
        Get
            Return selectSetYear
        End Get
    End Property

End Class
