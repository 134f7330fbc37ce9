' DialogSpecPrtStyle: captions, messages and MST_PRT_SETTING/MST_PRT_POS column fragments, SQL punctuation, connection

Partial Class DialogSpecPrtStyle
    ''' <summary>
    ''' Formats 1 and 2 each have a left and a right label.
    ''' </summary>
    Private Shared ReadOnly Property FORMAT_1_LEFT As String
        Get
            Return "前回残高"
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_1_RIGHT As String
        Get
            Return "今回請求額"
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_2_LEFT As String
        Get
            Return "手付金"
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_2_RIGHT As String
        Get
            Return "未収金"
        End Get
    End Property
    Private Shared ReadOnly Property FORMAT_6 As String
        Get
            Return "書式の見本"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_NG_NOT_SAVE_MSG3 As String
        Get
            Return "下判子を押す設定では、この書式は選べません。"
        End Get
    End Property
    Private Shared ReadOnly Property TITLE_ERR As String
        Get
            Return "エラー"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_POSITION_SPEC_PRT As String
        Get
            Return "明細書の印刷設定を保存します。よろしいですか？"
        End Get
    End Property
    Private Shared ReadOnly Property TITLE_KAKUNIN As String
        Get
            Return "確認"
        End Get
    End Property
    ''' <summary>
    ''' Fragments ending in a quote open an SQL string literal, so the value appended must have each
    ''' QUOTE doubled to QUOTE_ESCAPED and be closed with QUOTE: A'B gives spec_title = 'A''B'.
    ''' </summary>
    Private Shared ReadOnly Property C_TITLE As String
        Get
            Return "spec_title = '"
        End Get
    End Property
    ''' <summary>
    ''' Numeric fragments end without a quote, so the number follows bare, e.g. ", spec_format = 2";
    ''' the leading comma lets each fragment follow the one before.
    ''' </summary>
    Private Shared ReadOnly Property C_FORMAT_NUM As String
        Get
            Return ", spec_format = "
        End Get
    End Property
    Private Shared ReadOnly Property C_MONEY_ABOUT As String
        Get
            Return ", spec_carryover = "
        End Get
    End Property
    Private Shared ReadOnly Property C_DEPOSIT As String
        Get
            Return ", spec_deposit = '"
        End Get
    End Property
    Private Shared ReadOnly Property C_UNPAID As String
        Get
            Return ", spec_unpaid = '"
        End Get
    End Property
    ''' <summary>
    ''' Has no leading comma, so it must come first in its SET list, with C_B5_B6 after it.
    ''' </summary>
    Private Shared ReadOnly Property C_A4 As String
        Get
            Return "spec_pos_a4 = '"
        End Get
    End Property
    Private Shared ReadOnly Property C_B5_B6 As String
        Get
            Return ", spec_pos_b5b6 = '"
        End Get
    End Property
    Private Shared ReadOnly Property KEY_NEXT_CONTROL As String
        Get
            ' SendKeys notation for the Tab key.
            Return "{TAB}"
        End Get
    End Property
    Private Shared ReadOnly Property CONNECT_STR As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    ''' <summary>
    ''' Joined with a table name, SQL_SET and the fragments, this builds a statement such as UPDATE
    ''' table SET spec_title = 'x', spec_format = 2.
    ''' </summary>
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
    ''' <summary>
    ''' Ends a statement, unlike DELIMITER, which separates columns.
    ''' </summary>
    Private Shared ReadOnly Property DELIMITER_LAST As String
        Get
            Return ";"
        End Get
    End Property
End Class

