' DialogStaffAddEdit: the MST_STAFF columns it writes (as FormVetStaff's ripSRC names them).
Partial Class DialogStaffAddEdit

    ''' <summary>
    ''' Each property returns the column name it is used for. The text comes from the returned
    ''' string, not from the property's name. For example, 略称 yields "staff_name_kana" and 職員名
    ''' yields "staff_tel_no".
    ''' </summary>
    Private NotInheritable Class 職員マスタ
        Friend Shared ReadOnly Property 略称() As String
            Get
                Return "staff_name_kana"
            End Get
        End Property
        Friend Shared ReadOnly Property 職員名() As String
            Get
                Return "staff_tel_no"
            End Get
        End Property
        Friend Shared ReadOnly Property 職員CD() As String
            Get
                Return "staff_id"
            End Get
        End Property
        ''' <summary>
        ''' The display-order column is named plainly "sort", with no staff_ prefix like the others.
        ''' </summary>
        Friend Shared ReadOnly Property 表示順() As String
            Get
                Return "sort"
            End Get
        End Property
    End Class
End Class
