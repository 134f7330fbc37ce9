' DialogPetBreedAddEdit: the captions, column names and SQL pieces its pieces use.
Partial Class DialogPetBreedAddEdit

    ''' <summary>
    ''' Captions for the two modes: Form_1 and AddButton are the texts for adding a breed, and
    ''' Form_2 and the update button are the texts for changing one.
    ''' </summary>
    Private NotInheritable Class Resources_dialogs
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_1() As String
            Get
                Return "品種の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_AddButton() As String
            Get
                Return "追加"
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_2() As String
            Get
                Return "品種の変更"
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetEditEdit_UpdateButton() As String
            Get
                Return "変更"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Each property returns a fixed column name. The property names do not follow the values, so
    ''' go by the returned text: I_SHOWORDER gives SNO and T_PETBREED_ID gives disp_order.
    ''' </summary>
    Private NotInheritable Class Resources_myFields
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETBREED_NAME() As String
            Get
                Return "name"
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_I_SHOWORDER() As String
            Get
                Return "SNO"
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETKIND_ID() As String
            Get
                Return "pet_kind_id"
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_T_PETBREED_ID() As String
            Get
                Return "disp_order"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' SQL fragments that carry their own spaces. For example, disp_order &amp; sort_DESC gives
    ''' "disp_order DESC", and pet_kind_id &amp; eq_ &amp; 5 gives "pet_kind_id = 5".
    ''' </summary>
    Private NotInheritable Class Resources_methods
        Friend Shared ReadOnly Property sort_DESC() As String
            Get
                Return " DESC"
            End Get
        End Property
        Friend Shared ReadOnly Property eq_() As String
            Get
                Return " = "
            End Get
        End Property
    End Class
End Class
