' ValdaVik.NAME: category captions of DialogRyokinPrintSetting: the hidden table W.ap under another name

Friend NotInheritable Class NAME
    Friend Shared ReadOnly Property sub_category_name As String
        Get
            Return Global.W.ap.sub_category_name
        End Get
    End Property
    Friend Shared ReadOnly Property lbl_selected_category_name1 As String
        Get
            Return Global.W.ap.lbl_selected_category_name1
        End Get
    End Property
    Friend Shared ReadOnly Property lbl_selected_category_name2 As String
        Get
            Return Global.W.ap.lbl_selected_category_name2
        End Get
    End Property
End Class

