' ConstStr: strings of DialogSpecEtcCreditCard: the hidden table W.ap under another name

Friend NotInheritable Class ConstStr
    Friend Shared ReadOnly Property CREDITCARD As String
        Get
            Return Global.W.ap.CREDITCARD
        End Get
    End Property
    Friend Shared ReadOnly Property MSG_TITLE_DEFAULT As String
        Get
            Return Global.W.ap.MSG_TITLE_DEFAULT
        End Get
    End Property
End Class

