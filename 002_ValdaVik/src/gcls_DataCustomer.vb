' gcls_DataCustomer: the helper class W.W under another name (FormSpecDiagnosis).
Friend NotInheritable Class gcls_DataCustomer
    Friend Shared Sub ShowNotice(msg As String, parent As Form)
        Global.W.W.ShowNotice(msg, parent)
    End Sub
    Friend Shared Sub EraseNotice()
        Global.W.W.EraseNotice()
    End Sub
End Class
' ComModule: company number for the licensed options (DialogSpecEtcPoint), from the system registry key.
Friend NotInheritable Class ComModule
    Friend Shared Function GetCoNo() As String
        Return Global.W.W.GetRegValue_System("CompanyNo", "")
    End Function
End Class
