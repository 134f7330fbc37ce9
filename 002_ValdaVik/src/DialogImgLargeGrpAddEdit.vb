''' <summary>
''' Adds or renames one large-group name under a category by working on a DataTable the caller
''' passes in. The constructor picks the mode: the category-ID overload leaves the edit row Nothing
''' (add mode), while the DataRow overload keeps that row and reads its category ID from it (edit
''' mode). Load shows the category name, the mode's title and button text and, when editing, the
''' current name, then attaches the textbox input handlers. On OK the name is checked against the
''' category's undeleted rows; if it is free, a row is appended or the edited row's name is
''' replaced, and DialogResult becomes OK.
''' </summary>
Public Class DialogImgLargeGrpAddEdit
    '''''''''' field
    ''' <summary>編集の際に更新しようとしているレコードが格納された DataTable</summary>
    Dim _dt_large_group As DataTable
    ''' <summary>編集の際の編集対象の DataRow</summary>
    Dim _editing_row As DataRow = Nothing
    ''' <summary>選択されているカテゴリの ID。自分が含まれているレコード</summary>
    Dim _selected_category_id As Integer = -1
    ''' <summary>選択されているカテゴリの 表示名</summary>
    Dim _selected_category_name As String

    '''''''''' constructor
    Public Sub New(ByVal dt_category As DataTable, _
                   ByVal category_name As String, _
                   ByVal category_id As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '''// codes
        _dt_large_group = dt_category
        Me._editing_row = Nothing
        Me._selected_category_id = category_id
        Me._selected_category_name = category_name
    End Sub
    Public Sub New(ByVal dt_category As DataTable, _
                   ByVal category_name As String, _
                   ByVal row_edit As DataRow)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '''// codes
        _dt_large_group = dt_category
        Me._editing_row = row_edit
        ' CInt throws if the row's category ID is DBNull or not numeric.
        Me._selected_category_id = CInt(row_edit(field._CATEGORY_ID))
        Me._selected_category_name = category_name
    End Sub

    '''''''''' private method
    Private Sub DialogImgDeskAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' カテゴリ名の表示
        Me.lbl_category.Text = Me._selected_category_name

        ' Mode is decided only by whether an edit row was given.
        If Me._editing_row Is Nothing Then
            '''// 新規モードの場合
            Me.Text = message.dialog_title_add_large_grp
            Me.btn_ok.Text = label_file_regist
        Else
            '''// 編集モードの場合
            Me.Text = message.dialog_title_edit_large_grp
            Me.btn_ok.Text = label_file_edit

            '''// 名前のセット
            Me.tbx_large_grp.Text = CStr(Me._editing_row(field._LARGE_GROUP_NAME))
        End If

        '''// コントロールの挙動設定
        AddHandler tbx_large_grp.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_large_grp.Enter, AddressOf CommonModule.text_ime_HIRAGANA
        AddHandler tbx_large_grp.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_large_grp.KeyPress, AddressOf CommonModule.cannot_break_down_notation_ConcreteProductCode
        AddHandler tbx_large_grp.TextChanged, AddressOf CommonModule.TextBoxTextChangedCheck
        Me.tbx_large_grp.ImeMode = ImeMode.Hiragana

    End Sub
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If Me._editing_row Is Nothing Then
            '' [新規登録] の場合
            Dim reg_name As String = Me.tbx_large_grp.Text

            '' すでに存在していないかをチェック
            ' 返ってきた DataRow の配列の要素数が 0 でなければ、すでに存在していることを意味する
            If _dt_large_group.Select(field._CATEGORY_ID & " = " & Me._selected_category_id & _
                                      " AND " & field._LARGE_GROUP_NAME & " = '" & reg_name.Replace("'", "''") & _
                                      "' AND " & field._DELETE_FLAG & " = 0").Length > 0 Then
                MessageBox.Show(message.err_exist_a & reg_name & message.err_exist_b, _
                                message.dialog_title_err_add_record_to_db, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Exit Sub
            End If

            ' DB への反映
            Dim new_row As DataRow = _dt_large_group.NewRow
            ' The new ID is the largest existing ID plus one, counting deleted rows too: with IDs
            ' 1, 2 and 5 it becomes 6, and with an empty table it is 1.
            new_row(field._LARGE_GROUP_ID) = If(_dt_large_group.Rows.Count = 0, _
                                                1, _
                                                CInt(_dt_large_group.Select(Nothing, field._LARGE_GROUP_ID & " DESC")(0)(field._LARGE_GROUP_ID)) + 1)
            new_row(field._CATEGORY_ID) = Me._selected_category_id
            new_row(field._LARGE_GROUP_NAME) = Me.tbx_large_grp.Text
            ' The sort number is the table's total row count plus one, across all categories and
            ' deleted rows, so 4 rows give 5.
            new_row(field._LARGE_GROUP_SORT_NUM) = _dt_large_group.Rows.Count + 1
            ' The change goes only into the in-memory DataTable; the caller must save it.
            _dt_large_group.Rows.Add(new_row)
        Else
            '' [編集登録] の場合
            Dim edit_name As String = tbx_large_grp.Text
            ' Single quotes are doubled so the filter stays valid: O'Neil becomes 'O''Neil'. Rows
            ' with a nonzero delete flag never count as duplicates.
            For Each dup_row As DataRow In _dt_large_group.Select(field._CATEGORY_ID & " = " & Me._selected_category_id & _
                                      " AND " & field._LARGE_GROUP_NAME & " = '" & edit_name.Replace("'", "''") & _
                                      "' AND " & field._DELETE_FLAG & " = 0")
                ' This is a reference comparison, so saving a row under its own current name is
                ' not reported as a duplicate.
                If dup_row IsNot Me._editing_row Then
                    MessageBox.Show(message.err_exist_a & edit_name & message.err_exist_b, _
                                    message.dialog_title_err_add_record_to_db, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                    ' It returns without setting DialogResult, so the user can fix the name.
                    Exit Sub
                End If
            Next
            Me._editing_row(field._LARGE_GROUP_NAME) = tbx_large_grp.Text
        End If

        ' DialogResult
        Me.DialogResult = DialogResult.OK
    End Sub
    ''' <summary>
    ''' Cancel leaves the table unchanged.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' DialogResult
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
