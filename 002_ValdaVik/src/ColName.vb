' ColName: the column names of the blood evaluation settings (DialogBloodEvalDefSetting).
Partial Friend Class ColName
    Friend Shared ReadOnly Property evaluation() As String
        Get
            Return "evaluation"
        End Get
    End Property
    Friend Shared ReadOnly Property is_eval_used() As String
        Get
            Return "is_eval_used"
        End Get
    End Property
End Class
