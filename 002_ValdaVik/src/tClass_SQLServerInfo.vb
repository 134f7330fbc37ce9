' tClass_SQLServerInfo: the main connection W.ad.W under another name (DialogSpecEtcLog)

Friend NotInheritable Class tClass_SQLServerInfo
    Friend Shared ReadOnly Property ConnectionString As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
End Class

