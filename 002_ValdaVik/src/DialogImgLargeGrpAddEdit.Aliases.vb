' DialogImgLargeGrpAddEdit: the column names, captions and messages its pieces use.
Partial Class DialogImgLargeGrpAddEdit

    ''' <summary>
    ''' Column names of the large-group table; the sort number lives in disp_order, the same column
    ''' the small-group dialog uses.
    ''' </summary>
    Private NotInheritable Class field
        Friend Shared ReadOnly Property _CATEGORY_ID() As String
            Get
                Return "img_category_id"
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_NAME() As String
            Get
                Return "img_large_grp"
            End Get
        End Property
        Friend Shared ReadOnly Property _DELETE_FLAG() As String
            Get
                Return "delete_flag"
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_ID() As String
            Get
                Return "img_large_grp_id"
            End Get
        End Property
        Friend Shared ReadOnly Property _LARGE_GROUP_SORT_NUM() As String
            Get
                Return "disp_order"
            End Get
        End Property
    End Class

    Private NotInheritable Class Message
        ''' <summary>
        ''' Dialog titles, one for adding a large group and one for editing it.
        ''' </summary>
        Friend Shared ReadOnly Property dialog_title_add_large_grp() As String
            Get
                Return "大分類の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property dialog_title_edit_large_grp() As String
            Get
                Return "大分類の編集"
            End Get
        End Property
        ''' <summary>
        ''' err_exist_a and err_exist_b wrap a name in corner brackets, so for name X the text
        ''' becomes 「X」は既に登録されています。
        ''' </summary>
        Friend Shared ReadOnly Property err_exist_a() As String
            Get
                Return "「"
            End Get
        End Property
        Friend Shared ReadOnly Property err_exist_b() As String
            Get
                Return "」は既に登録されています。"
            End Get
        End Property
        ''' <summary>
        ''' Caption for the box that reports a failed registration.
        ''' </summary>
        Friend Shared ReadOnly Property dialog_title_err_add_record_to_db() As String
            Get
                Return "登録エラー"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The captions 変更 (change) and 登録 (register), the same texts as BT_CAPTION in
    ''' DialogImgSmallGrpAddEdit.
    ''' </summary>
    Private Shared ReadOnly Property label_file_edit() As String
        Get
            Return "変更"
        End Get
    End Property

    Private Shared ReadOnly Property label_file_regist() As String
        Get
            Return "登録"
        End Get
    End Property

End Class
