' W.CommonModule: the product type, the version mode of the system and whether a file can be opened.
Namespace Global.W
    Partial Friend Class CommonModule

        ''' <summary>
        ''' 製品の種類を取得する (GetProductType と同じ)
        ''' </summary>
        Friend Shared Function bcd() As ProductType
            Return GetProductType()
        End Function

        ''' <summary>
        ''' 版の区分 (システムのレジストリ値、未設定は空)
        ''' </summary>
        Friend Shared Function GetVersionMode() As String
            Return GetRegValue_System("VersionMode", "")
        End Function

        ''' <summary>
        ''' ファイルを開けるか (他で使用中でないか)
        ''' </summary>
        Friend Shared Function CanOpenFile(path As String) As Boolean
            Try
                Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class
End Namespace
