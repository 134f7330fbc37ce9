' FullColumnName: the column list pieces of the blood exam items' insert (FormKensaItems); AM and PM read the hidden table W.ap.
Partial Friend Class FullColumnName
    Friend Shared ReadOnly Property AM() As String
        Get
            Return Global.W.ap.AM()
        End Get
    End Property
    Friend Shared ReadOnly Property BIKOU() As String
        Get
            Return ", BIKOU"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_BIKOU_1() As String
        Get
            Return ", BINARY_BIKOU_1"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_BIKOU_2() As String
        Get
            Return ", BINARY_BIKOU_2"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_BIKOU_3() As String
        Get
            Return ", BINARY_BIKOU_3"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_CHUUSIKI() As String
        Get
            Return ", BINARY_CHUUSIKI"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_KEN_CD() As String
        Get
            Return ", BINARY_KEN_CD"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_KEN_TANI() As String
        Get
            Return ", BINARY_KEN_TANI"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_OLD_YOUKETSU() As String
        Get
            Return ", BINARY_OLD_YOUKETSU"
        End Get
    End Property
    Friend Shared ReadOnly Property C_CODE_KBN() As String
        Get
            Return ", C_CODE_KBN"
        End Get
    End Property
    Friend Shared ReadOnly Property C_HAN_EXT() As String
        Get
            Return ", C_HAN_EXT"
        End Get
    End Property
    Friend Shared ReadOnly Property CHOKUZENNOMIKETSU() As String
        Get
            Return ", CHOKUZENNOMIKETSU"
        End Get
    End Property
    Friend Shared ReadOnly Property FROM_VALUE() As String
        Get
            Return ", FROM_VALUE"
        End Get
    End Property
    Friend Shared ReadOnly Property IS_ODS_ITEM() As String
        Get
            Return ", IS_ODS_ITEM"
        End Get
    End Property
    Friend Shared ReadOnly Property IS_SHISEIKETSU() As String
        Get
            Return ", IS_SHISEIKETSU"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_1() As String
        Get
            Return ", MEMO_1"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_2() As String
        Get
            Return ", MEMO_2"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_3() As String
        Get
            Return ", MEMO_3"
        End Get
    End Property
    Friend Shared ReadOnly Property N_KEN_GRP_CD() As String
        Get
            Return ", N_KEN_GRP_CD"
        End Get
    End Property
    Friend Shared ReadOnly Property NAME() As String
        Get
            Return ", NAME"
        End Get
    End Property
    Friend Shared ReadOnly Property NAME_LONG() As String
        Get
            Return ", NAME_LONG"
        End Get
    End Property
    Friend Shared ReadOnly Property PM() As String
        Get
            Return Global.W.ap.PM()
        End Get
    End Property
    Friend Shared ReadOnly Property RYOYAKIKAN_KETA_SURYORYOKUHANI() As String
        Get
            Return ", RYOYAKIKAN_KETA_SURYORYOKUHANI"
        End Get
    End Property
    Friend Shared ReadOnly Property SHORT_NAME() As String
        Get
            Return ", SHORT_NAME"
        End Get
    End Property
    Friend Shared ReadOnly Property TO_VALUE() As String
        Get
            Return ", TO_VALUE"
        End Get
    End Property
    Friend Shared ReadOnly Property TOKUTEI_SHINDAN_KENDIAI() As String
        Get
            Return ", TOKUTEI_SHINDAN_KENDIAI"
        End Get
    End Property
    Friend Shared ReadOnly Property UNIT() As String
        Get
            Return ", UNIT"
        End Get
    End Property
    Friend Shared ReadOnly Property YUKOKETA_SURYORYOKUHANI() As String
        Get
            Return ", YUKOKETA_SURYORYOKUHANI"
        End Get
    End Property
End Class
