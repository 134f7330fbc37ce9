' DialogSpecPrtStyle: captions, messages and MST_PRT_SETTING/MST_PRT_POS column fragments (hidden table W.ap), SQL punctuation, connection

Partial Class DialogSpecPrtStyle
    Private Shared ReadOnly Property FORMAT_1_LEFT As String
        Get
            Return Global.W.ap.FORMAT_1_LEFT
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_1_RIGHT As String
        Get
            Return Global.W.ap.FORMAT_1_RIGHT
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_2_LEFT As String
        Get
            Return Global.W.ap.FORMAT_2_LEFT
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_2_RIGHT As String
        Get
            Return Global.W.ap.FORMAT_2_RIGHT
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_6 As String
        Get
            Return Global.W.ap.FORMAT_6
        End Get
    End Property
    Private Shared ReadOnly Property MSG_NG_NOT_SAVE_MSG3 As String
        Get
            Return Global.W.ap.MSG_NG_NOT_SAVE_MSG3
        End Get
    End Property
    Private Shared ReadOnly Property TITLE_ERR As String
        Get
            Return Global.W.ap.TITLE_ERR
        End Get
    End Property
    Private Shared ReadOnly Property MSG_POSITION_SPEC_PRT As String
        Get
            Return Global.W.ap.MSG_POSITION_SPEC_PRT
        End Get
    End Property
    Private Shared ReadOnly Property TITLE_KAKUNIN As String
        Get
            Return Global.W.ap.TITLE_KAKUNIN
        End Get
    End Property
    Private Shared ReadOnly Property C_TITLE As String
        Get
            Return Global.W.ap.C_TITLE
        End Get
    End Property
    Private Shared ReadOnly Property C_FORMAT_NUM As String
        Get
            Return Global.W.ap.C_FORMAT_NUM
        End Get
    End Property
    Private Shared ReadOnly Property C_MONEY_ABOUT As String
        Get
            Return Global.W.ap.C_MONEY_ABOUT
        End Get
    End Property
    Private Shared ReadOnly Property C_DEPOSIT As String
        Get
            Return Global.W.ap.C_DEPOSIT
        End Get
    End Property
    Private Shared ReadOnly Property C_UNPAID As String
        Get
            Return Global.W.ap.C_UNPAID
        End Get
    End Property
    Private Shared ReadOnly Property C_A4 As String
        Get
            Return Global.W.ap.C_A4
        End Get
    End Property
    Private Shared ReadOnly Property C_B5_B6 As String
        Get
            Return Global.W.ap.C_B5_B6
        End Get
    End Property
    Private Shared ReadOnly Property KEY_NEXT_CONTROL As String
        Get
            Return "{TAB}"
        End Get
    End Property
    Private Shared ReadOnly Property CONNECT_STR As String
        Get
            Return Global.W.ad.W
        End Get
    End Property
    Private Shared ReadOnly Property SQL_UPDATE As String
        Get
            Return "UPDATE "
        End Get
    End Property
    Private Shared ReadOnly Property SQL_SET As String
        Get
            Return " SET "
        End Get
    End Property
    Private Shared ReadOnly Property QUOTE As String
        Get
            Return "'"
        End Get
    End Property
    Private Shared ReadOnly Property QUOTE_ESCAPED As String
        Get
            Return "''"
        End Get
    End Property
    Private Shared ReadOnly Property DELIMITER As String
        Get
            Return ","
        End Get
    End Property
    Private Shared ReadOnly Property DELIMITER_LAST As String
        Get
            Return ";"
        End Get
    End Property
End Class

