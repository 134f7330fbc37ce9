' Backs an image-category maintenance dialog. On load it reads four master tables into form-level
' DataTables, styles the four FlexGrids and fills the category grid. Add and Edit open
' DialogImgCategoryAddEdit on the in-memory category table, then rebuild the grid. OK saves
' through update_data after confirmation, while Cancel asks first only when change flags are set.
' aln_f_change_data records category adds and edits made in this form.
Imports C1.Win.C1FlexGrid

Partial Public Class FormImgCategory
    Inherits System.Windows.Forms.Form

#Region "member"
    ''' <summary>
    ''' In-memory copies of the four master tables; get_data fills them and the grids and add/edit
    ''' dialogs read from them.
    ''' </summary>
    Private aln_dt_category As DataTable
    Private aln_dt_large_grp As DataTable
    Private aln_dt_small_grp As DataTable
    Private aln_dt_other_grp As DataTable
    ''' <summary>
    ''' Set to True after a category add or edit returns OK; Cancel reads it to decide whether to
    ''' confirm before discarding.
    ''' </summary>
    Private aln_f_change_data As Boolean
#End Region

#Region "event - form"
    ''' <summary>
    ''' get_data must run before set_disp, because set_disp builds the category grid from
    ''' aln_dt_category.
    ''' </summary>
    Private Sub Form_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '参照データを読み込み
        get_data()

        'フレックスグリッドのスタイルをセット(各種)
        SetC1FlexGridBase(c1fg_category)
        SetC1FlexGridBase(c1fg_large_grp)
        SetC1FlexGridBase(c1fg_small_grp)
        SetC1FlexGridBase(c1fg_other_grp)
        'フレックスグリッドの表示位置をセット(各種)
        SetC1RowGlyph(c1fg_category)
        SetC1RowGlyph(c1fg_large_grp)
        SetC1RowGlyph(c1fg_small_grp)
        SetC1RowGlyph(c1fg_other_grp)

        '各種リスト初期表示
        set_disp()

        'フォーカス位置をセット
        If c1fg_category.Rows.Count > c1fg_category.Rows.Fixed Then
            ' Selects the first data row only when there is one, so an empty table never gets a
            ' Row index past the header.
            c1fg_category.Row = c1fg_category.Rows.Fixed
        End If

    End Sub

    ''' <summary>
    ''' Runs after Load, once the form is visible, so focus moves to btn_dummy instead of staying on
    ''' a grid or action button.
    ''' </summary>
    Private Sub FormImgCategory_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'フォーカス移動
        btn_dummy.Focus()
    End Sub
#End Region

#Region "function - 初期処理"
    ''' <summary>
    ''' Fills each table with a select-all from the schema, ordered by that table's sort clause;
    ''' each Using block disposes its adapter after Fill.
    ''' </summary>
    Private Sub get_data()
        Using aln_da As New SqlClient.SqlDataAdapter( _
                                Sql_select_all( _
                                                gcn_get_schema_nm, _
                                                MST_IMG_CATEGORY, _
                                                gcn_order_by_img_category_sort() _
                                              ), _
                                gcd_adp_con _
                          )
            'データ取得
            aln_da.Fill(aln_dt_category)
        End Using

        Using aln_da As New SqlClient.SqlDataAdapter( _
                                Sql_select_all( _
                                                gcn_get_schema_nm, _
                                                MST_IMG_LARGE_GRP, _
                                                gcn_order_by_img_large_grp_sort() _
                                              ), _
                                gcd_adp_con _
                          )
            'データ取得
            aln_da.Fill(aln_dt_large_grp)
        End Using

        Using aln_da As New SqlClient.SqlDataAdapter( _
                                Sql_select_all( _
                                                gcn_get_schema_nm, _
                                                MST_IMG_SMALL_GRP, _
                                                gcn_order_by_img_small_grp_sort() _
                                              ), _
                                gcd_adp_con _
                          )
            'データ取得
            aln_da.Fill(aln_dt_small_grp)
        End Using

        Using aln_da As New SqlClient.SqlDataAdapter( _
                                Sql_select_all( _
                                                gcn_get_schema_nm, _
                                                MST_IMG_OTHER_GRP, _
                                                gcn_order_by_img_other_grp_sort() _
                                              ), _
                                gcd_adp_con _
                          )
            'データ取得
            aln_da.Fill(aln_dt_other_grp)
        End Using
    End Sub
#End Region

#Region "event - click"
    ''' <summary>
    ''' Asks for confirmation, saves through update_data, and closes with OK only if the save
    ''' succeeds.
    ''' </summary>
    Private Sub OK(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        EraseNotice()

        '確認メッセージ表示
        Dim aln_res As New DialogResult
        ' The default button is Button2 (No), so pressing Enter declines the save.
        aln_res = MessageBox.Show(gcn_message_post_confirm, gcn_caption_sys_name, _
                          MessageBoxButtons.YesNo, _
                          MessageBoxIcon.Information, _
                          MessageBoxDefaultButton.Button2)

        If aln_res <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        'データ更新
        If (update_data()) Then
            'フォームにOKを返却
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' A failed update leaves the dialog open with DialogResult unset, so the user can
            ' retry or cancel.
            Exit Sub
        End If
    End Sub

    Private Sub Cancel(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        EraseNotice()

        ' If no add, edit, delete or row drag was done (on the categories or their groups), the dialog closes without asking.
        If Not aln_f_change_data AndAlso Not data_changed AndAlso Not afi Then
            'フォームにCancelを返却
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If

        Dim aln_res As New DialogResult
        '確認メッセージ表示
        aln_res = MessageBox.Show(gcn_message_close_confirm, gcn_caption_confirm, _
                                               MessageBoxButtons.YesNo, _
                                               MessageBoxIcon.Information, _
                                               MessageBoxDefaultButton.Button2)
        ' Setting DialogResult on the modal form closes it; answering No leaves the form open with
        ' its edits intact.
        If aln_res = DialogResult.Yes Then
            'フォームにCancelを返却
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
    End Sub
#End Region

#Region "function - リスト初期処理"
    ''' <summary>
    ''' Empties a grid down to its fixed header rows. Row is set to -1 first so no selected row is
    ''' removed while selected.
    ''' </summary>
    Private Sub init_list(ByVal a_c1fg As C1FlexGrid)
        a_c1fg.BeginUpdate()
        a_c1fg.Row = -1

        ' Each pass removes the current last row; with 5 rows and 1 fixed, the loop runs 4 times
        ' and leaves the header.
        For aln_row As Integer = a_c1fg.Rows.Count - 1 To a_c1fg.Rows.Fixed Step -1
            a_c1fg.RemoveItem()
        Next

        a_c1fg.EndUpdate()
    End Sub

    ''' <summary>
    ''' Rebuilds the category grid from aln_dt_category, not from the database, and sets button
    ''' states based on whether any categories exist.
    ''' </summary>
    Private Sub set_disp()
        Dim aln_c1fg As C1FlexGrid

        c1fg_category.BeginUpdate()

        aln_c1fg = c1fg_category
        init_list(aln_c1fg)

        ' Rows are ordered by the seq column, so grid order follows seq rather than the table's
        ' fill order.
        Dim aln_rows() As DataRow = aln_dt_category.Select(Nothing, gcn_col_nm_img_category_seq)
        For Each row As DataRow In aln_rows
            Dim aln_category_cd As Integer = CInt(row.Item(gcn_col_nm_img_category_cd))
            Dim aln_category_nm As String = ""
            If IsDBNull(row.Item(gcn_col_nm_img_category_nm)) Then
                aln_category_nm = ""
            Else
                aln_category_nm = CStr(row.Item(gcn_col_nm_img_category_nm))
            End If
            Dim aln_seq As Integer = CInt(row.Item(gcn_col_nm_img_category_seq))

            ' Column order is a blank first cell, then code, name and seq; a DBNull name is shown
            ' as an empty string.
            Dim aln_item_data As Object() = { _
                                            "", _
                                            aln_category_cd, _
                                            aln_category_nm, _
                                            aln_seq _
                                            }
            c1fg_category.AddItem(aln_item_data)
        Next
        c1fg_category.EndUpdate()

        ' With no categories, edit and delete are disabled and the three group grids are cleared,
        ' because no category is selected to show groups for. With categories, the group grids are
        ' left as they are.
        If aln_dt_category.Rows.Count <> 0 Then
            btn_category_edit.Enabled = True
            btn_category_delete.Enabled = True
        Else
            btn_category_edit.Enabled = False
            btn_category_delete.Enabled = False

            '一覧を初期化
            init_list(c1fg_large_grp)
            btn_large_grp_edit.Enabled = False
            btn_large_grp_delete.Enabled = False

            '一覧を初期化
            init_list(c1fg_small_grp)
            btn_small_grp_edit.Enabled = False
            btn_small_grp_delete.Enabled = False

            '一覧を初期化
            init_list(c1fg_other_grp)
            btn_other_grp_edit.Enabled = False
            btn_other_grp_delete.Enabled = False
        End If
    End Sub
#End Region

#Region "function - 共通部品処理"
#End Region

#Region "event - 共通部品処理"
    Private Sub New_category_add(ByVal sender As Object, ByVal e As EventArgs) Handles btn_category_add.Click
        EraseNotice()

        Dim aln_res As DialogResult
        ' Nothing as the second argument opens the dialog in add mode on the same category table.
        aln_res = New DialogImgCategoryAddEdit(aln_dt_category, Nothing).ShowDialog(Me)

        If aln_res = DialogResult.OK Then
            'メッセージを表示
            ShowNotice(gcn_message_notice_insert, Me)

            '再取得
            set_disp()

            'カーソル位置セット(一番下にカーソル)
            c1fg_category.Row = c1fg_category.Rows.Count - 1
            ' Reads the code of the bottom row and shows its large groups.
            Dim aln_category_cd As Integer = CInt(c1fg_category.Item(c1fg_category.Row, gcn_c1fg_col_img_category_cd))
            set_disp_large_grp(aln_category_cd)

            aln_f_change_data = True
        End If
    End Sub

    Private Sub Edit_category(ByVal sender As Object, ByVal e As EventArgs) Handles btn_category_edit.Click
        EraseNotice()

        ' Finds the DataRow for the selected grid row by its category code and passes it to the
        ' dialog for editing.
        Dim aln_category_cd As Integer = CInt(c1fg_category.Item(c1fg_category.Row, gcn_c1fg_col_img_category_cd))
        Dim aln_dr() As DataRow = _
                            aln_dt_category.Select( _
                                                    String.Format(gcn_where_img_category_cd, CStr(aln_category_cd)) _
                                                  )

        Dim aln_res As DialogResult
        aln_res = New DialogImgCategoryAddEdit(aln_dt_category, aln_dr(0)).ShowDialog(Me)

        If aln_res = DialogResult.OK Then
            'メッセージを表示
            ShowNotice(gcn_message_notice_update, Me)

            ' set_disp's init_list resets Row to -1, so the row index is saved first. The index is
            ' restored, not the code, so if seq changed, a different category may now sit at that
            ' position.
            Dim aln_cell_row As Integer = c1fg_category.Row

            '再取得
            set_disp()

            'カーソル位置リストア
            c1fg_category.Row = aln_cell_row
            aln_f_change_data = True
        End If
    End Sub
#End Region

End Class
