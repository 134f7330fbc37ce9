' FormGeneralPw: names its pieces use and none declares. Strings are the hidden table W.ap, the connection W.ad.W, the key W.ad.CryptKey.
Partial Class FormGeneralPw
    Friend Shared ReadOnly Property SQL_SELECT() As String
        Get
            Return Global.W.ap.SQL_SELECT()
        End Get
    End Property
    Friend Shared ReadOnly Property DB_CONN() As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
    Friend Shared ReadOnly Property UK() As String
        Get
            Return Global.W.ad.CryptKey
        End Get
    End Property
    Private NotInheritable Class Resource
        Friend Shared ReadOnly Property GeneralPwMsg() As String
            Get
                Return Global.W.ap.GeneralPwMsg()
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenuNoPwMsg() As String
            Get
                Return Global.W.ap.GeneralLockMenuNoPwMsg()
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenuNoPwCaption() As String
            Get
                Return Global.W.ap.GeneralLockMenuNoPwCaption()
            End Get
        End Property
        Friend Shared ReadOnly Property GeneralLockMenu() As String
            Get
                Return Global.W.ap.GeneralLockMenu()
            End Get
        End Property
    End Class
End Class
