' ComModule: company number for the licensed options (DialogSpecEtcPoint), from the system registry key.
Friend NotInheritable Class ComModule
    Friend Shared Function GetCoNo() As String
        Return Global.W.CommonModule.GetRegValue_System("CompanyNo", "")
    End Function
End Class
