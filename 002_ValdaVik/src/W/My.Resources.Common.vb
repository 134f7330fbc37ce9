' My.Resources.Common: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Common
        Friend Shared ReadOnly Property Panel2() As String
            Get
                Return Global.W.ap.Panel2()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_ok_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok_Name() As String
            Get
                Return Global.W.ap.btn_ok_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property F12() As String
            Get
                Return Global.W.ap.F12()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_cancel_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Name() As String
            Get
                Return Global.W.ap.btn_cancel_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property ESC() As String
            Get
                Return Global.W.ap.ESC()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_character_Font_FamilyName() As String
            Get
                Return Global.W.ap.gbx_character_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_character_Name() As String
            Get
                Return Global.W.ap.gbx_character_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_character_Text() As String
            Get
                Return Global.W.ap.gbx_character_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_delete_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_likefood_delete_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_delete_Name() As String
            Get
                Return Global.W.ap.btn_likefood_delete_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE() As String
            Get
                Return Global.W.ap.DELETE()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_edit_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_likefood_edit_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_edit_Name() As String
            Get
                Return Global.W.ap.btn_likefood_edit_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property EDIT() As String
            Get
                Return Global.W.ap.EDIT()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_likefood_Font_FamilyName() As String
            Get
                Return Global.W.ap.c1fg_likefood_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_likefood_Name() As String
            Get
                Return Global.W.ap.c1fg_likefood_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_add_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_likefood_add_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_add_Name() As String
            Get
                Return Global.W.ap.btn_likefood_add_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property ADD() As String
            Get
                Return Global.W.ap.ADD()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_haircolor_Font_FamilyName() As String
            Get
                Return Global.W.ap.gbx_haircolor_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_haircolor_Name() As String
            Get
                Return Global.W.ap.gbx_haircolor_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_haircolor_Text() As String
            Get
                Return Global.W.ap.gbx_haircolor_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_delete_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_feedlot_delete_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_delete_Name() As String
            Get
                Return Global.W.ap.btn_feedlot_delete_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_feedlot_Font_FamilyName() As String
            Get
                Return Global.W.ap.c1fg_feedlot_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_feedlot_Name() As String
            Get
                Return Global.W.ap.c1fg_feedlot_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_edit_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_feedlot_edit_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_edit_Name() As String
            Get
                Return Global.W.ap.btn_feedlot_edit_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_add_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_feedlot_add_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_add_Name() As String
            Get
                Return Global.W.ap.btn_feedlot_add_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox2_Font_FamilyName() As String
            Get
                Return Global.W.ap.GroupBox2_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox2_Name() As String
            Get
                Return Global.W.ap.GroupBox2_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox2_Text() As String
            Get
                Return Global.W.ap.GroupBox2_Text()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_delete_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_dietary_delete_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_delete_Name() As String
            Get
                Return Global.W.ap.btn_dietary_delete_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_dietary_Font_FamilyName() As String
            Get
                Return Global.W.ap.c1fg_dietary_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_dietary_Name() As String
            Get
                Return Global.W.ap.c1fg_dietary_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_edit_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_dietary_edit_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_edit_Name() As String
            Get
                Return Global.W.ap.btn_dietary_edit_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_add_Font_FamilyName() As String
            Get
                Return Global.W.ap.btn_dietary_add_Font_FamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_add_Name() As String
            Get
                Return Global.W.ap.btn_dietary_add_Name()
            End Get
        End Property
        Friend Shared ReadOnly Property FormPetCommonFontFamilyName() As String
            Get
                Return Global.W.ap.FormPetCommonFontFamilyName()
            End Get
        End Property
        Friend Shared ReadOnly Property FormPetCommonName() As String
            Get
                Return Global.W.ap.FormPetCommonName()
            End Get
        End Property
        Friend Shared ReadOnly Property FormPetCommonText() As String
            Get
                Return Global.W.ap.FormPetCommonText()
            End Get
        End Property
    End Class
End Namespace
