' ConstColumn: column names of MST_CREDITCARD / MST_SPEC_ACCNT_SETTING (DialogSpecEtcCreditCard)

Friend NotInheritable Class ConstColumn
    ''' <summary>
    ''' CREDITCARD_NAME and SPEC_ITM_NAME both return credit_card_name, and SPEC_ITM_CODE1 and
    ''' SPEC_ODR_USE both return is_visible; changing one of a pair leaves the other as it was.
    ''' </summary>
    Friend Shared ReadOnly Property CREDITCARD_NAME As String
        Get
            Return "credit_card_name"
        End Get
    End Property
    Friend Shared ReadOnly Property SPEC_ITM_NAME As String
        Get
            Return "credit_card_name"
        End Get
    End Property
    Friend Shared ReadOnly Property SPEC_ITM_CODE1 As String
        Get
            Return "is_visible"
        End Get
    End Property
    Friend Shared ReadOnly Property SPEC_ODR_SEQ As String
        Get
            Return "seq"
        End Get
    End Property
    Friend Shared ReadOnly Property SPEC_ODR_USE As String
        Get
            Return "is_visible"
        End Get
    End Property
    ''' <summary>
    ''' The same column name is written into ConstSql.UPDATE_TABLE as literal text, so a rename must
    ''' change both.
    ''' </summary>
    Friend Shared ReadOnly Property SPEC_ODR_USE_CREDITCARD_INFO As String
        Get
            Return "use_creditcard_info"
        End Get
    End Property
End Class

