' My.Resources.PCKLibDB: the control names and captions of DialogPvntKyokenManufacturerAddEdit.
Namespace Global.ValdaVik.My.Resources

    ''' <summary>
    ''' Unlike the Partial resource classes, this class is sealed and complete in one declaration,
    ''' and each getter returns a fixed literal, so values do not depend on culture or on any
    ''' resource file.
    ''' </summary>
    Friend NotInheritable Class PCKLibDB
        Friend Shared ReadOnly Property Manufacture() As String
            Get
                ' 製造元 means "manufacturer", a caption text rather than a control name.
                Return "製造元"
            End Get
        End Property
        Friend Shared ReadOnly Property addEditMaker() As String
            Get
                ' 製造元の追加・編集 means "add/edit manufacturer", a caption text.
                Return "製造元の追加・編集"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return "btn_ok"
            End Get
        End Property
        Friend Shared ReadOnly Property button1() As String
            Get
                ' Returns "Panel1", not a button name; go by the value, not the property name.
                Return "Panel1"
            End Get
        End Property
        Friend Shared ReadOnly Property buttonCancel() As String
            Get
                Return "btn_cancel"
            End Get
        End Property
        ''' <summary>
        ''' buttonCancel gives the control name; this gives the caption キャンセル ("Cancel").
        ''' </summary>
        Friend Shared ReadOnly Property buttonCancel2() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        Friend Shared ReadOnly Property buttonOK() As String
            Get
                Return "OK"
            End Get
        End Property
        Friend Shared ReadOnly Property fontName() As String
            Get
                ' Uses full-width letters ＭＳ, so a font lookup must match these exact characters;
                ' an ASCII "MS" will not.
                Return "ＭＳ ゴシック"
            End Get
        End Property
        Friend Shared ReadOnly Property maker() As String
            Get
                ' maker returns the text-box name tbx_manufacturer.
                Return "tbx_manufacturer"
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_maker() As String
            Get
                ' tbx_maker returns the dialog's own name, not a text-box name.
                Return "DialogPvntKyokenManufacturerAddEdit"
            End Get
        End Property
        Friend Shared ReadOnly Property term_of_payment() As String
            Get
                ' term_of_payment returns the label name Label2.
                Return "Label2"
            End Get
        End Property
    End Class

End Namespace
