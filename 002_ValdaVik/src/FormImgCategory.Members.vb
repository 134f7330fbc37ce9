' FormImgCategory: the members its pieces call: the texts and column names, the shared
' tables, the queries, the saving and the grids' set-up.
Partial Class FormImgCategory

    ''' <summary>
    ''' Every member of BaseInfo is a shared read-only property whose getter returns a fixed
    ''' literal, so callers use the class name and need no instance.
    ''' </summary>
    Private NotInheritable Class BaseInfo
        Friend Shared ReadOnly Property CAPTION_E001() As String
            Get
                Return "カテゴリ削除"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D002() As String
            Get
                ' The opening bracket returned here pairs with the closing bracket at the start of
                ' MESSAGE_I009, MESSAGE_I010 and TEXT_D004, so a name placed between them appears
                ' in brackets.
                Return "「"
            End Get
        End Property
        Friend Shared ReadOnly Property MESSAGE_I009() As String
            Get
                Return "」とその分類をすべて削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property DLG_CAPTION_YESNO() As String
            Get
                Return "削除の確認"
            End Get
        End Property
        Friend Shared ReadOnly Property COL_in4_GrpCodeCategory() As String
            Get
                ' The value ends with "= ", so appending a number gives a DataTable.Select filter;
                ' for example, appending 3 gives "img_category_id = 3".
                Return "img_category_id = "
            End Get
        End Property
        Friend Shared ReadOnly Property COL_in4_LargeGroupCode() As String
            Get
                Return "img_large_grp_id = "
            End Get
        End Property
        Friend Shared ReadOnly Property CONJ_OR() As String
            Get
                ' The value is a comma followed by a space, not an OR keyword.
                Return ", "
            End Get
        End Property
        Friend Shared ReadOnly Property COL_in4_SmallGroupCode() As String
            Get
                Return "img_small_grp_id = "
            End Get
        End Property
        Friend Shared ReadOnly Property COL_in4_ID() As String
            Get
                ' This is the same column name returned by gcn_col_nm_img_category_seq, SCol_LgID,
                ' SCol_MdID and SCol_OtID, because all four tables keep their display order in
                ' disp_order.
                Return "disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D004() As String
            Get
                Return "」を削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D001() As String
            Get
                Return "大分類を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D003() As String
            Get
                Return "大分類を変更しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property CAPTION_E003() As String
            Get
                Return "大分類削除"
            End Get
        End Property
        Friend Shared ReadOnly Property MESSAGE_I010() As String
            Get
                Return "」とその分類をすべて削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D005() As String
            Get
                Return "中分類を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property TEXT_D006() As String
            Get
                Return "中分類を変更しました。"
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property gcn_c1fg_col_img_category_cd() As String
        Get
            ' This names a grid column, not a table column, and has the same value as COL_GrpCode;
            ' Edit_category and New_category_add read the category code from it.
            Return "grp_code"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_caption_confirm() As String
        Get
            Return "確認"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_caption_sys_name() As String
        Get
            Return "画像カテゴリ設定"
        End Get
    End Property

    ''' <summary>
    ''' set_disp reads each category row through these three names, passing code and sequence
    ''' through CInt, so neither may be null.
    ''' </summary>
    Private Shared ReadOnly Property gcn_col_nm_img_category_cd() As String
        Get
            Return "img_category_id"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_col_nm_img_category_nm() As String
        Get
            Return "img_category"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_col_nm_img_category_seq() As String
        Get
            Return "disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_get_schema_nm() As String
        Get
            ' The trailing dot lets Sql_select_all join the schema directly to the table name,
            ' giving "dbo." followed by the table.
            Return "dbo."
        End Get
    End Property

    Private Shared ReadOnly Property gcn_message_close_confirm() As String
        Get
            Return "変更内容が保存されていません。閉じてもよろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_message_notice_insert() As String
        Get
            Return "カテゴリを追加しました。"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_message_notice_update() As String
        Get
            Return "カテゴリを変更しました。"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_message_post_confirm() As String
        Get
            Return "画像カテゴリを保存します。よろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_order_by_img_category_sort() As String
        Get
            ' Each ORDER BY fragment begins with a space because Sql_select_all adds no separator
            ' after the table name.
            Return " ORDER BY disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_order_by_img_large_grp_sort() As String
        Get
            ' Group tables sort by parent ID first and then by disp_order, so the rows of one
            ' parent are contiguous and in display order.
            Return " ORDER BY img_category_id, disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_order_by_img_other_grp_sort() As String
        Get
            Return " ORDER BY img_small_grp_id, disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_order_by_img_small_grp_sort() As String
        Get
            Return " ORDER BY img_large_grp_id, disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcn_where_img_category_cd() As String
        Get
            ' Edit_category fills {0} through String.Format; a code of 7 gives the filter
            ' "img_category_id = 7".
            Return "img_category_id = {0}"
        End Get
    End Property

    Private Shared ReadOnly Property COL_GrpCode() As String
        Get
            Return "grp_code"
        End Get
    End Property

    Private Shared ReadOnly Property COL_GrpName() As String
        Get
            Return "grp_name"
        End Get
    End Property

    Private Shared ReadOnly Property COL_ID() As String
        Get
            Return "grp_id"
        End Get
    End Property

    Private Shared ReadOnly Property COL_in4_CatCd() As String
        Get
            Return "img_other_grp_id"
        End Get
    End Property

    Private Shared ReadOnly Property COL_in4_GrpName() As String
        Get
            Return "img_other_grp"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_LgCatCd() As String
        Get
            Return "img_category_id"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_LgCode() As String
        Get
            Return "img_large_grp_id"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_LgID() As String
        Get
            Return "disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_LgName() As String
        Get
            Return "img_large_grp"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_MdCode() As String
        Get
            Return "img_small_grp_id"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_MdID() As String
        Get
            Return "disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_MdName() As String
        Get
            Return "img_small_grp"
        End Get
    End Property

    Private Shared ReadOnly Property SCol_OtID() As String
        Get
            Return "disp_order"
        End Get
    End Property

    Private Shared ReadOnly Property gcd_adp_con() As String
        Get
            ' get_data passes this string to each SqlDataAdapter, which opens and closes its own
            ' connection during Fill.
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' 各部品は同じ4つの表を別々の名前で呼ぶ: どの名前も同じ表を指すようにする
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' get_data fills these references and never creates the tables, so they must be set here
        ' before the form loads.
        aln_dt_category = dt_ctg
        dt_category = dt_ctg
        aln_dt_large_grp = dt_large_grp
        aln_dt_small_grp = dt_small_grp
        aln_dt_other_grp = dt_other_grp
        ' The base OnLoad raises Load, which runs Form_load and get_data, so this call must come
        ' after the assignments for Fill to write into the shared tables.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' 全件取得SQL (スキーマ・テーブル・並び順)
    ''' </summary>
    Private Shared Function Sql_select_all(ByVal schema As String, ByVal table As String, ByVal order_by As String) As String
        ' The parts are joined with nothing in between, so each part has to supply its own
        ' spacing.
        Return Global.W.CommonModule.SQL_SELECT_ALL & schema & table & order_by
    End Function

    Private Function update_data() As Boolean
        ' OK treats False as failure and leaves the dialog open; update_category_tables rolls back
        ' all of its statements in that case.
        Return update_category_tables()
    End Function

    ''' <summary>
    ''' 新しい分類に既定の大分類を作る (小分類・その他も続けて作られる)
    ''' </summary>
    Private Sub set_disp_large_grp(ByVal category_cd As Integer)
        ' New_category_add calls this with the code read from the last category row after set_disp
        ' has rebuilt the grid.
        add_data_cate_large(category_cd)
    End Sub

    Private Sub Fg_Bind()
        ' This rebuilds only the category grid; set_disp empties the group grids only when no
        ' categories remain.
        set_disp()
    End Sub

    Private Sub btn_category_edit_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' This method has no Handles clause, so it runs only when called explicitly.
        Edit_category(sender, e)
    End Sub

    Private Sub Bind_OtherGrp(ByVal small_code As Integer)
        ' set_other_grp refills the other grid for this small-group ID and enables its edit and
        ' delete buttons only when rows exist.
        set_other_grp(small_code)
    End Sub

    Private Sub C1FgInit(ByVal c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
        ' init_list removes every non-fixed row from the bottom up, so header rows are kept.
        init_list(c1fg)
    End Sub

End Class
