' My.Resources.ResFormUserFlag: the captions and control names of FormUserFlag.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class ResFormUserFlag
        ''' <summary>
        ''' Every getter returns a fixed literal that equals a control name or caption on
        ''' FormUserFlag, so a control renamed in the designer must be renamed here too, or lookups
        ''' by these names find nothing.
        ''' </summary>
        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return "pnl_btns"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok_Name() As String
            Get
                Return "btn_ok"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel_Name() As String
            Get
                Return "btn_cancel"
            End Get
        End Property
        ''' <summary>
        ''' Members of the first flag group carry no suffix (GroupBox_Name, Label_Name), while the
        ''' second group adds 2 (GroupBox_Name2, Label_Name2); the control values themselves end in
        ''' 1 and 2.
        ''' </summary>
        Friend Shared ReadOnly Property GroupBox_Name() As String
            Get
                Return "GroupBox1"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Text() As String
            Get
                ' ユーザーフラグ1 means "user flag 1", the caption of the first group box; the second is
                ' ユーザーフラグ2.
                Return "ユーザーフラグ1"
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_userflag1_Name() As String
            Get
                Return "pnl_userflag1"
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_name1_Name() As String
            Get
                Return "tbx_name1"
            End Get
        End Property
        Friend Shared ReadOnly Property Label_Name() As String
            Get
                Return "Label1"
            End Get
        End Property
        ''' <summary>
        ''' The check box on the first group; cbx_is_use2_Name is its counterpart on the second.
        ''' </summary>
        Friend Shared ReadOnly Property cbx_is_use1_Name() As String
            Get
                Return "cbx_is_use1"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Name2() As String
            Get
                Return "GroupBox2"
            End Get
        End Property
        Friend Shared ReadOnly Property GroupBox_Text2() As String
            Get
                Return "ユーザーフラグ2"
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_userflag2_Name() As String
            Get
                Return "pnl_userflag2"
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_name2_Name() As String
            Get
                Return "tbx_name2"
            End Get
        End Property
        Friend Shared ReadOnly Property Label_Name2() As String
            Get
                Return "Label2"
            End Get
        End Property
        Friend Shared ReadOnly Property cbx_is_use2_Name() As String
            Get
                Return "cbx_is_use2"
            End Get
        End Property
        ''' <summary>
        ''' Label3 has no group-one or group-two twin among these members.
        ''' </summary>
        Friend Shared ReadOnly Property Label_Name3() As String
            Get
                Return "Label3"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return "btn_dummy"
            End Get
        End Property
        ''' <summary>
        ''' Name and Text are Shared here, so they are read as ResFormUserFlag.Name and never clash
        ''' with a form instance's own Name and Text.
        ''' </summary>
        Friend Shared ReadOnly Property Name() As String
            Get
                Return "FormUserFlag"
            End Get
        End Property
        Friend Shared ReadOnly Property Text() As String
            Get
                ' ユーザーフラグ means "user flag", the form's title.
                Return "ユーザーフラグ"
            End Get
        End Property
    End Class
End Namespace
