' W.DbInfo: connection and database names under another name (DialogEkartePrescriptionFile).
' The connection is W.ad.W; the database names of the prescription masters are the hidden table W.ap.
Namespace Global.W
    Partial Friend NotInheritable Class DbInfo
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MedTypeDbName() As String
            Get
                Return ap.DbInfo_MedTypeDbName()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupDbName() As String
            Get
                Return ap.DbInfo_GroupDbName()
            End Get
        End Property
    End Class
End Namespace
