' FullColumnName: the column list pieces of the blood exam items' insert (FormKensaItems).
Partial Friend Class FullColumnName
    ''' <summary>
    ''' Each piece begins with ", ", so joining them after a first column gives a comma-separated
    ''' list; for example, FROM_VALUE &amp; TO_VALUE gives ", FROM_VALUE, TO_VALUE". No piece closes
    ''' the parenthesis.
    ''' </summary>
    Friend Shared ReadOnly Property FROM_VALUE() As String
        Get
            Return ", FROM_VALUE"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_1() As String
        Get
            Return ", MEMO_1"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_2() As String
        Get
            Return ", MEMO_2"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_3() As String
        Get
            Return ", MEMO_3"
        End Get
    End Property
    Friend Shared ReadOnly Property NAME_LONG() As String
        Get
            Return ", NAME_LONG"
        End Get
    End Property
    Friend Shared ReadOnly Property TO_VALUE() As String
        Get
            Return ", TO_VALUE"
        End Get
    End Property
    Friend Shared ReadOnly Property UNIT() As String
        Get
            Return ", UNIT"
        End Get
    End Property
End Class
