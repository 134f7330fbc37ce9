' ColName: the hidden string table W.ap under another name; each member reads W.ap's entry.
Partial Friend Class ColName
    Friend Shared ReadOnly Property evaluation() As String
        Get
            Return Global.W.ap.evaluation()
        End Get
    End Property
    Friend Shared ReadOnly Property is_eval_used() As String
        Get
            Return Global.W.ap.is_eval_used()
        End Get
    End Property
End Class
