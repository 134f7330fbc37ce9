' VS: the helper class W.W under another name (FormSpecPrtSetting).
Friend NotInheritable Class VS
    ' マスタを更新した後の読み直し (W.W.ati)
    Friend Shared Sub SetUseStatus(tblname As String)
        Global.W.W.ati(tblname)
    End Sub
    Friend Shared Sub ShowNotice(msg As String, parent As Form)
        Global.W.W.ShowNotice(msg, parent)
    End Sub
End Class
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
