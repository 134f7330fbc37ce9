' My.Resources.Common: the captions, control names and font of FormPetCommon.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Common
        ''' <summary>
        ''' Each property in this file returns a fixed string literal, so a read never fails and
        ''' gives the same text on every call. Changing a value here changes it for every reader of
        ''' that property. Panel2 has a name only, with no font or caption property beside it.
        ''' </summary>
        Friend Shared ReadOnly Property Panel2() As String
            Get
                Return "Panel2"
            End Get
        End Property
        ''' <summary>
        ''' The font properties hold only a family name, with no size or style. Every control
        ''' repeats "Meiryo UI" in its own getter, so moving the whole form to another family means
        ''' editing each of them and FormPetCommonFontFamilyName too.
        ''' </summary>
        Friend Shared ReadOnly Property btn_ok_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        ''' <summary>
        ''' Each _Name getter returns its own prefix as text: btn_ok_Name gives "btn_ok". Keep the
        ''' two in step if a control is renamed.
        ''' </summary>
        Friend Shared ReadOnly Property btn_ok_Name() As String
            Get
                Return "btn_ok"
            End Get
        End Property
        ''' <summary>
        ''' The OK caption sits under the key name F12 rather than a btn_ok_Text property. It
        ''' carries its shortcut in parentheses: "OK(F12)".
        ''' </summary>
        Friend Shared ReadOnly Property F12() As String
            Get
                Return "OK(F12)"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Name() As String
            Get
                Return "btn_cancel"
            End Get
        End Property
        ''' <summary>
        ''' The cancel caption ("Cancel(Esc)" in Japanese) names the Esc key in its text. It has to
        ''' be edited by hand along with any change to which key cancels.
        ''' </summary>
        Friend Shared ReadOnly Property ESC() As String
            Get
                Return "キャンセル(Esc)"
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_character_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_character_Name() As String
            Get
                Return "gbx_character"
            End Get
        End Property
        ''' <summary>
        ''' Caption of the favourite-food group (好物), which holds the likefood grid and buttons.
        ''' </summary>
        Friend Shared ReadOnly Property gbx_character_Text() As String
            Get
                Return "好物"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_delete_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_delete_Name() As String
            Get
                Return "btn_likefood_delete"
            End Get
        End Property
        ''' <summary>
        ''' DELETE, EDIT and ADD are the only delete, edit and add captions in this file. The
        ''' feedlot and dietary buttons have names and fonts here but no caption of their own, so
        ''' any of them showing these words shares this one text (削除 = delete, 編集 = edit, 追加 = add).
        ''' </summary>
        Friend Shared ReadOnly Property DELETE() As String
            Get
                Return "削除"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_edit_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_edit_Name() As String
            Get
                Return "btn_likefood_edit"
            End Get
        End Property
        Friend Shared ReadOnly Property EDIT() As String
            Get
                Return "編集"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_likefood_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_likefood_Name() As String
            Get
                Return "c1fg_likefood"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_add_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_likefood_add_Name() As String
            Get
                Return "btn_likefood_add"
            End Get
        End Property
        Friend Shared ReadOnly Property ADD() As String
            Get
                Return "追加"
            End Get
        End Property
        ''' <summary>
        ''' The group named gbx_haircolor is captioned 飼料 (feed), and its entries come just before
        ''' the btn_feedlot_ and c1fg_feedlot ones, so going by the code it is the feed group. Its
        ''' _Name value must still read "gbx_haircolor".
        ''' </summary>
        Friend Shared ReadOnly Property gbx_haircolor_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_haircolor_Name() As String
            Get
                Return "gbx_haircolor"
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_haircolor_Text() As String
            Get
                Return "飼料"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_delete_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_delete_Name() As String
            Get
                Return "btn_feedlot_delete"
            End Get
        End Property
        ''' <summary>
        ''' The three c1fg_ grids (likefood, feedlot, dietary) each get a name and a font here but
        ''' no caption.
        ''' </summary>
        Friend Shared ReadOnly Property c1fg_feedlot_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_feedlot_Name() As String
            Get
                Return "c1fg_feedlot"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_edit_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_edit_Name() As String
            Get
                Return "btn_feedlot_edit"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_add_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_feedlot_add_Name() As String
            Get
                Return "btn_feedlot_add"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox2_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        ''' <summary>
        ''' GroupBox2 keeps a generic name, while its text 食種 (food type) marks it as the group
        ''' holding the dietary grid and buttons.
        ''' </summary>
        Friend Shared ReadOnly Property GroupBox2_Name() As String
            Get
                Return "GroupBox2"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox2_Text() As String
            Get
                Return "食種"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_delete_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_delete_Name() As String
            Get
                Return "btn_dietary_delete"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_dietary_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_dietary_Name() As String
            Get
                Return "c1fg_dietary"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_edit_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_edit_Name() As String
            Get
                Return "btn_dietary_edit"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_add_Font_FamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dietary_add_Name() As String
            Get
                Return "btn_dietary_add"
            End Get
        End Property
        ''' <summary>
        ''' The form-level font property has no underscore before Font, unlike the control pattern
        ''' (not FormPetCommon_Font_FamilyName). Callers must use this exact spelling.
        ''' </summary>
        Friend Shared ReadOnly Property FormPetCommonFontFamilyName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property FormPetCommonName() As String
            Get
                Return "FormPetCommon"
            End Get
        End Property
        ''' <summary>
        ''' The window title joins the three group captions with the Japanese middle dot, in the
        ''' order 食種, 飼料, 好物. If a group caption changes, this text does not follow it and must be
        ''' edited separately.
        ''' </summary>
        Friend Shared ReadOnly Property FormPetCommonText() As String
            Get
                Return "食種・飼料・好物"
            End Get
        End Property
    End Class
End Namespace
