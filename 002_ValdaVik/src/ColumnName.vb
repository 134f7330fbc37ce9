' ColumnName: the column names of the blood exam items (FormKensaItems).
Partial Friend Class ColumnName
    ''' <summary>
    ''' Each getter returns a fixed column name; because these are properties and not Const, they
    ''' can't feed a Const initializer or an attribute argument.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_ACR() As String
        Get
            Return "BINARY_ACR"
        End Get
    End Property
    ''' <summary>
    ''' This column shares the YUHAKUKUTAI ending with BINARY_SENNYOU_YUHAKUKUTAI, so an EndsWith
    ''' test on that ending would match both.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_CHUU_YUHAKUKUTAI() As String
        Get
            Return "BINARY_CHUU_YUHAKUKUTAI"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_CRP() As String
        Get
            Return "BINARY_CRP"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_EGFR() As String
        Get
            Return "BINARY_EGFR"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_GANSEKIBAI() As String
        Get
            Return "BINARY_GANSEKIBAI"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_HBA1C() As String
        Get
            Return "BINARY_HBA1C"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_KREA() As String
        Get
            Return "BINARY_KREA"
        End Get
    End Property
    ''' <summary>
    ''' Not the same as BINARY_NYOUTANPAKU below, which differs in spelling and has no underscore;
    ''' each string must match its column exactly.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_NYOU_DENPAKU() As String
        Get
            Return "BINARY_NYOU_DENPAKU"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_GOT() As String
        Get
            Return "BINARY_NYOU_GOT"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_GPT() As String
        Get
            Return "BINARY_NYOU_GPT"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_TABAN() As String
        Get
            Return "BINARY_NYOU_TABAN"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOUTANPAKU() As String
        Get
            Return "BINARY_NYOUTANPAKU"
        End Get
    End Property
    ''' <summary>
    ''' BINARY_NYOUTOU and BINARY_TONYOU look alike but name two distinct columns.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_NYOUTOU() As String
        Get
            Return "BINARY_NYOUTOU"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_SENNYOU_YUHAKUKUTAI() As String
        Get
            Return "BINARY_SENNYOU_YUHAKUKUTAI"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_TG() As String
        Get
            Return "BINARY_TG"
        End Get
    End Property
    ''' <summary>
    ''' TODENPAKU shares its ending with BINARY_NYOU_DENPAKU, so an EndsWith test on DENPAKU would
    ''' match both.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_TODENPAKU() As String
        Get
            Return "BINARY_TODENPAKU"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_TONYOU() As String
        Get
            Return "BINARY_TONYOU"
        End Get
    End Property
    ''' <summary>
    ''' BINARY_YOUKETSU is a prefix of BINARY_YOUKETSUTOUTANPAKU, so a StartsWith or Like test on it
    ''' would match both columns.
    ''' </summary>
    Friend Shared ReadOnly Property BINARY_YOUKETSU() As String
        Get
            Return "BINARY_YOUKETSU"
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_YOUKETSUTOUTANPAKU() As String
        Get
            Return "BINARY_YOUKETSUTOUTANPAKU"
        End Get
    End Property
    ''' <summary>
    ''' The property is CODE but the column is ITEM_CODE; use the returned text, not the property
    ''' name, in SQL or DataTable lookups.
    ''' </summary>
    Friend Shared ReadOnly Property CODE() As String
        Get
            Return "ITEM_CODE"
        End Get
    End Property
    Friend Shared ReadOnly Property FROM_VALUE() As String
        Get
            Return "FROM_VALUE"
        End Get
    End Property
    ''' <summary>
    ''' This name is upper case like the others in this class, unlike the lower-case is_eval_used in
    ''' ColName.
    ''' </summary>
    Friend Shared ReadOnly Property IS_USE() As String
        Get
            Return "IS_USE"
        End Get
    End Property
    ''' <summary>
    ''' ITEM_ID, ITEM_ORDER and the ITEM_CODE returned by CODE share the ITEM_ prefix;
    ''' ODS_KENSA_ITEM ends in ITEM instead, so a prefix test misses it.
    ''' </summary>
    Friend Shared ReadOnly Property ITEM_ID() As String
        Get
            Return "ITEM_ID"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_ORDER() As String
        Get
            Return "ITEM_ORDER"
        End Get
    End Property
    ''' <summary>
    ''' MEMO_1 to MEMO_3 are separate columns with numbered names; each needs its own property.
    ''' </summary>
    Friend Shared ReadOnly Property MEMO_1() As String
        Get
            Return "MEMO_1"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_2() As String
        Get
            Return "MEMO_2"
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_3() As String
        Get
            Return "MEMO_3"
        End Get
    End Property
    Friend Shared ReadOnly Property NAME_LONG() As String
        Get
            Return "NAME_LONG"
        End Get
    End Property
    Friend Shared ReadOnly Property ODS_KENSA_ITEM() As String
        Get
            Return "ODS_KENSA_ITEM"
        End Get
    End Property
    Friend Shared ReadOnly Property TO_VALUE() As String
        Get
            Return "TO_VALUE"
        End Get
    End Property
    Friend Shared ReadOnly Property UNIT() As String
        Get
            Return "UNIT"
        End Get
    End Property
End Class
