' DialogImgLargeGrpAddEdit: the column names, captions and messages its pieces use (the hidden table W.ap) and
' W.W's helpers (quaravel).
Partial Class DialogImgLargeGrpAddEdit

    Private NotInheritable Class field
        Friend Shared ReadOnly Property _CATEGORY_ID() As String
            Get
                Return Global.W.ap._CATEGORY_ID()
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_NAME() As String
            Get
                Return Global.W.ap._LARGE_GROUP_NAME()
            End Get
        End Property
        Friend Shared ReadOnly Property _DELETE_FLAG() As String
            Get
                Return Global.W.ap._DELETE_FLAG()
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_ID() As String
            Get
                Return Global.W.ap._LARGE_GROUP_ID()
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_SORT_NUM() As String
            Get
                Return Global.W.ap._LARGE_GROUP_SORT_NUM()
            End Get
        End Property
    End Class

    Private NotInheritable Class Message
        Friend Shared ReadOnly Property dialog_title_add_large_grp() As String
            Get
                Return Global.W.ap.dialog_title_add_large_grp()
            End Get
        End Property
        Friend Shared ReadOnly Property dialog_title_edit_large_grp() As String
            Get
                Return Global.W.ap.dialog_title_edit_large_grp()
            End Get
        End Property
        Friend Shared ReadOnly Property err_exist_a() As String
            Get
                Return Global.W.ap.err_exist_a()
            End Get
        End Property
        Friend Shared ReadOnly Property err_exist_b() As String
            Get
                Return Global.W.ap.err_exist_b()
            End Get
        End Property
        Friend Shared ReadOnly Property dialog_title_err_add_record_to_db() As String
            Get
                Return Global.W.ap.dialog_title_err_add_record_to_db()
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property label_file_edit() As String
        Get
            Return Global.W.ap.label_file_edit()
        End Get
    End Property

    Private Shared ReadOnly Property label_file_regist() As String
        Get
            Return Global.W.ap.label_file_regist()
        End Get
    End Property

    Private NotInheritable Class quaravel
        Inherits Global.W.W
    End Class

End Class
