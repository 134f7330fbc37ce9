' My.Resources.PublicConst: the font names and the OK/Cancel buttons' names and texts, read from the project's
' resource entries (PublicConst_*).
Namespace Global.ValdaVik.My.Resources

    ''' <summary>
    ''' Each getter reads the matching PublicConst_* entry through the project's Resources class on
    ''' every call; nothing is stored here, so the value always follows what that class returns.
    ''' </summary>
    Friend NotInheritable Class PublicConst
        Friend Shared ReadOnly Property FontNameDefault As String
            Get
                ' FontNameDefault and FontNameText are separate entries, so changing one font
                ' leaves the other as it was.
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_FontNameDefault
            End Get
        End Property
        Friend Shared ReadOnly Property FontNameText As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_FontNameText
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentName_BtnOK As String
            Get
                ' The ComponentName_* entries name the buttons.
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_ComponentName_BtnOK
            End Get
        End Property
        Friend Shared ReadOnly Property ComponentName_BtnCancel As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_ComponentName_BtnCancel
            End Get
        End Property
        Friend Shared ReadOnly Property Text_BtnOK As String
            Get
                ' The Text_* entries give their captions; each button uses one entry of each kind.
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_Text_BtnOK
            End Get
        End Property
        Friend Shared ReadOnly Property Text_BtnCancel As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.PublicConst_Text_BtnCancel
            End Get
        End Property
    End Class

End Namespace
