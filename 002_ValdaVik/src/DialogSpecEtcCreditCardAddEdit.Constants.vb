' DialogSpecEtcCreditCardAddEdit: captions and MST_CREDITCARD column names

Partial Class DialogSpecEtcCreditCardAddEdit
    ''' <summary>
    ''' Titles and button captions come in register and edit pairs.
    ''' </summary>
    Private Shared ReadOnly Property MSG_TITLE_REGIST As String
        Get
            Return "クレジットカードの登録"
        End Get
    End Property
    Private Shared ReadOnly Property BTN_NAME_REGIST As String
        Get
            Return "登録"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_TITLE_EDIT As String
        Get
            Return "クレジットカードの編集"
        End Get
    End Property
    Private Shared ReadOnly Property BTN_NAME_EDIT As String
        Get
            Return "変更"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_REGIST_INVOKE As String
        Get
            Return "登録します。よろしいですか？"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_TITLE_CONFIRM_BOX As String
        Get
            Return "確認"
        End Get
    End Property
    ''' <summary>
    ''' These three only forward ConstColumn names, so a rename there carries over here.
    ''' </summary>
    Private Shared ReadOnly Property NM_Creditcard As String
        Get
            Return ConstColumn.CREDITCARD_NAME
        End Get
    End Property
    Private Shared ReadOnly Property N_Sort As String
        Get
            Return ConstColumn.SPEC_ODR_SEQ
        End Get
    End Property
    Private Shared ReadOnly Property Desc As String
        Get
            ' The leading space lets it be appended straight after a column name, e.g. N_Sort &
            ' Desc ends in " DESC".
            Return " DESC"
        End Get
    End Property
    Private Shared ReadOnly Property N_Tbl_Status As String
        Get
            Return ConstColumn.SPEC_ODR_USE
        End Get
    End Property
    Private Shared ReadOnly Property N_New As String
        Get
            ' Unlike the ConstColumn forwards above, this column name is a literal.
            Return "credit_card_id"
        End Get
    End Property
End Class

