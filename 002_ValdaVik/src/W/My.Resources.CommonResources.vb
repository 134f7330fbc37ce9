' My.Resources.CommonResources: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class CommonResources
        Friend Shared ReadOnly Property P_FONT_NAME() As String
            Get
                Return Global.W.ap.P_FONT_NAME()
            End Get
        End Property
        Friend Shared ReadOnly Property P_BTN_OK() As String
            Get
                Return Global.W.ap.P_BTN_OK()
            End Get
        End Property
        Friend Shared ReadOnly Property P_BTN_CANCEL() As String
            Get
                Return Global.W.ap.P_BTN_CANCEL()
            End Get
        End Property
        Friend Shared ReadOnly Property M1630_040_TITLE() As String
            Get
                Return Global.W.ap.M1630_040_TITLE()
            End Get
        End Property
        Friend Shared ReadOnly Property P_BTN_BLANK() As String
            Get
                Return Global.W.ap.P_BTN_BLANK()
            End Get
        End Property
    End Class
End Namespace
