Partial Public Class DialogInsEdit

    ' 病院Webを開くブラウザ
    Private NotInheritable Class CMN
        Friend Shared ReadOnly Property browser As String
            Get
                Return CStr(Global.W.ap.browser())
            End Get
        End Property
    End Class

End Class
