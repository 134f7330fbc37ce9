' FormCalendarEra: the captions and names its pieces use and its result under the names its
' callers read.
Partial Class FormCalendarEra

    ''' <summary>
    ''' Most members return their own name as text. DefaultNull returns an empty string, and MinDate
    ''' returns date text in year/month/day form with slashes.
    ''' </summary>
    Private NotInheritable Class ResStrings
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return "btn_ok"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return "btn_cancel"
            End Get
        End Property
        Friend Shared ReadOnly Property DefaultNull() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property pkscal() As String
            Get
                Return "pkscal"
            End Get
        End Property
        ''' <summary>
        ''' The value is returned as text, not as a Date.
        ''' </summary>
        Friend Shared ReadOnly Property MinDate() As String
            Get
                Return "1900/01/01"
            End Get
        End Property
        Friend Shared ReadOnly Property PanelEx1() As String
            Get
                Return "PanelEx1"
            End Get
        End Property
        Friend Shared ReadOnly Property FormCalendarEra() As String
            Get
                Return "FormCalendarEra"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 決定したか (IsOK と同じ)
    ''' </summary>
    Friend ReadOnly Property DialogOK() As Boolean
        Get
            ' This is a read-only alias: it returns IsOK exactly as it stands, with no conversion.
            Return IsOK
        End Get
    End Property

    ''' <summary>
    ''' 選んだ日付 (selectSetYear と同じ)
    ''' </summary>
    Friend ReadOnly Property DateConstant() As String
        Get
            ' Returns selectSetYear as it is, as a string, so callers get the text exactly as the
            ' form stored it.
            Return selectSetYear
        End Get
    End Property

End Class
