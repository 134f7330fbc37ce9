Partial Public Class DialogInsEdit

    ' 病院Webを開くブラウザ
    Private NotInheritable Class CMN
        ''' <summary>
        ''' Shared and read-only, so every caller gets the same browser path.
        ''' </summary>
        Friend Shared ReadOnly Property browser As String
            Get
                Return "C:\Program Files\Internet Explorer\iexplore.exe"
            End Get
        End Property
    End Class

End Class
