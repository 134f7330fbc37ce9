' tClass_SQLServerInfo: the main connection W.ClsConst.CONN_STR_1 under another name (DialogSpecEtcLog)

Friend NotInheritable Class tClass_SQLServerInfo
    Friend Shared ReadOnly Property ConnectionString As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
End Class

