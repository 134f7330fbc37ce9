' DialogPetCharacterAddEdit: the titles, button texts and column names its pieces use (the hidden table W.ap).
Partial Class DialogPetCharacterAddEdit


    Private NotInheritable Class Constant
        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_ADD() As String
            Get
                Return Global.W.ap.DLG_PETCHARACTER_TITLE_ADD()
            End Get
        End Property
        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_EDIT() As String
            Get
                Return Global.W.ap.DLG_PETCHARACTER_TITLE_EDIT()
            End Get
        End Property
        Friend NotInheritable Class BtnText
            Friend Shared ReadOnly Property Add() As String
                Get
                    Return Global.W.ap.BtnText_Add()
                End Get
            End Property
            Friend Shared ReadOnly Property Edit() As String
                Get
                    Return Global.W.ap.BtnText_Edit()
                End Get
            End Property
        End Class
        Friend NotInheritable Class DB7
            Friend NotInheritable Class Column
                Friend Shared ReadOnly Property ID() As String
                    Get
                        Return Global.W.ap.DB7_Column_ID()
                    End Get
                End Property
                Friend Shared ReadOnly Property PetKindID() As String
                    Get
                        Return Global.W.ap.DB7_Column_PetKindID()
                    End Get
                End Property
                Friend Shared ReadOnly Property Name() As String
                    Get
                        Return Global.W.ap.DB7_Column_Name()
                    End Get
                End Property
                Friend Shared ReadOnly Property PurchaseNo() As String
                    Get
                        Return Global.W.ap.DB7_Column_PurchaseNo()
                    End Get
                End Property
            End Class
        End Class
    End Class

End Class
