' FormPetCommon: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class FormPetCommon

    Private NotInheritable Class Common
        Friend Shared ReadOnly Property SELECT_DIETARY_SUFFIX() As String
            Get
                Return Global.W.ap.SELECT_DIETARY_SUFFIX()
            End Get
        End Property
        Friend Shared ReadOnly Property The() As String
            Get
                Return Global.W.ap.The()
            End Get
        End Property
        Friend Shared ReadOnly Property SELECT_FEEDLOT_SUFFIX() As String
            Get
                Return Global.W.ap.SELECT_FEEDLOT_SUFFIX()
            End Get
        End Property
        Friend Shared ReadOnly Property SELECT_LIKEFOOD_SUFFIX() As String
            Get
                Return Global.W.ap.SELECT_LIKEFOOD_SUFFIX()
            End Get
        End Property
        Friend Shared ReadOnly Property YOUREADEDRIVESETTING() As String
            Get
                Return Global.W.ap.YOUREADEDRIVESETTING()
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_CONFIRM() As String
            Get
                Return Global.W.ap.REGIST_CONFIRM()
            End Get
        End Property
        Friend Shared ReadOnly Property YOUREADEDRIVESETTINGCANCEL() As String
            Get
                Return Global.W.ap.YOUREADEDRIVESETTINGCANCEL()
            End Get
        End Property
        Friend Shared ReadOnly Property CANCEL_CONFIRM() As String
            Get
                Return Global.W.ap.CANCEL_CONFIRM()
            End Get
        End Property
        Friend Shared ReadOnly Property MSTCSVPATH() As String
            Get
                Return Global.W.ap.MSTCSVPATH()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DIETARY() As String
            Get
                Return Global.W.ap.CMN_DIETARY()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_ORDER() As String
            Get
                Return Global.W.ap.CMN_ORDER()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_DIETARY_1() As String
            Get
                Return Global.W.ap.INS_DIETARY_1()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_DIETARY_2() As String
            Get
                Return Global.W.ap.INS_DIETARY_2()
            End Get
        End Property
        Friend Shared ReadOnly Property SQ_CHAR() As String
            Get
                Return Global.W.ap.SQ_CHAR()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_FEEDLOT() As String
            Get
                Return Global.W.ap.CMN_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_ORDER_FEEDLOT() As String
            Get
                Return Global.W.ap.CMN_ORDER_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_FEEDLOT_1() As String
            Get
                Return Global.W.ap.INS_FEEDLOT_1()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_FEEDLOT_2() As String
            Get
                Return Global.W.ap.INS_FEEDLOT_2()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_LIKEFOOD() As String
            Get
                Return Global.W.ap.CMN_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_ORDER_LIKEFOOD() As String
            Get
                Return Global.W.ap.CMN_ORDER_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_LIKEFOOD_1() As String
            Get
                Return Global.W.ap.INS_LIKEFOOD_1()
            End Get
        End Property
        Friend Shared ReadOnly Property INS_LIKEFOOD_2() As String
            Get
                Return Global.W.ap.INS_LIKEFOOD_2()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DATAID() As String
            Get
                Return Global.W.ap.CMN_DATAID()
            End Get
        End Property
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE() As String
            Get
                Return Global.W.ap.ADD_DATA_MESSAGE()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_NEWEST() As String
            Get
                Return Global.W.ap.SORT_NEWEST()
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE() As String
            Get
                Return Global.W.ap.UPDATE_DATA_MESSAGE()
            End Get
        End Property
        Friend Shared ReadOnly Property NONE_ROW() As String
            Get
                Return Global.W.ap.NONE_ROW()
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED() As String
            Get
                Return Global.W.ap.NO_SELECTED()
            End Get
        End Property
        Friend Shared ReadOnly Property LAST_LINE() As String
            Get
                Return Global.W.ap.LAST_LINE()
            End Get
        End Property
        Friend Shared ReadOnly Property KIND() As String
            Get
                Return Global.W.ap.KIND()
            End Get
        End Property
        Friend Shared ReadOnly Property COL_DIETARY() As String
            Get
                Return Global.W.ap.COL_DIETARY()
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_MESSAGE() As String
            Get
                Return Global.W.ap.DELETE_MESSAGE()
            End Get
        End Property
        Friend Shared ReadOnly Property DEL_CONFIRM() As String
            Get
                Return Global.W.ap.DEL_CONFIRM()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER() As String
            Get
                Return Global.W.ap.SORT_ORDER()
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE() As String
            Get
                Return Global.W.ap.DELETE_DATA_MESSAGE()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DATAID_FEEDLOT() As String
            Get
                Return Global.W.ap.CMN_DATAID_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return Global.W.ap.ADD_DATA_MESSAGE_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_NEWEST_FEEDLOT() As String
            Get
                Return Global.W.ap.SORT_NEWEST_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return Global.W.ap.UPDATE_DATA_MESSAGE_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property NONE_FEEDLOT() As String
            Get
                Return Global.W.ap.NONE_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED_FEEDLOT() As String
            Get
                Return Global.W.ap.NO_SELECTED_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property LAST_LINE_ATART() As String
            Get
                Return Global.W.ap.LAST_LINE_ATART()
            End Get
        End Property
        Friend Shared ReadOnly Property COL_FEEDLOT() As String
            Get
                Return Global.W.ap.COL_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER_FEEDLOT() As String
            Get
                Return Global.W.ap.SORT_ORDER_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return Global.W.ap.DELETE_DATA_MESSAGE_FEEDLOT()
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DATAID_LIKEFOOD() As String
            Get
                Return Global.W.ap.CMN_DATAID_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return Global.W.ap.ADD_DATA_MESSAGE_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_NEWEST_LIKEFOOD() As String
            Get
                Return Global.W.ap.SORT_NEWEST_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return Global.W.ap.UPDATE_DATA_MESSAGE_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property NONE_LIKEFOOD() As String
            Get
                Return Global.W.ap.NONE_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED_LIKEFOOD() As String
            Get
                Return Global.W.ap.NO_SELECTED_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property LAST_LINE_ILE() As String
            Get
                Return Global.W.ap.LAST_LINE_ILE()
            End Get
        End Property
        Friend Shared ReadOnly Property COL_LIKEFOOD() As String
            Get
                Return Global.W.ap.COL_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER_LIKEFOOD() As String
            Get
                Return Global.W.ap.SORT_ORDER_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return Global.W.ap.DELETE_DATA_MESSAGE_LIKEFOOD()
            End Get
        End Property
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_DIETARY() As String
            Get
                Return Global.W.ad.MST_PET_DIETARY
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_FEEDLOT() As String
            Get
                Return Global.W.ad.MST_PET_FEEDLOT
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_LIKEFOOD() As String
            Get
                Return Global.W.ad.MST_PET_LIKEFOOD
            End Get
        End Property
    End Class

    Private NotInheritable Class Utility
        Inherits Global.W.W
    End Class

End Class
