' DialogRyokinUpdateCheck: its connection G_ADO (W.ClsConst.CONN_STR_1)

Partial Class DialogRyokinUpdateCheck
    Private Shared ReadOnly Property G_ADO As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
End Class

