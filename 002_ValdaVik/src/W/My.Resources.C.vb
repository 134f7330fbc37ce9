' My.Resources holders of group C: Resource1, PublicConst, CreditCard, SpecEtcCreditCardAddEdit read the
' project's own resource entries; ctlString7 is the hidden table W.ap under another name.
Namespace Global.ValdaVik.My.Resources

    Friend NotInheritable Class Resource1
        Friend Shared ReadOnly Property ms_s_10 As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.Resource1_ms_s_10
            End Get
        End Property
        Friend Shared ReadOnly Property MS_Gothic As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.Resource1_MS_Gothic
            End Get
        End Property
        Private Shared Function ColorOf(name As String) As System.Drawing.Color
            Return System.Drawing.Color.FromName(Global.ValdaVik.My.Resources.Resources.ResourceManager.GetString(name, Global.ValdaVik.My.Resources.Resources.Culture))
        End Function
        Friend Shared ReadOnly Property BackColor_base_window As System.Drawing.Color
            Get
                Return ColorOf("Resource1_BackColor_base_window")
            End Get
        End Property
        Friend Shared ReadOnly Property BackColor_base_panel As System.Drawing.Color
            Get
                Return ColorOf("Resource1_BackColor_base_panel")
            End Get
        End Property
        Friend Shared ReadOnly Property CalendarToDefaultBack As System.Drawing.Color
            Get
                Return ColorOf("Resource1_CalendarToDefaultBack")
            End Get
        End Property
    End Class

    Friend NotInheritable Class PublicConst
        Friend Shared ReadOnly Property FontNameDefault As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_FontNameDefault
            End Get
        End Property
        Friend Shared ReadOnly Property FontNameText As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_FontNameText
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentName_BtnOK As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_ComponentName_BtnOK
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentName_BtnCancel As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_ComponentName_BtnCancel
            End Get
        End Property
        Friend Shared ReadOnly Property Text_BtnOK As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_Text_BtnOK
            End Get
        End Property
        Friend Shared ReadOnly Property Text_BtnCancel As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_Text_BtnCancel
            End Get
        End Property
    End Class

    Friend NotInheritable Class CreditCard
        Friend Shared ReadOnly Property ComponentName_LbNm_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentName_LbNm_Creditcard
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentText_LbNm_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentText_LbNm_Creditcard
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentName_NM_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_ComponentName_NM_Creditcard
            End Get
        End Property
        Friend Shared ReadOnly Property WindowText_Creditcard As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.CreditCard_WindowText_Creditcard
            End Get
        End Property
    End Class

    Friend NotInheritable Class SpecEtcCreditCardAddEdit
        Friend Shared ReadOnly Property FormHeader_CreditCardAddEdit As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.SpecEtcCreditCardAddEdit_FormHeader_CreditCardAddEdit
            End Get
        End Property
    End Class

    Friend NotInheritable Class ctlString7
        Friend Shared ReadOnly Property bcz As String
            Get
                Return Global.W.ap.bcz
            End Get
        End Property
        Friend Shared ReadOnly Property bda As String
            Get
                Return Global.W.ap.bda
            End Get
        End Property
        Friend Shared ReadOnly Property bdb As String
            Get
                Return Global.W.ap.bdb
            End Get
        End Property
        Friend Shared ReadOnly Property bdc As String
            Get
                Return Global.W.ap.bdc
            End Get
        End Property
        Friend Shared ReadOnly Property bdg As String
            Get
                Return Global.W.ap.bdg
            End Get
        End Property
        Friend Shared ReadOnly Property bdy As String
            Get
                Return Global.W.ap.bdy
            End Get
        End Property
        Friend Shared ReadOnly Property bdz As String
            Get
                Return Global.W.ap.bdz
            End Get
        End Property
        Friend Shared ReadOnly Property ccy As String
            Get
                Return Global.W.ap.ccy
            End Get
        End Property
        Friend Shared ReadOnly Property ccz As String
            Get
                Return Global.W.ap.ccz
            End Get
        End Property
        Friend Shared ReadOnly Property cda As String
            Get
                Return Global.W.ap.cda
            End Get
        End Property
        Friend Shared ReadOnly Property eqi As String
            Get
                Return Global.W.ap.eqi
            End Get
        End Property
        Friend Shared ReadOnly Property fsk As String
            Get
                Return Global.W.ap.fsk
            End Get
        End Property
        Friend Shared ReadOnly Property gqj As String
            Get
                Return Global.W.ap.gqj
            End Get
        End Property
        Friend Shared ReadOnly Property gqk As String
            Get
                Return Global.W.ap.gqk
            End Get
        End Property
        Friend Shared ReadOnly Property gql As String
            Get
                Return Global.W.ap.gql
            End Get
        End Property
        Friend Shared ReadOnly Property gqm As String
            Get
                Return Global.W.ap.gqm
            End Get
        End Property
        Friend Shared ReadOnly Property gqn As String
            Get
                Return Global.W.ap.gqn
            End Get
        End Property
        Friend Shared ReadOnly Property gqo As String
            Get
                Return Global.W.ap.gqo
            End Get
        End Property
        Friend Shared ReadOnly Property gqp As String
            Get
                Return Global.W.ap.gqp
            End Get
        End Property
        Friend Shared ReadOnly Property gqq As String
            Get
                Return Global.W.ap.gqq
            End Get
        End Property
        Friend Shared ReadOnly Property gqr As String
            Get
                Return Global.W.ap.gqr
            End Get
        End Property
        Friend Shared ReadOnly Property gqs As String
            Get
                Return Global.W.ap.gqs
            End Get
        End Property
    End Class

End Namespace
