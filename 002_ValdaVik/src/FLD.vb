' FLD: the field names of the DM report layout (DialogDmPrtSetting).
Partial Friend Class FLD
    ''' <summary>
    ''' Each property returns text identical to its own name. The returned string is the field name,
    ''' so renaming a property alone leaves the field name unchanged.
    ''' </summary>
    Friend Shared ReadOnly Property ITEM_ALLTEXT() As String
        Get
            Return "ITEM_ALLTEXT"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_DATE() As String
        Get
            Return "ITEM_DATE"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_CAPTION() As String
        Get
            Return "ITEM_JYUMYO_CAPTION"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_DATE() As String
        Get
            Return "ITEM_JYUMYO_DATE"
        End Get
    End Property
    ''' <summary>
    ''' This differs from ITEM_JYUMYO_CAPTION by its DP part, so the two name separate fields.
    ''' </summary>
    Friend Shared ReadOnly Property ITEM_JYUMYO_DPCAPTION() As String
        Get
            Return "ITEM_JYUMYO_DPCAPTION"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_PETNAME() As String
        Get
            Return "ITEM_JYUMYO_PETNAME"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_JYUMYO_STAFF() As String
        Get
            Return "ITEM_JYUMYO_STAFF"
        End Get
    End Property
    ''' <summary>
    ''' This is distinct from ITEM_JYUMYO_PETNAME, so the two pet-name fields are separate entries.
    ''' </summary>
    Friend Shared ReadOnly Property ITEM_PETNAME() As String
        Get
            Return "ITEM_PETNAME"
        End Get
    End Property
End Class
