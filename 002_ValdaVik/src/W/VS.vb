' Tbl: table names of FormSpecPrtSetting, forwarding to W.ad.
Partial Friend Class Tbl
    Friend Shared ReadOnly Property MST_PRT_SETTING As String
        Get
            Return Global.W.ad.MST_PRT_SETTING
        End Get
    End Property
    Friend Shared ReadOnly Property MST_PRT_POS As String
        Get
            Return Global.W.ad.MST_PRT_POS
        End Get
    End Property
End Class
