' FormTaboo: the messages, column names and separators its pieces use (the hidden table W.ap).
Partial Class FormTaboo

    Private Shared ReadOnly Property Msg_Confirm() As String
        Get
            Return Global.W.ap.Msg_Confirm()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Confirm_Del_User_Info_2() As String
        Get
            Return Global.W.ap.Msg_Confirm_Del_User_Info_2()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Add_Success() As String
        Get
            Return Global.W.ap.Msg_Diag_Add_Success()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Del_Success() As String
        Get
            Return Global.W.ap.Msg_Diag_Del_Success()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Edit_Success() As String
        Get
            Return Global.W.ap.Msg_Diag_Edit_Success()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Notice() As String
        Get
            Return Global.W.ap.Msg_Notice()
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Notice_No_Data() As String
        Get
            Return Global.W.ap.Msg_Notice_No_Data()
        End Get
    End Property

    Private Shared ReadOnly Property clm_name_char() As String
        Get
            Return Global.W.ap.clm_name_char()
        End Get
    End Property

    Private Shared ReadOnly Property clm_name_set_code() As String
        Get
            Return Global.W.ap.clm_name_set_code()
        End Get
    End Property

    Private Shared ReadOnly Property clm_name_set_name() As String
        Get
            Return Global.W.ap.clm_name_set_name()
        End Get
    End Property

    Private Shared ReadOnly Property clm_set_code() As String
        Get
            Return Global.W.ap.clm_set_code()
        End Get
    End Property

    Private Shared ReadOnly Property sep2() As String
        Get
            Return Global.W.ap.sep2()
        End Get
    End Property

    Private Shared ReadOnly Property sq() As String
        Get
            Return Global.W.ap.sq()
        End Get
    End Property
End Class
