' My.Resources.SpecEtcCreditCardAddEdit: the credit card dialog's heading, read from the project's resource entries.
Namespace Global.ValdaVik.My.Resources

    Friend NotInheritable Class SpecEtcCreditCardAddEdit
        Friend Shared ReadOnly Property FormHeader_CreditCardAddEdit As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.SpecEtcCreditCardAddEdit_FormHeader_CreditCardAddEdit
            End Get
        End Property
    End Class

End Namespace
