' FormTaboo: the messages, column names and separators its pieces use.
Partial Class FormTaboo

    Private Shared ReadOnly Property Msg_Confirm() As String
        Get
            Return "確認"
        End Get
    End Property

    ''' <summary>
    ''' Starts with a space and を, so it reads correctly only when joined after the text being
    ''' deleted.
    ''' </summary>
    Private Shared ReadOnly Property Msg_Confirm_Del_User_Info_2() As String
        Get
            Return " を削除してもよろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Add_Success() As String
        Get
            Return "禁則文字を追加しました。"
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Del_Success() As String
        Get
            Return "禁則文字を削除しました。"
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Diag_Edit_Success() As String
        Get
            Return "禁則文字を変更しました。"
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Notice() As String
        Get
            Return "注意"
        End Get
    End Property

    Private Shared ReadOnly Property Msg_Notice_No_Data() As String
        Get
            Return "削除する行を選択してください。"
        End Get
    End Property

    ''' <summary>
    ''' clm_name_char and clm_set_code return ASCII column names. clm_name_set_code and
    ''' clm_name_set_name return Japanese labels, so lookups by data column need the first pair.
    ''' </summary>
    Private Shared ReadOnly Property clm_name_char() As String
        Get
            Return "name_char"
        End Get
    End Property

    Private Shared ReadOnly Property clm_name_set_code() As String
        Get
            Return "セット番号"
        End Get
    End Property

    Private Shared ReadOnly Property clm_name_set_name() As String
        Get
            Return "禁則文字"
        End Get
    End Property

    Private Shared ReadOnly Property clm_set_code() As String
        Get
            Return "set_code"
        End Get
    End Property

    ''' <summary>
    ''' Returns a tab character, so values joined or split with sep2 are tab-delimited, not
    ''' space-delimited.
    ''' </summary>
    Private Shared ReadOnly Property sep2() As String
        Get
            Return ControlChars.Tab
        End Get
    End Property

    ''' <summary>
    ''' A single quote, used to open and close SQL string literals.
    ''' </summary>
    Private Shared ReadOnly Property sq() As String
        Get
            Return "'"
        End Get
    End Property
End Class
