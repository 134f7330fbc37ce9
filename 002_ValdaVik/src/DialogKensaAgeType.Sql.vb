Partial Class DialogKensaAgeType

    Private Shared ReadOnly Property CONN_STR As String
        Get
            ' Read from ClsConst on each access.
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' Holds only the keyword and a trailing space, so the table and clauses follow directly.
    ''' </summary>
    Private Const SQL_UPDATE As String = "UPDATE "

    ' 更新の条件 (表は1行)
    Private Shared ReadOnly DEFAULT_UPDATE_WHERE As String = "WHERE 1 = 1"

End Class
