' FLD: the hidden string table W.ap under another name; each member reads W.ap's entry.
Partial Friend Class FLD
    Friend Shared ReadOnly Property ITEM_ALLTEXT() As String
        Get
            Return Global.W.ap.ITEM_ALLTEXT()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_DATE() As String
        Get
            Return Global.W.ap.ITEM_DATE()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_CAPTION() As String
        Get
            Return Global.W.ap.ITEM_JYUMYO_CAPTION()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_DATE() As String
        Get
            Return Global.W.ap.ITEM_JYUMYO_DATE()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_DPCAPTION() As String
        Get
            Return Global.W.ap.ITEM_JYUMYO_DPCAPTION()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_PETNAME() As String
        Get
            Return Global.W.ap.ITEM_JYUMYO_PETNAME()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_STAFF() As String
        Get
            Return Global.W.ap.ITEM_JYUMYO_STAFF()
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_PETNAME() As String
        Get
            Return Global.W.ap.ITEM_PETNAME()
        End Get
    End Property
End Class
