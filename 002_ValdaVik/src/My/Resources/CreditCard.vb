' My.Resources.CreditCard: the credit card list's control names, captions and window text, read from the
' project's resource entries (CreditCard_*).
Namespace Global.ValdaVik.My.Resources

    ''' <summary>
    ''' Unlike the sibling classes this one is NotInheritable rather than Partial. Every getter
    ''' reads a Resources.Resources property on each call instead of returning a literal.
    ''' </summary>
    Friend NotInheritable Class CreditCard
        ''' <summary>
        ''' Each property maps to the resource property of the same name with a CreditCard_ prefix.
        ''' Renaming either side without the other stops the build, because the referenced member
        ''' would no longer exist.
        ''' </summary>
        Friend Shared ReadOnly Property ComponentName_LbNm_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentName_LbNm_Creditcard
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentText_LbNm_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentText_LbNm_Creditcard
            End Get
        End Property
        ''' <summary>
        ''' NM_Creditcard has a name entry only; unlike LbNm_Creditcard, there is no text entry for
        ''' it.
        ''' </summary>
        Friend Shared ReadOnly Property ComponentName_NM_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentName_NM_Creditcard
            End Get
        End Property
        Friend Shared ReadOnly Property WindowText_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_WindowText_Creditcard
            End Get
        End Property
    End Class

End Namespace
