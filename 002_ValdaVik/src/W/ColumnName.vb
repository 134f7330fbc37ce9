' ColumnName: the hidden string table W.ap under another name; each member reads W.ap's entry.
Partial Friend Class ColumnName
    Friend Shared ReadOnly Property BINARY_ACR() As String
        Get
            Return Global.W.ap.BINARY_ACR()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_CHUU_YUHAKUKUTAI() As String
        Get
            Return Global.W.ap.BINARY_CHUU_YUHAKUKUTAI()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_CRP() As String
        Get
            Return Global.W.ap.BINARY_CRP()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_EGFR() As String
        Get
            Return Global.W.ap.BINARY_EGFR()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_GANSEKIBAI() As String
        Get
            Return Global.W.ap.BINARY_GANSEKIBAI()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_HBA1C() As String
        Get
            Return Global.W.ap.BINARY_HBA1C()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_KREA() As String
        Get
            Return Global.W.ap.BINARY_KREA()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_DENPAKU() As String
        Get
            Return Global.W.ap.BINARY_NYOU_DENPAKU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_GOT() As String
        Get
            Return Global.W.ap.BINARY_NYOU_GOT()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_GPT() As String
        Get
            Return Global.W.ap.BINARY_NYOU_GPT()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOU_TABAN() As String
        Get
            Return Global.W.ap.BINARY_NYOU_TABAN()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOUTANPAKU() As String
        Get
            Return Global.W.ap.BINARY_NYOUTANPAKU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_NYOUTOU() As String
        Get
            Return Global.W.ap.BINARY_NYOUTOU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_SENNYOU_YUHAKUKUTAI() As String
        Get
            Return Global.W.ap.BINARY_SENNYOU_YUHAKUKUTAI()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_TG() As String
        Get
            Return Global.W.ap.BINARY_TG()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_TODENPAKU() As String
        Get
            Return Global.W.ap.BINARY_TODENPAKU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_TONYOU() As String
        Get
            Return Global.W.ap.BINARY_TONYOU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_YOUKETSU() As String
        Get
            Return Global.W.ap.BINARY_YOUKETSU()
        End Get
    End Property
    Friend Shared ReadOnly Property BINARY_YOUKETSUTOUTANPAKU() As String
        Get
            Return Global.W.ap.BINARY_YOUKETSUTOUTANPAKU()
        End Get
    End Property
    Friend Shared ReadOnly Property CODE() As String
        Get
            Return Global.W.ap.CODE()
        End Get
    End Property
    Friend Shared ReadOnly Property FROM_VALUE() As String
        Get
            Return Global.W.ap.FROM_VALUE()
        End Get
    End Property
    Friend Shared ReadOnly Property IS_USE() As String
        Get
            Return Global.W.ap.IS_USE()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_ID() As String
        Get
            Return Global.W.ap.ITEM_ID()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_ORDER() As String
        Get
            Return Global.W.ap.ITEM_ORDER()
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_1() As String
        Get
            Return Global.W.ap.MEMO_1()
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_2() As String
        Get
            Return Global.W.ap.MEMO_2()
        End Get
    End Property
    Friend Shared ReadOnly Property MEMO_3() As String
        Get
            Return Global.W.ap.MEMO_3()
        End Get
    End Property
    Friend Shared ReadOnly Property NAME_LONG() As String
        Get
            Return Global.W.ap.NAME_LONG()
        End Get
    End Property
    Friend Shared ReadOnly Property ODS_KENSA_ITEM() As String
        Get
            Return Global.W.ap.ODS_KENSA_ITEM()
        End Get
    End Property
    Friend Shared ReadOnly Property TO_VALUE() As String
        Get
            Return Global.W.ap.TO_VALUE()
        End Get
    End Property
    Friend Shared ReadOnly Property UNIT() As String
        Get
            Return Global.W.ap.UNIT()
        End Get
    End Property
End Class
