' DbConfig: connection and table names of DialogSpecEtcPoint, forwarding to W.ad

Friend NotInheritable Class DbConfig
    ''' <summary>
    ''' This reads through on each access, like the other CONN_STR_1 forwarders.
    ''' </summary>
    Friend Shared ReadOnly Property con As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    Friend Shared ReadOnly Property mst_spec_accnt_setting As String
        Get
            Return Global.W.ClsConst.MST_SPEC_ACCNT_SETTING
        End Get
    End Property
    ''' <summary>
    ''' Unlike its neighbours, this value is a literal here rather than forwarded, and SystemName
    ''' has no MST_CO constant.
    ''' </summary>
    Friend Shared ReadOnly Property mst_co As String
        Get
            Return "MST_CO"
        End Get
    End Property
End Class

