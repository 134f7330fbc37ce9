' DialogImgSmallGrpAddEdit: the column and table names, captions and messages its pieces use.
Partial Class DialogImgSmallGrpAddEdit

    ''' <summary>
    ''' Unlike TABLE_IMG_SMALL_GRP, some members here are filter prefixes ending in an operator
    ''' rather than bare column names.
    ''' </summary>
    Private NotInheritable Class COL_NAME
        Friend Shared ReadOnly Property PARENT_ID() As String
            Get
                ' Ends in = with no quote, so a numeric id is appended as it stands: with 3 the
                ' filter reads img_large_grp_id = 3.
                Return "img_large_grp_id = "
            End Get
        End Property
        Friend Shared ReadOnly Property GRP_NAME() As String
            Get
                Return "img_small_grp"
            End Get
        End Property
        Friend Shared ReadOnly Property IS_DELETED() As String
            Get
                Return "delete_flag"
            End Get
        End Property
        Friend Shared ReadOnly Property DISP_ORDER() As String
            Get
                Return "disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property CAT_ID() As String
            Get
                ' Filters on disp_order, not on a category: appending 2 gives disp_order <> 2,
                ' which leaves out rows with that display order.
                Return "disp_order <> "
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Bare column names of the small-group table, with no operators attached.
    ''' </summary>
    Private NotInheritable Class TABLE_IMG_SMALL_GRP
        Friend Shared ReadOnly Property img_large_grp_id() As String
            Get
                Return "img_large_grp_id"
            End Get
        End Property
        Friend Shared ReadOnly Property img_small_grp() As String
            Get
                Return "img_small_grp"
            End Get
        End Property
        Friend Shared ReadOnly Property disp_order() As String
            Get
                Return "disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property img_small_grp_id() As String
            Get
                Return "img_small_grp_id"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The titles 中分類の追加 and 中分類の編集, for adding and for editing.
    ''' </summary>
    Private NotInheritable Class CAPTION_GROUP
        Friend Shared ReadOnly Property IMG_SMALL_SGR_ADD() As String
            Get
                Return "中分類の追加"
            End Get
        End Property
        Friend Shared ReadOnly Property IMG_SMALL_SGR_EDIT() As String
            Get
                Return "中分類の編集"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Captions 登録 for adding and 変更 for editing.
    ''' </summary>
    Private NotInheritable Class BT_CAPTION
        Friend Shared ReadOnly Property ADD() As String
            Get
                Return "登録"
            End Get
        End Property
        Friend Shared ReadOnly Property EDIT() As String
            Get
                Return "変更"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Caption for the box that reports a failed registration.
    ''' </summary>
    Private NotInheritable Class MSGBOX_CAPTION
        Friend Shared ReadOnly Property CAP_1() As String
            Get
                Return "登録エラー"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Starts with a space and goes after the name, so X gives X は既に登録されています。 without the corner
    ''' brackets the large-group dialog uses.
    ''' </summary>
    Private Shared ReadOnly Property GROUP_NAME_ADDED() As String
        Get
            Return " は既に登録されています。"
        End Get
    End Property
End Class
