' DialogSpecEtcLog: message strings (hidden table W.ap) and the settings row's condition

Partial Class DialogSpecEtcLog
    Private Shared ReadOnly Property Msg050n As String
        Get
            Return Global.W.ap.Msg050n
        End Get
    End Property
    Private Shared ReadOnly Property uMSG0002 As String
        Get
            Return Global.W.ap.uMSG0002
        End Get
    End Property
    Private Shared ReadOnly Property pub_spec_code As String
        Get
            Return " WHERE id = 1"
        End Get
    End Property
End Class

