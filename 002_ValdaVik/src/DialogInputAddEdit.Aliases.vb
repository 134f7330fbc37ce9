' DialogInputAddEdit: the titles and texts its pieces use (basmsg, the hidden table W.ap) and W.W's helpers (WControl).
Partial Class DialogInputAddEdit

    Private NotInheritable Class basmsg
        Friend Shared ReadOnly Property tokpage_input_visit_title() As String
            Get
                Return Global.W.ap.tokpage_input_visit_title()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_visit() As String
            Get
                Return Global.W.ap.tokpage_input_visit()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_hosp_title() As String
            Get
                Return Global.W.ap.tokpage_input_hosp_title()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_hosp() As String
            Get
                Return Global.W.ap.tokpage_input_hosp()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_cage_title() As String
            Get
                Return Global.W.ap.tokpage_input_cage_title()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_cage() As String
            Get
                Return Global.W.ap.tokpage_input_cage()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_addtitle() As String
            Get
                Return Global.W.ap.tokpage_input_addtitle()
            End Get
        End Property
        Friend Shared ReadOnly Property tokpage_input_edittitle() As String
            Get
                Return Global.W.ap.tokpage_input_edittitle()
            End Get
        End Property
        Friend Shared ReadOnly Property const_vbTab() As String
            Get
                Return Global.W.ap.const_vbTab()
            End Get
        End Property
    End Class

    Private NotInheritable Class WControl
        Inherits Global.W.W
    End Class

End Class
