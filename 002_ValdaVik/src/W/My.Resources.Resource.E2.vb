' My.Resources.Resource: the captions and control names of FormGeneralPw and DialogGeneralPwLockMenu.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Resource
        Friend Shared ReadOnly Property str_Asterisk() As String
            Get
                Return "*"
            End Get
        End Property
        Friend Shared ReadOnly Property str_Disable() As String
            Get
                Return "無効"
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return "pnl_btns"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Font() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Name() As String
            Get
                Return "btn_close"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Text() As String
            Get
                Return "閉じる"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Name() As String
            Get
                Return "btn_pw"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Text() As String
            Get
                Return "パスワード設定"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Name() As String
            Get
                Return "btn_lock_menu"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Text() As String
            Get
                Return "ロックメニュー設定"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return "btn_dummy"
            End Get
        End Property
        Friend Shared ReadOnly Property Gothic9() As String
            Get
                Return "MS UI Gothic"
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Name() As String
            Get
                Return "FormGeneralPw"
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Text() As String
            Get
                Return "パスワード"
            End Get
        End Property
    End Class
End Namespace
