' DialogInputAddEdit: the titles and texts its pieces use (basmsg) and W.CommonModule's helpers (WControl).
Partial Class DialogInputAddEdit

    ''' <summary>
    ''' Three pairs of a title and a column name (visit type, hospitalisation type and cage number),
    ''' e.g. 受診区分 with visit_type_name.
    ''' </summary>
    Private NotInheritable Class basmsg
        Friend Shared ReadOnly Property tokpage_input_visit_title() As String
            Get
                Return "受診区分"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_visit() As String
            Get
                Return "visit_type_name"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_hosp_title() As String
            Get
                Return "入院区分"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_hosp() As String
            Get
                Return "hosp_type_name"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_cage_title() As String
            Get
                Return "ケージ番号"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_cage() As String
            Get
                Return "cage_no"
            End Get
        End Property
        ''' <summary>
        ''' Suffixes joined to a title: 受診区分 and の追加 give 受診区分の追加 for adding, while の変更 serves for
        ''' changing.
        ''' </summary>
        Friend Shared ReadOnly Property tokpage_input_addtitle() As String
            Get
                Return "の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_edittitle() As String
            Get
                Return "の変更"
            End Get
        End Property
        ''' <summary>
        ''' ControlChars.Tab, a single tab character.
        ''' </summary>
        Friend Shared ReadOnly Property const_vbTab() As String
            Get
                Return ControlChars.Tab
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Inheriting W.CommonModule makes its shared members reachable as WControl members; the class
    ''' adds nothing of its own.
    ''' </summary>
    Private NotInheritable Class WControl
        Inherits Global.W.CommonModule
    End Class

End Class
