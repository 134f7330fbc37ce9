' My.Resources.ResFormUserFlag: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class ResFormUserFlag
        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return Global.W.ap.pnl_btns_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok_Name() As String
            Get
                Return Global.W.ap.btn_ok_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Name() As String
            Get
                Return Global.W.ap.btn_cancel_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Name() As String
            Get
                Return Global.W.ap.GroupBox_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Text() As String
            Get
                Return Global.W.ap.GroupBox_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_userflag1_Name() As String
            Get
                Return Global.W.ap.pnl_userflag1_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_name1_Name() As String
            Get
                Return Global.W.ap.tbx_name1_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Label_Name() As String
            Get
                Return Global.W.ap.Label_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property cbx_is_use1_Name() As String
            Get
                Return Global.W.ap.cbx_is_use1_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Name2() As String
            Get
                Return Global.W.ap.GroupBox_Name2()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Text2() As String
            Get
                Return Global.W.ap.GroupBox_Text2()
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_userflag2_Name() As String
            Get
                Return Global.W.ap.pnl_userflag2_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_name2_Name() As String
            Get
                Return Global.W.ap.tbx_name2_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Label_Name2() As String
            Get
                Return Global.W.ap.Label_Name2()
            End Get
        End Property
        Friend Shared ReadOnly Property cbx_is_use2_Name() As String
            Get
                Return Global.W.ap.cbx_is_use2_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Label_Name3() As String
            Get
                Return Global.W.ap.Label_Name3()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return Global.W.ap.btn_dummy_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Name() As String
            Get
                Return Global.W.ap.Name()
            End Get
        End Property
        Friend Shared ReadOnly Property Text() As String
            Get
                Return Global.W.ap.Text()
            End Get
        End Property
    End Class
End Namespace
