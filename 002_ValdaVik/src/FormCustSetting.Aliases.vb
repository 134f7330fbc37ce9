' FormCustSetting: the setting names its pieces use (the hidden table W.ap).
Partial Class FormCustSetting

    Private NotInheritable Class SI
        Friend Shared ReadOnly Property cnsv_DM_USERDEF() As String
            Get
                Return Global.W.ap.cnsv_DM_USERDEF()
            End Get
        End Property
        Friend Shared ReadOnly Property cnsv_GROUP_CUSTTYPE_NEXTREASON() As String
            Get
                Return Global.W.ap.cnsv_GROUP_CUSTTYPE_NEXTREASON()
            End Get
        End Property
    End Class
End Class
