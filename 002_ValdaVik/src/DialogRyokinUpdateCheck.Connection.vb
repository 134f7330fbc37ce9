' DialogRyokinUpdateCheck: its connection G_ADO (W.ad.W)

Partial Class DialogRyokinUpdateCheck
    Private Shared ReadOnly Property G_ADO As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
End Class

