' My.Resources.Word: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Word
        Friend Shared ReadOnly Property str_ok() As String
            Get
                Return Global.W.ap.str_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property str_cancel() As String
            Get
                Return Global.W.ap.str_cancel()
            End Get
        End Property
        Friend Shared ReadOnly Property str_name() As String
            Get
                Return Global.W.ap.str_name()
            End Get
        End Property
        Friend Shared ReadOnly Property str_use() As String
            Get
                Return Global.W.ap.str_use()
            End Get
        End Property
        Friend Shared ReadOnly Property str_alert_max20length() As String
            Get
                Return Global.W.ap.str_alert_max20length()
            End Get
        End Property
    End Class
End Namespace
