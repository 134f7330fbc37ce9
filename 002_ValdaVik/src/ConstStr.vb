' ConstStr: strings of DialogSpecEtcCreditCard.

Friend NotInheritable Class ConstStr
    Friend Shared ReadOnly Property CREDITCARD As String
        Get
            Return "クレジットカード"
        End Get
    End Property
    ''' <summary>
    ''' The default dialog title is a whole word, unlike CommonConst.KK004, which is a suffix.
    ''' </summary>
    Friend Shared ReadOnly Property MSG_TITLE_DEFAULT As String
        Get
            Return "確認"
        End Get
    End Property
End Class

