' MyWord: the hidden string table W.ap under another name; each member reads W.ap's entry.
Partial Friend Class MyWord
    ''' <summary>
    ''' MyWord is declared outside any Namespace block, so it sits in the project's root namespace.
    ''' Each of its eight shared getters returns the W.ap member with the same name, without caching
    ''' it.
    ''' </summary>
    Friend Shared ReadOnly Property bdk() As String
        Get
            Return Global.W.ap.bdk()
        End Get
    End Property
    Friend Shared ReadOnly Property bdm() As String
        Get
            Return Global.W.ap.bdm()
        End Get
    End Property
    Friend Shared ReadOnly Property ihk() As String
        Get
            Return Global.W.ap.ihk()
        End Get
    End Property
    Friend Shared ReadOnly Property ihl() As String
        Get
            Return Global.W.ap.ihl()
        End Get
    End Property
    Friend Shared ReadOnly Property iic() As String
        Get
            Return Global.W.ap.iic()
        End Get
    End Property
    Friend Shared ReadOnly Property iij() As String
        Get
            Return Global.W.ap.iij()
        End Get
    End Property
    ''' <summary>
    ''' kcb and kcc, like the rest, take no argument and do no formatting, so any placeholder inside
    ''' the returned text is left for the caller to fill.
    ''' </summary>
    Friend Shared ReadOnly Property kcb() As String
        Get
            Return Global.W.ap.kcb()
        End Get
    End Property
    Friend Shared ReadOnly Property kcc() As String
        Get
            Return Global.W.ap.kcc()
        End Get
    End Property
End Class
