' Maintains a four-level hierarchy of in-memory DataTables: categories, large groups, small groups
' (keyed by the MdCode column) and the rows in dt_other_grp, each level shown in its own
' C1FlexGrid. Selecting a row in one grid rebinds the grid below it from its table, filtered by
' the selected code and sorted by that level's order column. An empty result clears the lower
' grids and disables their edit and delete buttons. Adding a large or small group also creates one
' child row beneath it, and deletes cascade down through the child tables before the order column
' is renumbered from 1. Each committed change sets data_changed.
Imports C1.Win.C1FlexGrid

Partial Public Class FormImgCategory
    Inherits System.Windows.Forms.Form

#Region " カテゴリ操作 "

    ''' <summary>
    ''' Category rows; the ID column holds display order and is rewritten as 1..n after a delete or
    ''' a drag.
    ''' </summary>
    Private dt_category As DataTable
    ''' <summary>
    ''' Set to True after every add, edit, delete or drag that this file commits; nothing here
    ''' resets it.
    ''' </summary>
    Private data_changed As Boolean

#Region " 削除ボタン "
    ''' <summary>
    ''' Refuses when the cursor is on a fixed row or when only one category remains, so this handler
    ''' never empties the category list. Otherwise it asks for confirmation with Cancel as the
    ''' default button, then removes the category and cascades down through large, small and other
    ''' rows.
    ''' </summary>
    Private Sub btn_category_delete_Click(sender As Object, e As EventArgs) Handles btn_category_delete.Click

        W.CommonModule.EraseNotice()

        With c1fg_category
            If .Row < .Rows.Fixed Then
                MessageBox.Show("選択解除されています。" & vbNewLine & _
                                "削除するカテゴリを選択し、削除ボタンを" & vbNewLine & _
                                "クリックしてください。", _
                                BaseInfo.CAPTION_E001, _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            ' Example: with Rows.Fixed = 1 and Rows.Count = 2 there is one data row, so the delete
            ' is refused.
            If .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show("はじめにカテゴリを" & vbNewLine & _
                                "追加してください。", _
                                BaseInfo.CAPTION_E001, _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            Dim cate_name As String = CStr(.Item(.Row, COL_GrpName))
            Dim ret As DialogResult = MessageBox.Show( _
                                        BaseInfo.TEXT_D002 & cate_name & BaseInfo.MESSAGE_I009, _
                                        BaseInfo.DLG_CAPTION_YESNO, _
                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, _
                                        MessageBoxDefaultButton.Button2)
            If ret = Windows.Forms.DialogResult.OK Then
                Dim cate_cd As Integer = CInt(.Item(.Row, COL_GrpCode))
                ' The filter is the column prefix constant followed by the code; exactly one match
                ' is expected, because the (0) index throws on an empty result.
                Dim dr As DataRow = dt_category.Select(BaseInfo.COL_in4_GrpCodeCategory & cate_cd)(0)
                dt_category.Rows.Remove(dr)

                Dim larges() As DataRow = _
                    dt_large_grp.Select(BaseInfo.COL_in4_GrpCodeCategory & cate_cd)

                If larges.Length > 0 Then
                    ' The large-group codes are gathered before the rows are removed, because the
                    ' next level's filter is built from them.
                    Dim large_cds As New List(Of Integer)
                    For i As Integer = 0 To larges.Length - 1
                        large_cds.Add(CInt(larges(i).Item(SCol_LgCode)))
                    Next

                    For Each dr_large As DataRow In larges
                        dt_large_grp.Rows.Remove(dr_large)
                    Next

                    ' One code uses the equality prefix constant. Several codes are joined after "
                    ' IN (": for codes 3 and 7 the text becomes SCol_LgCode, " IN (", 3, CONJ_OR,
                    ' 7, ")".
                    Dim lg_cd_in As String = ""
                    If large_cds.Count = 1 Then
                        lg_cd_in = BaseInfo.COL_in4_LargeGroupCode & large_cds(0)
                    Else
                        lg_cd_in = SCol_LgCode & " IN ("
                        For i As Integer = 0 To large_cds.Count - 1
                            lg_cd_in = lg_cd_in & If(i = 0, "", BaseInfo.CONJ_OR) & large_cds(i)
                        Next
                        lg_cd_in = lg_cd_in & ")"
                    End If

                    ' Small groups belonging to any of the removed large groups; if there are
                    ' none, the other table is left untouched.
                    Dim smalls() As DataRow = _
                        dt_small_grp.Select(lg_cd_in)
                    If smalls.Length > 0 Then
                        Dim small_cds As New List(Of Integer)
                        For i As Integer = 0 To smalls.Length - 1
                            small_cds.Add(CInt(smalls(i).Item(SCol_MdCode)))
                        Next

                        For Each dr_small As DataRow In smalls
                            dt_small_grp.Rows.Remove(dr_small)
                        Next

                        ' Built the same way as the large-group filter, using the MdCode column
                        ' and the small-group prefix constant.
                        Dim sm_cd_in As String = ""
                        If small_cds.Count = 1 Then
                            sm_cd_in = BaseInfo.COL_in4_SmallGroupCode & small_cds(0)
                        Else
                            sm_cd_in = SCol_MdCode & " IN ("
                            For i As Integer = 0 To small_cds.Count - 1
                                sm_cd_in = sm_cd_in & If(i = 0, "", BaseInfo.CONJ_OR) & small_cds(i)
                            Next
                            sm_cd_in = sm_cd_in & ")"
                        End If

                        ' Last level: rows in dt_other_grp hang off small-group codes and have no
                        ' children of their own.
                        Dim others() As DataRow = _
                            dt_other_grp.Select(sm_cd_in)
                        For Each dr_other As DataRow In others
                            dt_other_grp.Rows.Remove(dr_other)
                        Next

                    End If

                End If

                ' Renumbers the surviving categories in their existing ID order, so IDs 1, 2, 4
                ' left after deleting 3 become 1, 2, 3.
                Dim dataRows() As DataRow = _
                    dt_category.Select(Nothing, BaseInfo.COL_in4_ID)
                For i As Integer = 0 To dataRows.Count - 1
                    dataRows(i).Item(BaseInfo.COL_in4_ID) = i + 1
                Next

                ' The grid index is captured before Fg_Bind rebuilds the grid, so SelectNearRow
                ' can put the cursor back near the old position.
                Dim row As Integer = .Row

                Fg_Bind()

                W.CommonModule.SelectNearRow(row, c1fg_category)
                W.CommonModule.ShowNotice(BaseInfo.TEXT_D002 & cate_name & BaseInfo.TEXT_D004, Me)
                data_changed = True
            End If
        End With

    End Sub
#End Region

#Region " 選択(行移動) "
    ''' <summary>
    ''' Fixed-row selections are ignored. Otherwise the large-group grid is rebound for the chosen
    ''' category. Moving that grid's cursor to its first data row lets c1fg_large_grp_SelChange
    ''' rebind the small-group grid in turn.
    ''' </summary>
    Private Sub c1fg_category_SelChange(sender As Object, e As EventArgs) Handles c1fg_category.SelChange

        Dim gd As C1FlexGrid = CType(sender, C1FlexGrid)

        If gd.Row >= gd.Rows.Fixed Then
            Bind_LargeGrp(
                          CInt(gd.Item(gd.Row, COL_GrpCode))
                          )

            If c1fg_large_grp.Rows.Count > c1fg_large_grp.Rows.Fixed Then
                c1fg_large_grp.Row = c1fg_large_grp.Rows.Fixed
            End If
        End If

    End Sub
#End Region

#Region " 編集 "
#Region " ダブルクリック "
    ''' <summary>
    ''' Reuses the edit button's handler, passing the button as sender and no event arguments.
    ''' </summary>
    Private Sub c1fg_category_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_category.DoubleClick
        btn_category_edit_Click(btn_category_edit, Nothing)
    End Sub
#End Region
#End Region

#Region " 移動 "
    ''' <summary>
    ''' After a drag, walks the data rows in their new visual order and writes 1, 2, 3... into both
    ''' dt_category's ID and the grid's ID column. Example: dragging the third of rows A, B, C to
    ''' the top gives C=1, A=2, B=3.
    ''' </summary>
    Private Sub c1fg_category_AfterDragRow(ByVal sender As Object, ByVal e As DragRowColEventArgs) Handles c1fg_category.AfterDragRow

        Dim gd As C1FlexGrid = CType(sender, C1FlexGrid)

        Dim rowNo As Integer = 1

        For i As Integer = gd.Rows.Fixed To gd.Rows.Count - 1
            Dim catCd As Integer = CInt(gd.Item(i, COL_GrpCode))

            ' Each grid code must match exactly one category row, or the (0) index throws.
            dt_category.Select( _
                BaseInfo.COL_in4_GrpCodeCategory & catCd)(0) _
                .Item(BaseInfo.COL_in4_ID) = rowNo

            gd.Item(i, COL_ID) = rowNo

            rowNo += 1

        Next

        data_changed = True

    End Sub

#End Region

#End Region

#Region " カテゴリ group 操作 "

#Region " 追加 "
    ''' <summary>
    ''' Creates an empty large group under catCd with order value 1, rebinds the large grid, and
    ''' then chains add_data_cate_small. The result is one large group with one small group and one
    ''' other row beneath it.
    ''' </summary>
    Private Sub add_data_cate_large(ByVal catCd As Integer)

        ' Sorting descending and taking the first row yields the highest code in the whole table,
        ' not just in this category. For codes 1 to 5 the new code is 6; an empty table starts at
        ' 1.
        Dim new_id As Integer = If(dt_large_grp.Rows.Count = 0, 1, _
            CInt(dt_large_grp.Select( _
            Nothing _
            , SCol_LgCode & " DESC" _
            )(0).Item(SCol_LgCode)) + 1)

        Dim dr As DataRow = dt_large_grp.NewRow()

        dr.Item(SCol_LgCode) = new_id
        dr.Item(SCol_LgCatCd) = catCd
        dr.Item(SCol_LgName) = ""
        ' Order 1 is assigned without renumbering the siblings.
        dr.Item(SCol_LgID) = 1

        dt_large_grp.Rows.Add(dr)

        Bind_LargeGrp(catCd)

        ' Moves the cursor to the first data row after the rebind.
        c1fg_large_grp.Row = c1fg_large_grp.Rows.Fixed

        add_data_cate_small(new_id)

    End Sub

    ''' <summary>
    ''' Same pattern one level down: the new MdCode is the table-wide maximum plus 1, the row is
    ''' linked to large_code with order 1, and one other row is added beneath it.
    ''' </summary>
    Private Sub add_data_cate_small(ByVal large_code As Integer)

        Dim new_id As Integer = If(dt_small_grp.Rows.Count = 0, 1, _
            CInt(dt_small_grp.Select( _
            Nothing _
            , SCol_MdCode & " DESC" _
            )(0).Item(SCol_MdCode)) + 1)

        Dim dr As DataRow = dt_small_grp.NewRow()

        dr.Item(SCol_MdCode) = new_id
        dr.Item(SCol_LgCode) = large_code
        dr.Item(SCol_MdName) = ""
        dr.Item(SCol_MdID) = 1

        dt_small_grp.Rows.Add(dr)

        Bind_SmallGrp(large_code)

        c1fg_small_grp.Row = c1fg_small_grp.Rows.Fixed

        add_data_cate_other(new_id)

    End Sub

    ''' <summary>
    ''' Adds a single other row under small_code. Its CatCd is the table-wide maximum plus 1 (1 when
    ''' the table is empty), its name is empty and its order is 1.
    ''' </summary>
    Private Sub add_data_cate_other(ByVal small_code As Integer)

        Dim dr As DataRow = dt_other_grp.NewRow()

        dr.Item(COL_in4_CatCd) = _
            If(dt_other_grp.Rows.Count = 0, 1, _
            CInt(dt_other_grp.Select( _
            Nothing, COL_in4_CatCd & " DESC" _
            )(0).Item(COL_in4_CatCd)) + 1)
        dr.Item(SCol_MdCode) = small_code
        dr.Item(COL_in4_GrpName) = ""
        dr.Item(SCol_OtID) = 1
        dt_other_grp.Rows.Add(dr)

        Bind_OtherGrp(small_code)

        c1fg_other_grp.Row = c1fg_other_grp.Rows.Fixed

    End Sub
#End Region

#Region " 表示 "

#Region " 表示 large "
    ''' <summary>
    ''' Resets the grid with C1FgInit, then adds the category's large groups sorted by order inside
    ''' BeginUpdate/EndUpdate so the grid redraws once. When no rows result, the lower two grids are
    ''' also cleared and all their edit and delete buttons disabled. This keeps the lower grids from
    ''' showing children of a different category.
    ''' </summary>
    Private Sub Bind_LargeGrp(ByVal catCd As Integer)

        C1FgInit(c1fg_large_grp)

        c1fg_large_grp.BeginUpdate()

        Dim dr() As DataRow = dt_large_grp.Select( _
            BaseInfo.COL_in4_GrpCodeCategory & catCd, _
            SCol_LgID)

        For Each large_dr As DataRow In dr
            Dim large_code As Integer = CInt(large_dr.Item(SCol_LgCode))
            ' A DBNull name is shown as an empty string, because CStr on DBNull throws.
            Dim large_name As String = If(IsDBNull(large_dr.Item(SCol_LgName)), "", CStr(large_dr.Item(SCol_LgName)))
            Dim large_id As Integer = CInt(large_dr.Item(SCol_LgID))

            ' Column order: a blank first cell, then code, name and order. Handlers read these
            ' back through COL_GrpCode, SCol_LgName and COL_ID, so this array must stay aligned
            ' with those columns.
            Dim arr As Object() = {"", large_code, large_name, large_id}
            c1fg_large_grp.AddItem(arr)

        Next

        c1fg_large_grp.EndUpdate()

        If c1fg_large_grp.Rows.Count > c1fg_large_grp.Rows.Fixed Then
            btn_large_grp_edit.Enabled = True
            btn_large_grp_delete.Enabled = True
        Else
            btn_large_grp_edit.Enabled = False
            btn_large_grp_delete.Enabled = False
            C1FgInit(c1fg_small_grp)
            btn_small_grp_edit.Enabled = False
            btn_small_grp_delete.Enabled = False
            C1FgInit(c1fg_other_grp)
            btn_other_grp_edit.Enabled = False
            btn_other_grp_delete.Enabled = False

        End If
    End Sub
#End Region

#Region " 追加 "
    ''' <summary>
    ''' Uses the current category row, so a category must be selected. After the dialog returns OK,
    ''' the handler rebinds and treats the last grid row as the new large group. It then creates
    ''' that group's first small group and other row via add_data_cate_small.
    ''' </summary>
    Private Sub btn_large_grp_add_Click(sender As Object, e As EventArgs) Handles btn_large_grp_add.Click

        W.CommonModule.EraseNotice()

        Dim catCd As Integer = CInt(c1fg_category.Item(c1fg_category.Row, COL_GrpCode))
        Dim cate_name As String = CStr(c1fg_category.Item(c1fg_category.Row, COL_GrpName))

        Dim ret As DialogResult = _
            New DialogImgLargeGrpAddEdit(dt_large_grp, cate_name, catCd).ShowDialog(Me)

        If ret = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(BaseInfo.TEXT_D001, Me)
            Bind_LargeGrp(catCd)
            c1fg_large_grp.Row = c1fg_large_grp.Rows.Count - 1
            Dim large_code As Integer = CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, COL_GrpCode))
            add_data_cate_small(large_code)
            data_changed = True
        End If
    End Sub
#End Region

#Region " 編集 "
    ''' <summary>
    ''' Looks up the large group's DataRow by code and passes it to the dialog. On OK the grid is
    ''' rebound and the cursor returned to the same row index, which works because editing does not
    ''' change row count.
    ''' </summary>
    Private Sub btn_large_grp_edit_Click(sender As Object, e As EventArgs) Handles btn_large_grp_edit.Click
        W.CommonModule.EraseNotice()

        Dim catCd As Integer = CInt(c1fg_category.Item(c1fg_category.Row, COL_GrpCode))
        Dim cate_name As String = CStr(c1fg_category.Item(c1fg_category.Row, COL_GrpName))


        Dim large_code As Integer = CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, COL_GrpCode))

        ' Assumes the code matches one row, as the (0) index throws otherwise.
        Dim dr As DataRow = dt_large_grp.Select(BaseInfo.COL_in4_LargeGroupCode & large_code)(0)

        Dim ret As DialogResult = _
            New DialogImgLargeGrpAddEdit(dt_large_grp, cate_name, dr).ShowDialog(Me)
        If ret = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(BaseInfo.TEXT_D003, Me)

            Dim old_row As Integer = c1fg_large_grp.Row

            Bind_LargeGrp(catCd)

            c1fg_large_grp.Row = old_row
            data_changed = True

        End If

    End Sub
#End Region

#Region " 削除 "
    ''' <summary>
    ''' Mirrors the category delete: it refuses with no selection, or when the category has only one
    ''' large group left. After confirmation it removes the large group, its small groups and their
    ''' other rows, then renumbers the remaining large groups of the category.
    ''' </summary>
    Private Sub btn_large_grp_delete_Click(sender As Object, e As EventArgs) Handles btn_large_grp_delete.Click
        W.CommonModule.EraseNotice()

        With c1fg_large_grp
            If .Row < .Rows.Fixed Then
                MessageBox.Show("選択解除されています。" & vbNewLine & _
                                "削除する大分類を選択し、削除ボタンを" & vbNewLine & _
                                "クリックしてください。", _
                                BaseInfo.CAPTION_E003, _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If c1fg_large_grp.Rows.Count - c1fg_large_grp.Rows.Fixed = 1 Then
                MessageBox.Show("削除対象が存在しません。", _
                                "大分類削除", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            Dim large_name As String = CStr(.Item(.Row, SCol_LgName))

            If MessageBox.Show( _
                BaseInfo.TEXT_D002 & large_name & BaseInfo.MESSAGE_I010, _
                BaseInfo.DLG_CAPTION_YESNO, _
                MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                Dim cate_code As Integer = CInt(c1fg_category.Item(c1fg_category.Row, COL_GrpCode))
                Dim large_code As Integer = CInt(.Item(.Row, COL_GrpCode))
                Dim cate_dr As DataRow = dt_large_grp.Select(BaseInfo.COL_in4_LargeGroupCode & large_code)(0)

                dt_large_grp.Rows.Remove(cate_dr)

                Dim smalls() As DataRow = _
                    dt_small_grp.Select(BaseInfo.COL_in4_LargeGroupCode & large_code)

                If smalls.Length <> 0 Then
                    For Each dr As DataRow In smalls
                        ' The small code is read before the row is removed, since it drives the
                        ' removal of that group's other rows.
                        Dim small_code As Integer = CInt(dr.Item(SCol_MdCode))
                        dt_small_grp.Rows.Remove(dr)

                        Dim others() As DataRow = _
                            dt_other_grp.Select(BaseInfo.COL_in4_SmallGroupCode & small_code)
                        For Each other_dr As DataRow In others
                            dt_other_grp.Rows.Remove(other_dr)
                        Next
                    Next

                End If

                ' Renumbering is limited to the current category's large groups: order values 1
                ' and 3 left after a delete become 1 and 2. Other categories keep their numbering.
                Dim dataRows() As DataRow = _
                    dt_large_grp.Select(BaseInfo.COL_in4_GrpCodeCategory & cate_code, SCol_LgID)
                For i As Integer = 0 To dataRows.Count - 1
                    dataRows(i).Item(SCol_LgID) = i + 1
                Next

                ' Saved before the rebind so SelectNearRow can place the cursor near the deleted
                ' row's position.
                Dim row As Integer = .Row

                Bind_LargeGrp(cate_code)

                W.CommonModule.SelectNearRow(row, c1fg_large_grp)

                W.CommonModule.ShowNotice(BaseInfo.TEXT_D002 & large_name & BaseInfo.TEXT_D004, Me)
                data_changed = True
            End If

        End With

    End Sub
#End Region

#Region " 行移動 "
    ''' <summary>
    ''' Same cascade one level down: the small-group grid is rebound for the chosen large group, and
    ''' its cursor moves to the first data row.
    ''' </summary>
    Private Sub c1fg_large_grp_SelChange(sender As Object, e As EventArgs) Handles c1fg_large_grp.SelChange

        Dim gd As C1FlexGrid = CType(sender, C1FlexGrid)

        If gd.Row >= gd.Rows.Fixed Then
            Bind_SmallGrp(CInt(gd.Item(gd.Row, COL_GrpCode)))
            If c1fg_small_grp.Rows.Count > c1fg_small_grp.Rows.Fixed Then
                c1fg_small_grp.Row = c1fg_small_grp.Rows.Fixed
            End If

        End If

    End Sub
#End Region

#Region " ダブルクリック "
    Private Sub c1fg_large_grp_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_large_grp.DoubleClick
        btn_large_grp_edit_Click(btn_large_grp_edit, Nothing)
    End Sub
#End Region

#Region " ドラッグアンドドロップ "
    ''' <summary>
    ''' Rewrites LgID as 1..n in the grid's new visual order, both in dt_large_grp and in the grid's
    ''' ID column.
    ''' </summary>
    Private Sub c1fg_large_grp_AfterDragRow(ByVal sender As Object, _
                                           ByVal e As DragRowColEventArgs) Handles c1fg_large_grp.AfterDragRow

        Dim gd As C1FlexGrid = CType(sender, C1FlexGrid)

        Dim cate_cd As Integer = CInt(c1fg_category.Item(c1fg_category.Row, COL_GrpCode))
        Dim rowNo As Integer = 1

        For i As Integer = gd.Rows.Fixed To gd.Rows.Count - 1
            Dim large_cd As Integer = CInt(gd.Item(i, COL_GrpCode))

            ' Large codes are table-wide, so filtering by code alone finds the single row without
            ' also checking the category.
            Dim dr As DataRow() = _
                dt_large_grp.Select(BaseInfo.COL_in4_LargeGroupCode & large_cd)

            dr(0).Item(SCol_LgID) = rowNo
            gd.Item(i, COL_ID) = rowNo

            rowNo += 1
        Next

        data_changed = True

    End Sub
#End Region

#End Region

#End Region

#Region " 中分類 操作 "

#Region " 表示 "
    ''' <summary>
    ''' Shows the small groups of lgGrpCd ordered by MdID. If there are none, it clears the other
    ''' grid and disables its buttons so no stale rows remain from the previous large group.
    ''' </summary>
    Private Sub Bind_SmallGrp(ByVal lgGrpCd As Integer)

        C1FgInit(c1fg_small_grp)

        c1fg_small_grp.BeginUpdate()

        Dim dr() As DataRow = _
            dt_small_grp.Select(BaseInfo.COL_in4_LargeGroupCode & lgGrpCd, _
                       SCol_MdID)

        For Each small_dr As DataRow In dr
            Dim small_code As Integer = CInt(small_dr.Item(SCol_MdCode))
            ' A DBNull name becomes an empty string so CStr does not throw.
            Dim small_name As String = If(IsDBNull(small_dr.Item(SCol_MdName)), "", CStr(small_dr.Item(SCol_MdName)))
            Dim small_id As Integer = CInt(small_dr.Item(SCol_MdID))

            Dim arr As Object() = {"", small_code, small_name, small_id}
            c1fg_small_grp.AddItem(arr)

        Next

        c1fg_small_grp.EndUpdate()

        If c1fg_small_grp.Rows.Count > c1fg_small_grp.Rows.Fixed Then
            btn_small_grp_edit.Enabled = True
            btn_small_grp_delete.Enabled = True
        Else
            btn_small_grp_edit.Enabled = False
            btn_small_grp_delete.Enabled = False
            C1FgInit(c1fg_other_grp)
            btn_other_grp_edit.Enabled = False
            btn_other_grp_delete.Enabled = False
        End If
    End Sub
#End Region

#Region " 追加 "

    ''' <summary>
    ''' Requires a selected category and large group, since their names and code are read from the
    ''' current rows. On OK the last row of the rebound grid is treated as the new small group, and
    ''' one other row is created under it.
    ''' </summary>
    Private Sub btn_small_grp_add_Click(sender As Object, e As EventArgs) Handles btn_small_grp_add.Click

        W.CommonModule.EraseNotice()

        Dim cate_name As String = CStr(c1fg_category.Item(c1fg_category.Row, COL_GrpName))
        Dim large_name As String = CStr(c1fg_large_grp.Item(c1fg_large_grp.Row, SCol_LgName))
        Dim large_code As Integer = CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, COL_GrpCode))

        Dim ret As DialogResult = _
            New DialogImgSmallGrpAddEdit(dt_small_grp, cate_name, large_name, large_code).ShowDialog(Me)

        If ret = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(BaseInfo.TEXT_D005, Me)
            Bind_SmallGrp(large_code)
            c1fg_small_grp.Row = c1fg_small_grp.Rows.Count - 1
            add_data_cate_other(CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, COL_GrpCode)))
            data_changed = True
        End If
    End Sub
#End Region

#Region " 編集 "

    ''' <summary>
    ''' Passes the selected small group's DataRow to the dialog. On OK the handler rebinds using the
    ''' large group still selected, and restores the same small-grid row index.
    ''' </summary>
    Private Sub btn_small_grp_edit_Click(sender As Object, e As EventArgs) Handles btn_small_grp_edit.Click

        W.CommonModule.EraseNotice()

        Dim cate_name As String = CStr(c1fg_category.Item(c1fg_category.Row, COL_GrpName))
        Dim large_name As String = CStr(c1fg_large_grp.Item(c1fg_large_grp.Row, SCol_LgName))

        Dim small_code As Integer = CInt(c1fg_small_grp.Item(c1fg_small_grp.Row, COL_GrpCode))

        ' The small code must match one row, or the (0) index throws.
        Dim dr As DataRow = dt_small_grp.Select(BaseInfo.COL_in4_SmallGroupCode & small_code)(0)

        Dim ret As DialogResult = _
            New DialogImgSmallGrpAddEdit(dt_small_grp, cate_name, large_name, dr).ShowDialog(Me)

        If ret = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(BaseInfo.TEXT_D006, Me)

            Dim old_row As Integer = c1fg_small_grp.Row

            Bind_SmallGrp(CInt(c1fg_large_grp.Item(c1fg_large_grp.Row, COL_GrpCode)))

            c1fg_small_grp.Row = old_row
            data_changed = True
        End If
    End Sub
#End Region

#End Region

End Class
