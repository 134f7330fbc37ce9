' DialogImgSmallGrpAddEdit: the column and table names, captions and messages its pieces use (the hidden table W.ap).
Partial Class DialogImgSmallGrpAddEdit

    Private NotInheritable Class COL_NAME
        Friend Shared ReadOnly Property PARENT_ID() As String
            Get
                Return Global.W.ap.PARENT_ID()
            End Get
        End Property
        Friend Shared ReadOnly Property GRP_NAME() As String
            Get
                Return Global.W.ap.GRP_NAME()
            End Get
        End Property
        Friend Shared ReadOnly Property IS_DELETED() As String
            Get
                Return Global.W.ap.IS_DELETED()
            End Get
        End Property
        Friend Shared ReadOnly Property DISP_ORDER() As String
            Get
                Return Global.W.ap.DISP_ORDER()
            End Get
        End Property
        Friend Shared ReadOnly Property CAT_ID() As String
            Get
                Return Global.W.ap.CAT_ID()
            End Get
        End Property
    End Class

    Private NotInheritable Class TABLE_IMG_SMALL_GRP
        Friend Shared ReadOnly Property img_large_grp_id() As String
            Get
                Return Global.W.ap.img_large_grp_id()
            End Get
        End Property
        Friend Shared ReadOnly Property img_small_grp() As String
            Get
                Return Global.W.ap.img_small_grp()
            End Get
        End Property
        Friend Shared ReadOnly Property disp_order() As String
            Get
                Return Global.W.ap.disp_order()
            End Get
        End Property
        Friend Shared ReadOnly Property img_small_grp_id() As String
            Get
                Return Global.W.ap.img_small_grp_id()
            End Get
        End Property
    End Class

    Private NotInheritable Class CAPTION_GROUP
        Friend Shared ReadOnly Property IMG_SMALL_SGR_ADD() As String
            Get
                Return Global.W.ap.IMG_SMALL_SGR_ADD()
            End Get
        End Property
        Friend Shared ReadOnly Property IMG_SMALL_SGR_EDIT() As String
            Get
                Return Global.W.ap.IMG_SMALL_SGR_EDIT()
            End Get
        End Property
    End Class

    Private NotInheritable Class BT_CAPTION
        Friend Shared ReadOnly Property ADD() As String
            Get
                Return Global.W.ap.ADD()
            End Get
        End Property
        Friend Shared ReadOnly Property EDIT() As String
            Get
                Return Global.W.ap.EDIT()
            End Get
        End Property
    End Class

    Private NotInheritable Class MSGBOX_CAPTION
        Friend Shared ReadOnly Property CAP_1() As String
            Get
                Return Global.W.ap.CAP_1()
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property GROUP_NAME_ADDED() As String
        Get
            Return Global.W.ap.GROUP_NAME_ADDED()
        End Get
    End Property
End Class
