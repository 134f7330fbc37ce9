' DialogPetCharacterAddEdit: the titles, button texts and column names its pieces use.
Partial Class DialogPetCharacterAddEdit


    ''' <summary>
    ''' Texts grouped by use: the title pair and BtnText give the add and change captions, and
    ''' DB7.Column gives the column names for the character rows.
    ''' </summary>
    Private NotInheritable Class Constant
        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_ADD() As String
            Get
                Return "性格の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_EDIT() As String
            Get
                Return "性格の変更"
            End Get
        End Property
        Friend NotInheritable Class BtnText
            Friend Shared ReadOnly Property Add() As String
                Get
                    Return "追加"
                End Get
            End Property
            Friend Shared ReadOnly Property Edit() As String
                Get
                    Return "変更"
                End Get
            End Property
        End Class
        Friend NotInheritable Class DB7
            Friend NotInheritable Class Column
                ''' <summary>
                ''' ID returns SNO, so a key lookup by ID targets the SNO column.
                ''' </summary>
                Friend Shared ReadOnly Property ID() As String
                    Get
                        Return "SNO"
                    End Get
                End Property
                Friend Shared ReadOnly Property PetKindID() As String
                    Get
                        Return "pet_kind_id"
                    End Get
                End Property
                Friend Shared ReadOnly Property Name() As String
                    Get
                        Return "name"
                    End Get
                End Property
                ''' <summary>
                ''' Returns disp_order, the same column text that DialogPetBreedAddEdit returns for
                ''' its T_PETBREED_ID property.
                ''' </summary>
                Friend Shared ReadOnly Property DispOrder() As String
                    Get
                        Return "disp_order"
                    End Get
                End Property
            End Class
        End Class
    End Class

End Class
