Partial Class DialogKensaAgeType

    Private Shared ReadOnly Property CONN_STR As String
        Get
            Return Global.W.ad.W
        End Get
    End Property

    Private Const SQL_UPDATE As String = "UPDATE "

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly DEFAULT_UPDATE_WHERE As String = CStr(Global.W.ap.DEFAULT_UPDATE_WHERE)

End Class
