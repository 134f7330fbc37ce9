' My.Resources.Resource_Form: 画面の名前と文字 (リソース "W.ap.civ" の項目)
Namespace Global.ValdaVik.My.Resources
    Partial Friend NotInheritable Class Resource_Form
        ''' <summary>
        ''' Each getter forwards to the Resources property of exactly the same name, spelling
        ''' included, on every read. A key renamed in the resource file must be renamed here too, or
        ''' the build fails.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_BTN_CALCEL() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_BTN_CALCEL
            End Get
        End Property
        ''' <summary>
        ''' MBNAME_ members are kept in alphabetical order, sixteen in all, so insert new ones in
        ''' order.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_BTN_CLOSE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_BTN_CLOSE
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_BTN_EJECT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_BTN_EJECT
            End Get
        End Property
        ''' <summary>
        ''' MBNAME_BTN_PRINT has no MBTEXT_BTN_PRINT partner here; the only print-related text is
        ''' MBTEXT_GRP_BTN_PRINT.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_BTN_PRINT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_BTN_PRINT
            End Get
        End Property
        ''' <summary>
        ''' Like MBNAME_GRP_DEBUG, MBNAME_LBL_DUMMY and MBNAME_PNL_BOTTOM, this name has no MBTEXT_
        ''' counterpart.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_DIALOG_CARD_SELECT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_DIALOG_CARD_SELECT
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_GRP_DEBUG() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_GRP_DEBUG
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_GRP_MSG1() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_GRP_MSG1
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_LBL_DUMMY() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_DUMMY
            End Get
        End Property
        ''' <summary>
        ''' The magnetic read label and MBNAME_TBX_MAG_WRITE are separate entries, so each can be
        ''' renamed alone.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_LBL_MAG_READ() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_MAG_READ
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_LBL_MSG1() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_MSG1
            End Get
        End Property
        ''' <summary>
        ''' MBNAME_LBL_MSG2 has no MBTEXT_ partner, unlike MBNAME_LBL_MSG1.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_LBL_MSG2() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_MSG2
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_LBL_NOTES() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_NOTES
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_LBL_NOW() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_NOW
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_LBL_WRITE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_LBL_WRITE
            End Get
        End Property
        Friend Shared ReadOnly Property MBNAME_PNL_BOTTOM() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_PNL_BOTTOM
            End Get
        End Property
        ''' <summary>
        ''' Last MBNAME_ member; the MBTEXT_ group starts right after it.
        ''' </summary>
        Friend Shared ReadOnly Property MBNAME_TBX_MAG_WRITE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBNAME_TBX_MAG_WRITE
            End Get
        End Property
        ''' <summary>
        ''' MBTEXT_ members are also alphabetical, fourteen in all. Six of them (BLANK,
        ''' COMMON_FONT_NAME, COMMON_HYPHEN, DIALOG_REWRITE_TEST_PRINT, FORM_FONT_NAME,
        ''' GRP_BTN_ERASE) and GRP_BTN_PRINT have no MBNAME_ twin.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_BLANK() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_BLANK
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_BTN_CLOSE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_BTN_CLOSE
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_BTN_EJECT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_BTN_EJECT
            End Get
        End Property
        ''' <summary>
        ''' COMMON_FONT_NAME and MBTEXT_FORM_FONT_NAME are two separate entries; changing one leaves
        ''' the other font unchanged.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_COMMON_FONT_NAME() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_COMMON_FONT_NAME
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_COMMON_HYPHEN() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_COMMON_HYPHEN
            End Get
        End Property
        ''' <summary>
        ''' Read from the Resources class like the rest, so its text may differ from the dialog
        ''' names listed above.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_DIALOG_REWRITE_TEST_PRINT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_DIALOG_REWRITE_TEST_PRINT
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_FORM_FONT_NAME() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_FORM_FONT_NAME
            End Get
        End Property
        ''' <summary>
        ''' The erase and print group-button texts come from separate entries, so each caption can
        ''' change alone.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_GRP_BTN_ERASE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_GRP_BTN_ERASE
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_GRP_BTN_PRINT() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_GRP_BTN_PRINT
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_GRP_MSG1() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_GRP_MSG1
            End Get
        End Property
        ''' <summary>
        ''' MBTEXT_LBL_MSG1, MBTEXT_LBL_NOTES, MBTEXT_LBL_NOW and MBTEXT_LBL_WRITE pair with the
        ''' MBNAME_ label of the same suffix.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_LBL_MSG1() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_LBL_MSG1
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_LBL_NOTES() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_LBL_NOTES
            End Get
        End Property
        Friend Shared ReadOnly Property MBTEXT_LBL_NOW() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_LBL_NOW
            End Get
        End Property
        ''' <summary>
        ''' Last member of the class; add any new MBTEXT_ entry in alphabetical order and keep its
        ''' name identical to the Resources key.
        ''' </summary>
        Friend Shared ReadOnly Property MBTEXT_LBL_WRITE() As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.MBTEXT_LBL_WRITE
            End Get
        End Property
    End Class
End Namespace
