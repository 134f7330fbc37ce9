' FormPetCommon: the SQL pieces, column names and messages of the three pet masters, the connection W.ClsConst.CONN_STR_1.
Partial Class FormPetCommon

    ''' <summary>
    ''' Every member is a Shared ReadOnly property whose getter returns a fixed string or forwards
    ''' one from W.ClsConst, so the class holds no state; being Private and NotInheritable, it is
    ''' reachable only from inside FormPetCommon. The three masters each get a parallel set: the
    ''' unsuffixed names belong to the dietary master, and names ending in FEEDLOT or LIKEFOOD to
    ''' the other two, apart from a few texts the sets share.
    ''' </summary>
    Private NotInheritable Class Common
        ''' <summary>
        ''' The leading space lets the clause be appended straight after a table name or condition;
        ''' all three suffixes are identical, so any query ending with one is sorted by
        ''' cmn_disp_order ascending, the SQL default direction.
        ''' </summary>
        Friend Shared ReadOnly Property SELECT_DIETARY_SUFFIX() As String
            Get
                Return " ORDER BY cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property SELECT_FEEDLOT_SUFFIX() As String
            Get
                Return " ORDER BY cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property SELECT_LIKEFOOD_SUFFIX() As String
            Get
                Return " ORDER BY cmn_disp_order"
            End Get
        End Property
        ''' <summary>
        ''' The question covers all three masters at once, dietary types, feeds and favourite foods,
        ''' in one registration.
        ''' </summary>
        Friend Shared ReadOnly Property YOUREADEDRIVESETTING() As String
            Get
                Return "食種・飼料・好物を登録します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_CONFIRM() As String
            Get
                Return "登録の確認"
            End Get
        End Property
        ''' <summary>
        ''' Asks whether to discard the changes and close; CANCEL_CONFIRM holds the matching short
        ''' heading text.
        ''' </summary>
        Friend Shared ReadOnly Property YOUREADEDRIVESETTINGCANCEL() As String
            Get
                Return "変更内容を破棄して閉じます。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property CANCEL_CONFIRM() As String
            Get
                Return "キャンセルの確認"
            End Get
        End Property
        Friend Shared ReadOnly Property MSTCSVPATH() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DIETARY() As String
            Get
                Return "cmn_dietary"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_ORDER() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        ''' <summary>
        ''' Joined with nothing between them, INS_DIETARY_1 and INS_DIETARY_2 give " (cmn_dietary,
        ''' cmn_disp_order)", a parenthesised two-column list that starts with a space so it can
        ''' follow a table name; the FEEDLOT and LIKEFOOD pairs build the same shape with their own
        ''' first column.
        ''' </summary>
        Friend Shared ReadOnly Property INS_DIETARY_1() As String
            Get
                Return " (cmn_dietary"
            End Get
        End Property
        Friend Shared ReadOnly Property INS_DIETARY_2() As String
            Get
                Return ", cmn_disp_order)"
            End Get
        End Property
        ''' <summary>
        ''' A single quotation mark, the SQL string-literal delimiter.
        ''' </summary>
        Friend Shared ReadOnly Property SQ_CHAR() As String
            Get
                Return "'"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_FEEDLOT() As String
            Get
                Return "cmn_feedlot"
            End Get
        End Property
        ''' <summary>
        ''' Has the same value as CMN_ORDER, as do CMN_ORDER_LIKEFOOD, SORT_ORDER,
        ''' SORT_ORDER_FEEDLOT and SORT_ORDER_LIKEFOOD; renaming the display-order column means
        ''' changing every one of them, plus the three SELECT suffixes.
        ''' </summary>
        Friend Shared ReadOnly Property CMN_ORDER_FEEDLOT() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property INS_FEEDLOT_1() As String
            Get
                Return " (cmn_feedlot"
            End Get
        End Property
        Friend Shared ReadOnly Property INS_FEEDLOT_2() As String
            Get
                Return ", cmn_disp_order)"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_LIKEFOOD() As String
            Get
                Return "cmn_likefood"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_ORDER_LIKEFOOD() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property INS_LIKEFOOD_1() As String
            Get
                Return " (cmn_likefood"
            End Get
        End Property
        Friend Shared ReadOnly Property INS_LIKEFOOD_2() As String
            Get
                Return ", cmn_disp_order)"
            End Get
        End Property
        ''' <summary>
        ''' Same column name as CMN_DATAID_FEEDLOT and CMN_DATAID_LIKEFOOD, and the column
        ''' SORT_NEWEST sorts by.
        ''' </summary>
        Friend Shared ReadOnly Property CMN_DATAID() As String
            Get
                Return "cmn_data_id"
            End Get
        End Property
        ''' <summary>
        ''' The add, update and delete notices come in three worded sets, one per master: 食種 for
        ''' dietary, 飼料 for feed, 好物 for favourite food.
        ''' </summary>
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE() As String
            Get
                Return "食種を追加しました。"
            End Get
        End Property
        ''' <summary>
        ''' A bare sort expression without ORDER BY, the form DataTable.Select and DataView.Sort
        ''' accept; DESC puts the highest cmn_data_id first, so among ids 3, 7 and 5 the row with 7
        ''' comes first. The FEEDLOT and LIKEFOOD variants are identical.
        ''' </summary>
        Friend Shared ReadOnly Property SORT_NEWEST() As String
            Get
                Return "cmn_data_id DESC"
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE() As String
            Get
                Return "食種を更新しました。"
            End Get
        End Property
        ''' <summary>
        ''' Asks the user to pick the dietary type to delete; NO_SELECTED and both its suffixed
        ''' variants hold the same short heading text.
        ''' </summary>
        Friend Shared ReadOnly Property NONE_ROW() As String
            Get
                Return "削除する食種を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED() As String
            Get
                Return "行の選択"
            End Get
        End Property
        ''' <summary>
        ''' Says the last remaining dietary type cannot be deleted; LAST_LINE_ATART and
        ''' LAST_LINE_ILE say the same for feeds and favourite foods.
        ''' </summary>
        Friend Shared ReadOnly Property LAST_LINE() As String
            Get
                Return "最後の1件の食種は削除できません。"
            End Get
        End Property
        Friend Shared ReadOnly Property KIND() As String
            Get
                Return "削除する項目"
            End Get
        End Property
        ''' <summary>
        ''' Same column name as CMN_DIETARY; COL_FEEDLOT and COL_LIKEFOOD likewise repeat
        ''' CMN_FEEDLOT and CMN_LIKEFOOD.
        ''' </summary>
        Friend Shared ReadOnly Property COL_DIETARY() As String
            Get
                Return "cmn_dietary"
            End Get
        End Property
        ''' <summary>
        ''' Starts with the particle を, so it reads as a tail after an item name: "ドライ" followed by
        ''' this text gives "ドライを削除します。よろしいですか？". Like DEL_CONFIRM and KIND, it has no FEEDLOT or
        ''' LIKEFOOD variant.
        ''' </summary>
        Friend Shared ReadOnly Property DELETE_MESSAGE() As String
            Get
                Return "を削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property DEL_CONFIRM() As String
            Get
                Return "削除の確認"
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE() As String
            Get
                Return "食種を削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DATAID_FEEDLOT() As String
            Get
                Return "cmn_data_id"
            End Get
        End Property
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return "飼料を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_NEWEST_FEEDLOT() As String
            Get
                Return "cmn_data_id DESC"
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return "飼料を更新しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property NONE_FEEDLOT() As String
            Get
                Return "削除する飼料を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED_FEEDLOT() As String
            Get
                Return "行の選択"
            End Get
        End Property
        Friend Shared ReadOnly Property LAST_LINE_ATART() As String
            Get
                Return "最後の1件の飼料は削除できません。"
            End Get
        End Property
        Friend Shared ReadOnly Property COL_FEEDLOT() As String
            Get
                Return "cmn_feedlot"
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER_FEEDLOT() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return "飼料を削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property CMN_DATAID_LIKEFOOD() As String
            Get
                Return "cmn_data_id"
            End Get
        End Property
        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return "好物を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_NEWEST_LIKEFOOD() As String
            Get
                Return "cmn_data_id DESC"
            End Get
        End Property
        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return "好物を更新しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property NONE_LIKEFOOD() As String
            Get
                Return "削除する好物を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property NO_SELECTED_LIKEFOOD() As String
            Get
                Return "行の選択"
            End Get
        End Property
        Friend Shared ReadOnly Property LAST_LINE_ILE() As String
            Get
                Return "最後の1件の好物は削除できません。"
            End Get
        End Property
        Friend Shared ReadOnly Property COL_LIKEFOOD() As String
            Get
                Return "cmn_likefood"
            End Get
        End Property
        Friend Shared ReadOnly Property SORT_ORDER_LIKEFOOD() As String
            Get
                Return "cmn_disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return "好物を削除しました。"
            End Get
        End Property
        ''' <summary>
        ''' Forwards W.ClsConst.CONN_STR_1 through its getter, as the three MST_PET properties below
        ''' forward the table names, so this class holds none of those values itself.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_DIETARY() As String
            Get
                Return Global.W.ClsConst.MST_PET_DIETARY
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_FEEDLOT() As String
            Get
                Return Global.W.ClsConst.MST_PET_FEEDLOT
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PET_LIKEFOOD() As String
            Get
                Return Global.W.ClsConst.MST_PET_LIKEFOOD
            End Get
        End Property
    End Class

End Class
