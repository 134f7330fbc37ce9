' TBName: connection and table name of DialogSpecPrtSpecCo, forwarding to W.ad

Friend NotInheritable Class TBName
    Friend Shared ReadOnly Property ConnectionString As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    Friend Shared ReadOnly Property MST_SPEC_ACCNT_PRT_SPEC_CO As String
        Get
            Return Global.W.ClsConst.MST_SPEC_ACCNT_PRT_SPEC_CO
        End Get
    End Property
End Class

