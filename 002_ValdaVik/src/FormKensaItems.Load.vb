' Loads blood exam items from either a temporary or a master table, chosen by a constructor flag,
' plus user typical-value settings, and fills a grid with one row per item ordered by item code.
' Selecting a grid row finds the matching DataRow by display number, or by item code when the
' display number is -1, and shows its ten min/max ranges in labels. Add and edit open
' DialogKensaItemAddEdit with the same DataTable instances this form holds, then rebuild the grid
' from blood_exam_item. Commit asks for confirmation, validates with CheckItemsAll and calls
' CommitUpdateDB before closing.
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Item rows filled by LoadData; the grid is always rebuilt from this table, and the same
    ''' instance is handed to the add/edit dialog.
    ''' </summary>
    Private blood_exam_item As New DataTable
    ''' <summary>
    ''' When True, LoadData reads the temporary item table instead of the master table.
    ''' </summary>
    Private blood_exam_item_tmp As Boolean = False
    Private modify_date As String = ""
    Private is_changed As Boolean = False
    ''' <summary>
    ''' User typical-value settings; LoadData reads its first four rows, so fewer than four rows
    ''' would throw.
    ''' </summary>
    Private blood_exam_user As New DataTable
    ''' <summary>
    ''' Maps an index in cbbx_copy_typical_src to a user slot 1-4. If only users 1 and 3 are
    ''' displayed, index 0 maps to 1 and index 1 maps to 3.
    ''' </summary>
    Private typical_items As New Dictionary(Of Integer, Integer)
    ''' <summary>
    ''' Set to Commit or Cancel by the buttons just before the form closes.
    ''' </summary>
    Private form_result As Result = Result.Cancel
    Private is_updated As Boolean = False

    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Both values are stored before Load runs, so LoadData already sees the chosen table.
    ''' </summary>
    Public Sub New(ByVal is_tmp As Boolean, ByVal modify_date As String)
        Me.InitializeComponent()
        Me.blood_exam_item_tmp = is_tmp
        Me.modify_date = modify_date
    End Sub

    ''' <summary>
    ''' Hides the base ShowDialog and converts its DialogResult to Result.
    ''' </summary>
    Public Overloads Function ShowDialog(Optional ByVal owner As System.Windows.Forms.Form = Nothing) As Result
        Return CType(MyBase.ShowDialog(owner), Result)
    End Function

    ''' <summary>
    ''' LoadData must fill blood_exam_item before the grid is built from it.
    ''' </summary>
    Private Sub FormKensaItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadData()
        Me.FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(Me.blood_exam_item)
    End Sub

    Private Sub LoadData()
        ' The select text from SqlIS is joined with the table name, so the whole table is read;
        ' the flag picks temporary or master.
        Using da As New SqlDataAdapter(global_cls.SqlIS.GetSelectSQL() & _
                        If(Me.blood_exam_item_tmp, KensaConst.TMP_BLOOD_EXAM_ITEM, KensaConst.MST_BLOOD_EXAM_ITEM), KensaConst.CONNECTION_STRING)

            da.Fill(Me.blood_exam_item)
        End Using

        Using da1 As New SqlDataAdapter(global_cls.SqlIS.GetSelectSQL() & _
                         KensaConst.MST_BLOOD_EXAM_USER, KensaConst.CONNECTION_STRING)
            da1.Fill(Me.blood_exam_user)
        End Using
        ' Grid styling, ascending sort glyph and row glyph are applied before any rows are added.
        CommonModule.SetC1FlexGridBase(Me.c1fg_kensa_items)
        CommonModule.SetC1SortGlyphAsc(Me.c1fg_kensa_items)
        CommonModule.SetC1RowGlyph(Me.c1fg_kensa_items)

        ' Slot i uses settings row i-1, so user 1 is row 0 and user 4 is row 3.
        For i = 1 To 4
            Dim drs As DataRow = Me.blood_exam_user.Rows(i - 1)
            Dim typical_name As String = If(IsDBNull(drs(KensaConst.CLM.EXAM_USER_TITLE)), "", CStr(drs(KensaConst.CLM.EXAM_USER_TITLE)))
            ' CBool on a DBNull display flag would throw, unlike the title, which falls back to
            ' empty.
            Dim is_typical As Boolean = CBool(drs(KensaConst.CLM.EXAM_USER_DISPLAY))

            Dim lbl_user_typical As Label = Nothing
            Dim pnl_typical As Panel = Nothing
            Dim cbx_copy_typical_dest As CheckBox = Nothing
            Select Case i
                Case 1
                    lbl_user_typical = Me.lbl_typical_user1
                    pnl_typical = Me.pnl_typical_user1
                    cbx_copy_typical_dest = Me.cbx_copy_typical_dest_user1
                Case 2
                    lbl_user_typical = Me.lbl_typical_user2
                    pnl_typical = Me.pnl_typical_user2
                    cbx_copy_typical_dest = Me.cbx_copy_typical_dest_user2
                Case 3
                    lbl_user_typical = Me.lbl_typical_user3
                    pnl_typical = Me.pnl_typical_user3
                    cbx_copy_typical_dest = Me.cbx_copy_typical_dest_user3
                Case 4
                    lbl_user_typical = Me.lbl_typical_user4
                    pnl_typical = Me.pnl_typical_user4
                    cbx_copy_typical_dest = Me.cbx_copy_typical_dest_user4

            End Select
            If is_typical Then
                '比較項目セレクトに名前追加
                Me.cbbx_copy_typical_src.Items.Add(typical_name)
                ' The key is the index just added to the combo box, which links a combo choice
                ' back to its user slot.
                Me.typical_items.Add(Me.cbbx_copy_typical_src.Items.Count - 1, i)
                'ラベルに名前加える
                lbl_user_typical.Text = typical_name
                'チェックボックス名
                cbx_copy_typical_dest.Text = typical_name
            Else
                'ラベルに名前加える
                lbl_user_typical.Text = KensaConst.[IsNot]
                'チェックボックス名消す
                cbx_copy_typical_dest.Text = KensaConst.[IsNot]
                ' An undisplayed user's copy checkbox is disabled and unchecked and its panel
                ' hidden, so it cannot be chosen as a copy target.
                cbx_copy_typical_dest.Enabled = False
                cbx_copy_typical_dest.Checked = False
                pnl_typical.Visible = False

            End If
        Next
    End Sub

    Private Sub FormKensaItems_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Gives focus to a dummy button so no working control holds focus when the form first
        ' appears.
        Me.btn_dummy.Focus()
    End Sub
    Private Sub btn_commit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_commit.Click
        ' Clears any earlier notice before the confirmation prompt.
        CommonModule.EraseNotice()
        ' The default button is No (Button2), so pressing Enter does not commit.
        If MessageBox.Show(KensaConst.Msg(KensaConst.TYPE.Q, KensaConst.MODE.Update), _
                             KensaConst.STR.CONFIRM, _
                             MessageBoxButtons.YesNo, _
                             MessageBoxIcon.Asterisk, _
                             MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' If validation fails, nothing is written and the form stays open.
            If Me.CheckItemsAll() Then
                '追加・更新
                Me.CommitUpdateDB()
                Me.form_result = Result.Commit
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closes without writing; any changes made in the dialogs stay only in the in-memory tables.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.form_result = Result.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds every grid row from the given table and selects the first data row.
    ''' </summary>
    Private Sub FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(ByVal copy_table As DataTable)
        Me.c1fg_kensa_items.BeginUpdate()
        ' Clears the current row so no row stays selected while the grid is emptied.
        Me.c1fg_kensa_items.Row = -1

        ' Counts down from the last row to the first non-fixed row; each RemoveItem call without
        ' an index removes the last row, so only data rows go.
        For i = Me.c1fg_kensa_items.Rows.Count - 1 To Me.c1fg_kensa_items.Rows.Fixed Step -1
            Me.c1fg_kensa_items.RemoveItem()

        Next

        ' A Nothing filter returns every row, sorted by item code.
        For Each row As DataRow In copy_table.Select(Nothing, KensaConst.CLM.ITEM_CODE)
            Dim display_no As Integer = CInt(row(KensaConst.CLM.DISPLAY_NO))
            Dim kensa_group_name As String
            ' Group name, typical user 2-4 values and their checks turn DBNull into an empty
            ' string; sub item name, unit and digit are cast directly and would throw on DBNull.
            If IsDBNull(row(KensaConst.CLM.KENSA_ITEM_NAME)) Then
                kensa_group_name = ""
            Else
                kensa_group_name = CStr(row(KensaConst.CLM.KENSA_ITEM_NAME))
            End If
            Dim kensa_item_name As String = CStr(row(KensaConst.CLM.KENSA_SUB_ITEM_NAME))
            Dim unit As String = CStr(row(KensaConst.CLM.UNIT))
            Dim display_digit As String = CStr(row(KensaConst.CLM.DISPLAY_DIGIT))

            Dim typical_user2 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER2)) Then
                typical_user2 = ""
            Else
                typical_user2 = CStr(row(KensaConst.CLM.TYPICAL_USER2))
            End If
            Dim typical_user3 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER3)) Then
                typical_user3 = ""
            Else
                typical_user3 = CStr(row(KensaConst.CLM.TYPICAL_USER3))
            End If
            Dim typical_user4 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER4)) Then
                typical_user4 = ""
            Else
                typical_user4 = CStr(row(KensaConst.CLM.TYPICAL_USER4))
            End If

            Dim item_code As Integer = CInt(row(KensaConst.CLM.ITEM_CODE))

            ' The array order sets the grid columns: an empty first cell, then display number
            ' through item code last.
            Dim s As Object() = {"", display_no, kensa_group_name, kensa_item_name, unit, display_digit, typical_user2, typical_user3, typical_user4, item_code}
            Me.c1fg_kensa_items.AddItem(s)
        Next
        ' Selects the first data row only when at least one exists.
        If Me.c1fg_kensa_items.Rows.Count > Me.c1fg_kensa_items.Rows.Fixed Then
            Me.c1fg_kensa_items.Row = Me.c1fg_kensa_items.Rows.Fixed
        End If

        Me.c1fg_kensa_items.EndUpdate()
    End Sub

    ''' <summary>
    ''' Same rebuild, but always from blood_exam_item, then restores the selection to row_no. Row is
    ''' set after EndUpdate.
    ''' </summary>
    Private Sub FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(ByVal row_no As Integer)
        Me.c1fg_kensa_items.BeginUpdate()
        Me.c1fg_kensa_items.Row = -1

        For i = Me.c1fg_kensa_items.Rows.Count - 1 To Me.c1fg_kensa_items.Rows.Fixed Step -1
            Me.c1fg_kensa_items.RemoveItem()
        Next

        For Each row As DataRow In Me.blood_exam_item.Select(Nothing, KensaConst.CLM.ITEM_CODE)
            Dim display_no As Integer = CInt(row(KensaConst.CLM.DISPLAY_NO))
            Dim kensa_group_name As String
            If IsDBNull(row(KensaConst.CLM.KENSA_ITEM_NAME)) Then
                kensa_group_name = ""
            Else
                kensa_group_name = CStr(row(KensaConst.CLM.KENSA_ITEM_NAME))
            End If
            Dim kensa_item_name As String = CStr(row(KensaConst.CLM.KENSA_SUB_ITEM_NAME))
            Dim unit As String = CStr(row(KensaConst.CLM.UNIT))
            Dim display_digit As String = CStr(row(KensaConst.CLM.DISPLAY_DIGIT))

            Dim typical_user2 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER2)) Then
                typical_user2 = ""
            Else
                typical_user2 = CStr(row(KensaConst.CLM.TYPICAL_USER2))
            End If
            Dim typical_user3 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER3)) Then
                typical_user3 = ""
            Else
                typical_user3 = CStr(row(KensaConst.CLM.TYPICAL_USER3))
            End If
            Dim typical_user4 As String
            If IsDBNull(row(KensaConst.CLM.TYPICAL_USER4)) Then
                typical_user4 = ""
            Else
                typical_user4 = CStr(row(KensaConst.CLM.TYPICAL_USER4))
            End If

            Dim item_code As Integer = CInt(row(KensaConst.CLM.ITEM_CODE))

            Dim s As Object() = {"", display_no, kensa_group_name, kensa_item_name, unit, display_digit, typical_user2, typical_user3, typical_user4, item_code}
            Me.c1fg_kensa_items.AddItem(s)
        Next

        Me.c1fg_kensa_items.EndUpdate()
        ' With one fixed row and N items, index N is the last grid row, so passing the table row
        ' count selects the last row.
        Me.c1fg_kensa_items.Row = row_no

    End Sub
    Private Sub c1fg_kensa_items_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg_kensa_items.SelChange
        ' Ignores selections on the fixed header rows.
        If Me.c1fg_kensa_items.Row >= Me.c1fg_kensa_items.Rows.Fixed Then
            Dim item_code As String = CStr(Me.c1fg_kensa_items.Item(Me.c1fg_kensa_items.Row, KensaConst.COL.ITEM_CODE))
            ' Group box title is the item code set between two title fragments.
            Me.gbx_typical.Text = TypicalTitle.KENSA_TYPICAL_TITLE2 & item_code & TypicalTitle.KENSA_TYPICAL_TITLE3
            Dim item_no As Integer = CInt(Me.c1fg_kensa_items.Item(Me.c1fg_kensa_items.Row, KensaConst.CLM.DISPLAY_NO))
            Dim item As DataRow = Nothing
            ' A display number of -1 means the item has no display order, so the lookup falls back
            ' to the item code. In both cases Select(...)(0) throws if nothing matches.
            If item_no <> -1 Then
                '項目表示順をキーにとる
                item = Me.blood_exam_item.Select(KensaConst.WHERE.DISPLAY_NO & item_no)(0)
            Else
                '表示順が-1の場合はコードをキーにとる
                Dim code As Integer = CInt(Me.c1fg_kensa_items.Item(Me.c1fg_kensa_items.Row, KensaConst.CLM.ITEM_CODE))
                item = Me.blood_exam_item.Select(KensaConst.WHERE.ITEM_CODE & code)(0)
            End If
            Me.SelectItem(item)
        End If
    End Sub
    Private Sub c1fg_kensa_items_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fg_kensa_items.DoubleClick
        ' Double-clicking a data row acts like the edit button; header rows are ignored.
        If Me.c1fg_kensa_items.Row >= Me.c1fg_kensa_items.Rows.Fixed Then
            btn_edit_item_Click(Me.btn_edit_item, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Shows the min/max pair for dog and cat in plain, acid and glucose modes, and for the four
    ''' user typical sets.
    ''' </summary>
    Private Sub SelectItem(ByVal item As DataRow)
        Me.ShowTypicalValue(item(KensaConst.CLM.DOG_PLAIN_MIN), item(KensaConst.CLM.DOG_PLAIN_MAX), Me.lbl_dog_p_low, Me.lbl_dog_p_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.DOG_ACID_MIN), item(KensaConst.CLM.DOG_ACID_MAX), Me.lbl_dog_a_low, Me.lbl_dog_a_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.DOG_GLUC_MIN), item(KensaConst.CLM.DOG_GLUC_MAX), Me.lbl_dog_g_low, Me.lbl_dog_g_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.CAT_PLAIN_MIN), item(KensaConst.CLM.CAT_PLAIN_MAX), Me.lbl_cat_k_low, Me.lbl_cat_k_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.CAT_ACID_MIN), item(KensaConst.CLM.CAT_ACID_MAX), Me.lbl_cat_a_low, Me.lbl_cat_a_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.CAT_GLUC_MIN), item(KensaConst.CLM.CAT_GLUC_MAX), Me.lbl_cat_g_low, Me.lbl_cat_g_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.TYPICAL_USER1_MIN), item(KensaConst.CLM.TYPICAL_USER1_MAX), Me.lbl_user1_low, Me.lbl_user1_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.TYPICAL_USER2_MIN), item(KensaConst.CLM.TYPICAL_USER2_MAX), Me.lbl_user2_low, Me.lbl_user2_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.TYPICAL_USER3_MIN), item(KensaConst.CLM.TYPICAL_USER3_MAX), Me.lbl_user3_low, Me.lbl_user3_high)
        Me.ShowTypicalValue(item(KensaConst.CLM.TYPICAL_USER4_MIN), item(KensaConst.CLM.TYPICAL_USER4_MAX), Me.lbl_user4_low, Me.lbl_user4_high)
    End Sub
    Private Sub ShowTypicalValue(ByVal eq_low As Object, ByVal eq_high As Object, ByVal lbl_low As Label, ByVal lbl_high As Label)
        ' DBNull shows as an empty label; any other value is shown as its string form.
        lbl_low.Text = If(IsDBNull(eq_low), "", CStr(eq_low))
        lbl_high.Text = If(IsDBNull(eq_high), "", CStr(eq_high))
    End Sub

    Private Sub btn_add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add_item.Click
        ' -1 tells the dialog to add a new item, not edit an existing one.
        Dim dialog As New DialogKensaItemAddEdit(Me.blood_exam_item, Me.blood_exam_user, -1)
        If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            CommonModule.ShowNotice(KensaConst.STR.COMPLETE_ADD_SUCCESS, Me)
            ' Rebuilds the grid and selects by the table's row count after the add.
            Me.FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(Me.blood_exam_item.Rows.Count)
        End If
    End Sub
    Private Sub btn_edit_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit_item.Click
        If Me.c1fg_kensa_items.Row >= Me.c1fg_kensa_items.Rows.Fixed Then
            '行が表示順の<0じゃない場合
            Dim display_no As Integer = CInt(Me.c1fg_kensa_items.Item(Me.c1fg_kensa_items.Row, KensaConst.CLM.DISPLAY_NO))
            Dim dialog As DialogKensaItemAddEdit
            If display_no <> -1 Then
                ' A real display number identifies the item directly.
                dialog = New DialogKensaItemAddEdit(Me.blood_exam_item, Me.blood_exam_user, display_no)
            Else
                '表示順が<0の場合はコードの値を取る
                Dim code As Integer = CInt(Me.c1fg_kensa_items.Item(Me.c1fg_kensa_items.Row, KensaConst.CLM.ITEM_CODE))
                ' Items with display number -1 are found by item code, and the DataRow itself is
                ' passed to the dialog.
                Dim row As DataRow = Me.blood_exam_item.Select(KensaConst.WHERE.ITEM_CODE & code)(0)
                dialog = New DialogKensaItemAddEdit(Me.blood_exam_item, Me.blood_exam_user, row)
            End If
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                CommonModule.ShowNotice(KensaConst.STR.COMPLETE_UPDATE_SUCCESS, Me)

                ' The current row index is reused so the edited item stays selected after the
                ' rebuild, since the sort by item code keeps row positions.
                Me.FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(Me.c1fg_kensa_items.Row)
            End If
        End If

    End Sub
End Class
