' DialogPetBreedAddEdit: the captions, column names and SQL pieces its pieces use (the hidden table W.ap).
Partial Class DialogPetBreedAddEdit

    Private NotInheritable Class Resources_dialogs
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_1() As String
            Get
                Return Global.W.ap.DialogPetBreedAddEdit_Form_1()
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_AddButton() As String
            Get
                Return Global.W.ap.DialogPetBreedAddEdit_AddButton()
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_2() As String
            Get
                Return Global.W.ap.DialogPetBreedAddEdit_Form_2()
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPetEditEdit_UpdateButton() As String
            Get
                Return Global.W.ap.DialogPetEditEdit_UpdateButton()
            End Get
        End Property
    End Class

    Private NotInheritable Class Resources_myFields
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETBREED_NAME() As String
            Get
                Return Global.W.ap.DB_PETBREEDMASTER_C_PETBREED_NAME()
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_I_SHOWORDER() As String
            Get
                Return Global.W.ap.DB_PETBREEDMASTER_I_SHOWORDER()
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETKIND_ID() As String
            Get
                Return Global.W.ap.DB_PETBREEDMASTER_C_PETKIND_ID()
            End Get
        End Property
        Friend Shared ReadOnly Property DB_PETBREEDMASTER_T_PETBREED_ID() As String
            Get
                Return Global.W.ap.DB_PETBREEDMASTER_T_PETBREED_ID()
            End Get
        End Property
    End Class

    Private NotInheritable Class Resources_methods
        Friend Shared ReadOnly Property sort_DESC() As String
            Get
                Return Global.W.ap.sort_DESC()
            End Get
        End Property
        Friend Shared ReadOnly Property eq_() As String
            Get
                Return Global.W.ap.eq_()
            End Get
        End Property
    End Class
End Class
