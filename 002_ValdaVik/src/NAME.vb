' ValdaVik.NAME: the category column and its caption pieces of DialogRyokinPrintSetting.

Friend NotInheritable Class NAME
    ''' <summary>
    ''' Returns its own name as text, for use as a column key.
    ''' </summary>
    Friend Shared ReadOnly Property sub_category_name As String
        Get
            Return "sub_category_name"
        End Get
    End Property
    ''' <summary>
    ''' These are the opening and closing corner brackets; placed around a category name X, they
    ''' give 「X」.
    ''' </summary>
    Friend Shared ReadOnly Property lbl_selected_category_name1 As String
        Get
            Return "「"
        End Get
    End Property
    Friend Shared ReadOnly Property lbl_selected_category_name2 As String
        Get
            Return "」"
        End Get
    End Property
End Class

