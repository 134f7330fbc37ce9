' W.DbInfo: connection and database names under another name (DialogEkartePrescriptionFile).
' The connection is W.ClsConst.CONN_STR_1; the prescription masters' unit and group tables are in the same database.
Namespace Global.W
    Partial Friend NotInheritable Class DbInfo
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MedTypeDbName() As String
            Get
                Return "Clinic"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupDbName() As String
            Get
                Return "Clinic"
            End Get
        End Property
    End Class
End Namespace
