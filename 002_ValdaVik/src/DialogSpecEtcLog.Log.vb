Partial Class DialogSpecEtcLog

    ''' <summary>
    ''' 接続プールを空にして、設定を読み直す接続が新しく開かれるようにする
    ''' </summary>
    Private Sub DBConnectClear()
        ' Closes idle pooled connections for every connection string in the process, so the next
        ' Open builds a new physical connection.
        SqlClient.SqlConnection.ClearAllPools()
    End Sub

    ''' <summary>
    ''' 設定の変更をログファイルに書き残す
    ''' </summary>
    Private Sub InsertSettingLog(ByVal is_use As Boolean)
        Try
            ' Appends one tab-separated line of time, form name and 1 or 0, creating the file if
            ' needed; PATH_SYS must end with a separator, and any failure is ignored.
            System.IO.File.AppendAllText(PATH_SYS & "SettingLog.txt", _
                Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & Me.Name & vbTab & If(is_use, 1, 0) & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

End Class
