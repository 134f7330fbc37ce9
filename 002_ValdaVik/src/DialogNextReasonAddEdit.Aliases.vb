' DialogNextReasonAddEdit: the texts its pieces use by their short names (the hidden table W.ap).
Partial Class DialogNextReasonAddEdit

    ''' <summary>
    ''' Each of these seven properties passes its read on to the member of Global.W.ap with the same
    ''' name. The form can then use the short names unqualified, and nothing is cached, so every
    ''' access calls through again.
    ''' </summary>
    Private Shared ReadOnly Property bs() As String
        Get
            Return Global.W.ap.bs()
        End Get
    End Property

    Private Shared ReadOnly Property bt() As String
        Get
            Return Global.W.ap.bt()
        End Get
    End Property

    Private Shared ReadOnly Property ew() As String
        Get
            Return Global.W.ap.ew()
        End Get
    End Property

    Private Shared ReadOnly Property qd() As String
        Get
            Return Global.W.ap.qd()
        End Get
    End Property

    Private Shared ReadOnly Property qe() As String
        Get
            Return Global.W.ap.qe()
        End Get
    End Property

    Private Shared ReadOnly Property rs() As String
        Get
            Return Global.W.ap.rs()
        End Get
    End Property

    Private Shared ReadOnly Property xi() As String
        Get
            Return Global.W.ap.xi()
        End Get
    End Property
End Class
