' My.Resources.Resource: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Resource
        Friend Shared ReadOnly Property str_Asterisk() As String
            Get
                Return Global.W.ap.str_Asterisk()
            End Get
        End Property
        Friend Shared ReadOnly Property str_Disable() As String
            Get
                Return Global.W.ap.str_Disable()
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return Global.W.ap.pnl_btns_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Font() As String
            Get
                Return Global.W.ap.btn_close_Font()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Name() As String
            Get
                Return Global.W.ap.btn_close_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Text() As String
            Get
                Return Global.W.ap.btn_close_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Name() As String
            Get
                Return Global.W.ap.btn_pw_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Text() As String
            Get
                Return Global.W.ap.btn_pw_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Name() As String
            Get
                Return Global.W.ap.btn_lock_menu_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Text() As String
            Get
                Return Global.W.ap.btn_lock_menu_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return Global.W.ap.btn_dummy_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Gothic9() As String
            Get
                Return Global.W.ap.Gothic9()
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Name() As String
            Get
                Return Global.W.ap.FormGeneralPw_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Text() As String
            Get
                Return Global.W.ap.FormGeneralPw_Text()
            End Get
        End Property
    End Class
End Namespace
