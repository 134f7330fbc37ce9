' FormSetRyokin: its string holder ap (the hidden table W.ap, with the nested holders Pub_Msg, Com_Col, Grid_Col)

Partial Class FormSetRyokin
    Friend NotInheritable Class ap
        Friend Shared ReadOnly Property Str_And As String
            Get
                Return Global.W.ap.Str_And
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Asterisk As String
            Get
                Return Global.W.ap.Str_Asterisk
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Comma As String
            Get
                Return Global.W.ap.Str_Comma
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DelEnd As String
            Get
                Return Global.W.ap.Str_DelEnd
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DetailCol2 As String
            Get
                Return Global.W.ap.Str_DetailCol2
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DetailCol3 As String
            Get
                Return Global.W.ap.Str_DetailCol3
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DetailCol4 As String
            Get
                Return Global.W.ap.Str_DetailCol4
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Double As String
            Get
                Return Global.W.ap.Str_Double
            End Get
        End Property
        Friend Shared ReadOnly Property Str_EOL As String
            Get
                Return Global.W.ap.Str_EOL
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Equal As String
            Get
                Return Global.W.ap.Str_Equal
            End Get
        End Property
        Friend Shared ReadOnly Property Str_From As String
            Get
                Return Global.W.ap.Str_From
            End Get
        End Property
        Friend Shared ReadOnly Property Str_InsTbl As String
            Get
                Return Global.W.ap.Str_InsTbl
            End Get
        End Property
        Friend Shared ReadOnly Property Str_LAngle As String
            Get
                Return Global.W.ap.Str_LAngle
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Null As String
            Get
                Return Global.W.ap.Str_Null
            End Get
        End Property
        Friend Shared ReadOnly Property Str_OrderBy As String
            Get
                Return Global.W.ap.Str_OrderBy
            End Get
        End Property
        Friend Shared ReadOnly Property Str_RAngle As String
            Get
                Return Global.W.ap.Str_RAngle
            End Get
        End Property
        Friend Shared ReadOnly Property Str_SET_ID As String
            Get
                Return Global.W.ap.Str_SET_ID
            End Get
        End Property
        Friend Shared ReadOnly Property Str_SQuart As String
            Get
                Return Global.W.ap.Str_SQuart
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Select As String
            Get
                Return Global.W.ap.Str_Select
            End Get
        End Property
        Friend Shared ReadOnly Property Str_ValNext As String
            Get
                Return Global.W.ap.Str_ValNext
            End Get
        End Property
        Friend Shared ReadOnly Property Str_ValSep As String
            Get
                Return Global.W.ap.Str_ValSep
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Values As String
            Get
                Return Global.W.ap.Str_Values
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Where As String
            Get
                Return Global.W.ap.Str_Where
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Where_SET_ID As String
            Get
                Return Global.W.ap.Str_Where_SET_ID
            End Get
        End Property
        Friend Shared ReadOnly Property Str_sp As String
            Get
                Return Global.W.ap.Str_sp
            End Get
        End Property
        Friend NotInheritable Class Com_Col
            Friend Shared ReadOnly Property CATEGORY_NAME As String
                Get
                    Return Global.W.ap.Com_Col_CATEGORY_NAME
                End Get
            End Property
            Friend Shared ReadOnly Property [ITEM] As String
                Get
                    Return Global.W.ap.Com_Col_ITEM
                End Get
            End Property
            Friend Shared ReadOnly Property ITEM_ID As String
                Get
                    Return Global.W.ap.Com_Col_ITEM_ID
                End Get
            End Property
            Friend Shared ReadOnly Property PRCCLSS_ID As String
                Get
                    Return Global.W.ap.Com_Col_PRCCLSS_ID
                End Get
            End Property
            Friend Shared ReadOnly Property PRCITM_ID As String
                Get
                    Return Global.W.ap.Com_Col_PRCITM_ID
                End Get
            End Property
            Friend Shared ReadOnly Property RYOFIN_DATE As String
                Get
                    Return Global.W.ap.Com_Col_RYOFIN_DATE
                End Get
            End Property
            Friend Shared ReadOnly Property RYOSTA_DATE As String
                Get
                    Return Global.W.ap.Com_Col_RYOSTA_DATE
                End Get
            End Property
            Friend Shared ReadOnly Property RYOSTA_ID As String
                Get
                    Return Global.W.ap.Com_Col_RYOSTA_ID
                End Get
            End Property
            Friend Shared ReadOnly Property SET_ID As String
                Get
                    Return Global.W.ap.Com_Col_SET_ID
                End Get
            End Property
            Friend Shared ReadOnly Property SET_NAME As String
                Get
                    Return Global.W.ap.Com_Col_SET_NAME
                End Get
            End Property
            Friend Shared ReadOnly Property [TYPE] As String
                Get
                    Return Global.W.ap.Com_Col_TYPE
                End Get
            End Property
            Friend Shared ReadOnly Property TYPE_ID As String
                Get
                    Return Global.W.ap.Com_Col_TYPE_ID
                End Get
            End Property
            Friend Shared ReadOnly Property UNITPRICE As String
                Get
                    Return Global.W.ap.Com_Col_UNITPRICE
                End Get
            End Property
        End Class
        Friend NotInheritable Class Grid_Col
            Friend Shared ReadOnly Property SET_ID As String
                Get
                    Return Global.W.ap.Grid_Col_SET_ID
                End Get
            End Property
            Friend Shared ReadOnly Property SET_NAME As String
                Get
                    Return Global.W.ap.Grid_Col_SET_NAME
                End Get
            End Property
        End Class
        Friend NotInheritable Class Pub_Msg
            Friend Shared ReadOnly Property MSG_ADD_COMPLETE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_ADD_COMPLETE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_DELETE_COMPLETE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_DELETE_COMPLETE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_DEL_CONFIRM As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_DEL_CONFIRM
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_DEL_TILE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_DEL_TILE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_EDIT_COMPLETE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_EDIT_COMPLETE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_ERR_UPDATE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_ERR_UPDATE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_NOSELECT_DELETE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_NOSELECT_DELETE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_QUESITON012 As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_QUESITON012
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_RETURN_NOSAVE As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_RETURN_NOSAVE
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_CONFIRM As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_TITLE_CONFIRM
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_DEFAULT As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_TITLE_DEFAULT
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_ERROR As String
                Get
                    Return Global.W.ap.Pub_Msg_MSG_TITLE_ERROR
                End Get
            End Property
        End Class
    End Class
End Class

