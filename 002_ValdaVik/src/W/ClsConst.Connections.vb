' ClsConst: the main connection string (CONN_STR_1) under the name ConnectionString.
Namespace Global.W
Partial Friend Class ClsConst

    ''' <summary>
    ''' メインデータベースへの接続文字列 (W と同じ)
    ''' </summary>
    Friend Shared ReadOnly Property ConnectionString As String
        Get
            Return CONN_STR_1
        End Get
    End Property

End Class
End Namespace
