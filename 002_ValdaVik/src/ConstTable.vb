' ConstTable: table names and connection of DialogSpecEtcCreditCard, forwarding to W.ad

Friend NotInheritable Class ConstTable
    ''' <summary>
    ''' Each getter forwards to W.ClsConst on every read and keeps no copy, so the values follow
    ''' whatever that class returns.
    ''' </summary>
    Friend Shared ReadOnly Property CONNECTION_STRING As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    Friend Shared ReadOnly Property MST_CREDITCARD As String
        Get
            Return Global.W.ClsConst.MST_CREDITCARD
        End Get
    End Property
    Friend Shared ReadOnly Property MST_SPEC_ACCNT_SETTING As String
        Get
            Return Global.W.ClsConst.MST_SPEC_ACCNT_SETTING
        End Get
    End Property
End Class

