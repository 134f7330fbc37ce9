' A modal form that either adds a row to dt_kensa_info_all or edits an existing one, with the mode
' chosen by which constructor was used: an id means the row is looked up at Load, a DataRow means
' that row is edited directly, and -1 with no row means a new row. Load wires the control
' handlers, fills the controls from the row and shows or hides four user panels from the first
' four rows of dt_typical_user. OK checks the code and name against the other rows, copies every
' control's text into the row and sets DialogResult. The caller sees the result through the same
' table and row objects, because the rows are changed in place or added to that table.
Imports W

Partial Public Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

#Region "変数"
    ''' <summary>
    ''' The table searched for duplicate codes and names and the table that receives new rows; it is
    ''' the caller's object, not a copy made here.
    ''' </summary>
    Private dt_kensa_info_all As DataTable
    ''' <summary>
    ''' Only rows 0 to 3 are read, one for each user panel, so the table must hold at least four
    ''' rows or Load throws.
    ''' </summary>
    Private dt_typical_user As DataTable
    ''' <summary>
    ''' -1 means no id was given; any other value makes Load look the row up by id.
    ''' </summary>
    Private kensa_item_id As Integer = -1
    ''' <summary>
    ''' Nothing means add mode; otherwise it is the row written on OK, and its own code and name are
    ''' exempt from the duplicate checks.
    ''' </summary>
    Private edit_row As DataRow = Nothing
#End Region

    ''' <summary>
    ''' Edit-by-id mode: only the id is stored here, and the row is found later in Load, after the
    ''' controls exist.
    ''' </summary>
    Public Sub New(ByVal dt_kensa_info_all As DataTable, ByVal dt_typical_user As DataTable, ByVal kensa_item_id As Integer)
        InitializeComponent()

        Me.dt_kensa_info_all = dt_kensa_info_all
        Me.dt_typical_user = dt_typical_user
        Me.kensa_item_id = kensa_item_id
    End Sub


    ''' <summary>
    ''' Edit-by-row mode: the id is forced to -1 so Load takes the row branch instead of searching
    ''' by id.
    ''' </summary>
    Public Sub New(ByVal dt_kensa_info_all As DataTable, ByVal dt_typical_user As DataTable, ByVal row_edit As DataRow)
        InitializeComponent()

        Me.dt_kensa_info_all = dt_kensa_info_all
        Me.dt_typical_user = dt_typical_user
        Me.kensa_item_id = -1
        Me.edit_row = row_edit
    End Sub


    Private Sub DialogKensaItemAddEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' init runs before set_controls, so the shared handlers are already attached when the text
        ' boxes are filled, and the NumberLimit TextChanged handlers fire on the loaded eval
        ' values.
        Call init()

        If kensa_item_id <> -1 Then
            ' 検診項目IDを指定していた場合
            Me.Text = ap.KENSA_KOUMOKU_EDIT_NAME

            btn_ok.Text = ap.UPDATE_NAME
            ' The filter joins the column name and the id, so id 12 gives a filter ending in
            ' "=12"; at least one row must match, or indexing (0) throws, and only the first match
            ' is used.
            Me.edit_row = dt_kensa_info_all.Select(ap.KENSA_ITEM_ID + "=" + CStr(kensa_item_id))(0)
            Call set_controls(Me.edit_row)
        Else
            If edit_row IsNot Nothing Then
                ' 検診項目データ行を指定していた場合
                Me.Text = ap.KENSA_KOUMOKU_EDIT_NAME

                btn_ok.Text = ap.UPDATE_NAME
                set_controls(edit_row)
            Else
                ' 検診項目データ行を指定しない（新規追加）場合
                Me.Text = ap.KENSA_KOUMOKU_INSERT_NAME
                btn_ok.Text = ap.OK_NAME
            End If
        End If

        Dim i As Integer
        ' i runs 1 to 4 and reads row i - 1, so user panel 1 takes row 0 and panel 4 takes row 3.
        For i = 1 To 4
            Dim control_row As DataRow = dt_typical_user.Rows(i - 1)

            Dim str_name As String
            If IsNothing(control_row(ap.USER_NAME)) Then
                str_name = ""
            Else
                str_name = control_row(ap.USER_NAME)
            End If
            Select Case i
                Case 1
                    ' The USER_USE_FLAG value is converted implicitly to Boolean for Visible, so
                    ' that column must hold a value that converts.
                    pnl_user1.Visible = control_row(ap.USER_USE_FLAG)
                    lbl_user1.Text = str_name
                Case 2
                    pnl_user2.Visible = control_row(ap.USER_USE_FLAG)
                    lbl_user2.Text = str_name
                Case 3
                    pnl_user3.Visible = control_row(ap.USER_USE_FLAG)
                    lbl_user3.Text = str_name
                Case 4
                    pnl_user4.Visible = control_row(ap.USER_USE_FLAG)
                    lbl_user4.Text = str_name
            End Select
        Next i
    End Sub


    ''' <summary>
    ''' 最初の初期化（コントロールのイベントなどの追加）
    ''' </summary>
    Private Sub init()
        Call set_textbox_function(tbx_name)
        ' MaxLength caps the name at 40 characters, and the KeyPress handler is attached on top of
        ' that cap.
        tbx_name.MaxLength = 40
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.TextBoxByteSizeLimit
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler cbbx_category.GotFocus, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler cbbx_category.LostFocus, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler cbbx_category.KeyPress, AddressOf W.CommonModule.ComboBoxSize20
        cbbx_category.ImeMode = ImeMode.Hiragana

        Call set_textbox_function(tbx_unit)
        AddHandler tbx_unit.KeyPress, AddressOf W.CommonModule.TextSize10
        tbx_unit.ImeMode = ImeMode.Off

        Call set_textbox_function(tbx_code)
        AddHandler tbx_code.KeyPress, AddressOf W.CommonModule.TextSize12
        ' ImeMode.Disable turns off the input method for the code box, unlike the unit box, which
        ' is only set to Off.
        tbx_code.ImeMode = ImeMode.Disable

        Call set_textbox_function(tbx_eval_high)
        AddHandler tbx_eval_high.TextChanged, AddressOf W.CommonModule.NumberLimit
        tbx_eval_high.ImeMode = ImeMode.Hiragana

        Call set_textbox_function(tbx_eval_nrml)
        AddHandler tbx_eval_nrml.TextChanged, AddressOf W.CommonModule.NumberLimit
        tbx_eval_nrml.ImeMode = ImeMode.Hiragana

        Call set_textbox_function(tbx_eval_low)
        AddHandler tbx_eval_low.TextChanged, AddressOf W.CommonModule.NumberLimit
        tbx_eval_low.ImeMode = ImeMode.Hiragana

        Call set_textboxNutritionHealth(tbx_dog_p_low)
        Call set_textboxNutritionHealth(tbx_dog_p_high)
        Call set_textboxNutritionHealth(tbx_dog_a_low)
        Call set_textboxNutritionHealth(tbx_dog_a_high)
        Call set_textboxNutritionHealth(tbx_dog_g_low)
        Call set_textboxNutritionHealth(tbx_dog_g_high)

        Call set_textboxNutritionHealth(tbx_cat_k_low)
        Call set_textboxNutritionHealth(tbx_cat_k_high)
        Call set_textboxNutritionHealth(tbx_cat_a_low)
        Call set_textboxNutritionHealth(tbx_cat_a_high)
        Call set_textboxNutritionHealth(tbx_cat_g_low)
        Call set_textboxNutritionHealth(tbx_cat_g_high)

        Call set_textboxNutritionHealth(tbx_user1_low)
        Call set_textboxNutritionHealth(tbx_user1_high)
        Call set_textboxNutritionHealth(tbx_user2_low)
        Call set_textboxNutritionHealth(tbx_user2_high)
        Call set_textboxNutritionHealth(tbx_user3_low)
        Call set_textboxNutritionHealth(tbx_user3_high)
        Call set_textboxNutritionHealth(tbx_user4_low)
        Call set_textboxNutritionHealth(tbx_user4_high)
    End Sub
    ''' <summary>
    ''' Gives a text box the shared focus-colour handlers and select-all on click, without any
    ''' length or IME settings.
    ''' </summary>
    Private Sub set_textbox_function(ByVal tbx As TextBox)
        AddHandler tbx.GotFocus, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx.Click, AddressOf W.CommonModule.SelectAllText
        AddHandler tbx.LostFocus, AddressOf W.CommonModule.ChangeControlBackColor_Leave
    End Sub

    ''' <summary>
    ''' Used for every low and high range box: the same focus and click wiring plus a 6-character
    ''' cap and IME off.
    ''' </summary>
    Private Sub set_textboxNutritionHealth(ByVal tbx As TextBox)
        AddHandler tbx.GotFocus, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx.Click, AddressOf W.CommonModule.SelectAllText
        AddHandler tbx.LostFocus, AddressOf W.CommonModule.ChangeControlBackColor_Leave

        tbx.MaxLength = 6
        AddHandler tbx.KeyPress, AddressOf W.CommonModule.TextBoxByteSizeLimit
        tbx.ImeMode = ImeMode.Off
        ' An empty ContextMenu replaces the text box's default right-click menu, so that menu
        ' offers no paste.
        tbx.ContextMenu = New ContextMenu
    End Sub


    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        Dim msg As String = ""
        ' Both checks always run, so their messages add up; if both fail, the code message comes
        ' first, then ap.ADD_NEWLINE, then the name message.
        If Not input_code() Then
            msg = ap.KENSA_CODE_INPUT & tbx_code.Text & ap.JIGENIKOU_YAKUSOU
        End If
        If Not input_name() Then
            ' A blank name is reported with KENSA_NAME_ERR, and a non-blank one is shown between
            ' NAME_QUOTE marks.
            msg = msg & If(msg = "", "", ap.ADD_NEWLINE) & ap.KENSA_NAME_INPUT & If(tbx_name.Text = "", ap.KENSA_NAME_ERR, ap.NAME_QUOTE & tbx_name.Text & ap.NAME_QUOTE) & ap.KENSA_NAME_SET_JYOUKEN
        End If

        If msg <> "" Then
            ' On any failed check the form stays open with nothing written, so the user can
            ' correct the input.
            MessageBox.Show(msg, ap.JYOUKEN_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' OrElse shows the confirmation only when the name is blank; Button2 (Cancel) is the
            ' default, and Cancel leaves the form open with nothing written.
            If tbx_name.Text <> "" OrElse MessageBox.Show(ap.KENSA_NAME_CONFIRM, ap.CONFIRM_NAME, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then
                ' Add mode only when no id and no row were given; in edit-by-id mode, Load has
                ' already set edit_row, so that mode takes the Else branch.
                If kensa_item_id = -1 AndAlso edit_row Is Nothing Then
                    ' 新規データ作成
                    Dim new_row As DataRow = dt_kensa_info_all.NewRow
                    ' The fields are filled before Rows.Add, so the row enters the table already
                    ' holding the control values.
                    Call set_new_row(new_row)
                    dt_kensa_info_all.Rows.Add(new_row)

                    ' The sequence is set after Rows.Add, so Count already includes the new row.
                    ' For example, 5 existing rows become 6, and the new row gets 6.
                    new_row(ap.KENSA_ITEM_SEQ) = dt_kensa_info_all.Rows.Count
                Else
                    ' Edit modes write straight into the existing row, and the change shows at
                    ' once in dt_kensa_info_all.
                    Call set_new_row(edit_row)
                End If

                ' Setting DialogResult on a modal form closes it and hands OK back to the
                ' ShowDialog caller.
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        ' Cancel only closes the dialog; no row is touched.
        Me.DialogResult = DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' 指定したデータ行の値をコントロールに設定する
    ''' </summary>
    Private Sub set_controls(ByVal edit_row As DataRow)
        ' Name and code go through CStr with no blank fallback, unlike the other columns, which
        ' are checked with IsNothing first.
        Dim str_name As String = CStr(edit_row(ap.KENSA_NAME))
        Dim str_category As String = If(IsNothing(edit_row(ap.CATEGORY)), "", edit_row(ap.CATEGORY))
        Dim str_unit As String = If(IsNothing(edit_row(ap.UNIT)), "", edit_row(ap.UNIT))
        Dim str_code As String = CStr(edit_row(ap.CODE))
        Dim str_dog_p_low As String = If(IsNothing(edit_row(ap.DOG_P_LOW)), "", edit_row(ap.DOG_P_LOW))
        Dim str_dog_p_high As String = If(IsNothing(edit_row(ap.DOG_P_HIGH)), "", edit_row(ap.DOG_P_HIGH))
        Dim str_dog_a_low As String = If(IsNothing(edit_row(ap.DOG_A_LOW)), "", edit_row(ap.DOG_A_LOW))
        Dim str_dog_a_high As String = If(IsNothing(edit_row(ap.DOG_A_HIGH)), "", edit_row(ap.DOG_A_HIGH))
        Dim str_dog_g_low As String = If(IsNothing(edit_row(ap.DOG_G_LOW)), "", edit_row(ap.DOG_G_LOW))
        Dim str_dog_g_high As String = If(IsNothing(edit_row(ap.DOG_G_HIGH)), "", edit_row(ap.DOG_G_HIGH))
        Dim str_cat_k_low As String = If(IsNothing(edit_row(ap.CAT_K_LOW)), "", edit_row(ap.CAT_K_LOW))
        Dim str_cat_k_high As String = If(IsNothing(edit_row(ap.CAT_K_HIGH)), "", edit_row(ap.CAT_K_HIGH))
        Dim str_cat_a_low As String = If(IsNothing(edit_row(ap.CAT_A_LOW)), "", edit_row(ap.CAT_A_LOW))
        Dim str_cat_a_high As String = If(IsNothing(edit_row(ap.CAT_A_HIGH)), "", edit_row(ap.CAT_A_HIGH))
        Dim str_cat_g_low As String = If(IsNothing(edit_row(ap.CAT_G_LOW)), "", edit_row(ap.CAT_G_LOW))
        Dim str_cat_g_high As String = If(IsNothing(edit_row(ap.CAT_G_HIGH)), "", edit_row(ap.CAT_G_HIGH))
        Dim str_user1_low As String = If(IsNothing(edit_row(ap.USER1_LOW)), "", edit_row(ap.USER1_LOW))
        Dim str_user1_high As String = If(IsNothing(edit_row(ap.USER1_HIGH)), "", edit_row(ap.USER1_HIGH))
        Dim str_user2_low As String = If(IsNothing(edit_row(ap.USER2_LOW)), "", edit_row(ap.USER2_LOW))
        Dim str_user2_high As String = If(IsNothing(edit_row(ap.USER2_HIGH)), "", edit_row(ap.USER2_HIGH))
        Dim str_user3_low As String = If(IsNothing(edit_row(ap.USER3_LOW)), "", edit_row(ap.USER3_LOW))
        Dim str_user3_high As String = If(IsNothing(edit_row(ap.USER3_HIGH)), "", edit_row(ap.USER3_HIGH))
        Dim str_user4_low As String = If(IsNothing(edit_row(ap.USER4_LOW)), "", edit_row(ap.USER4_LOW))
        Dim str_user4_high As String = If(IsNothing(edit_row(ap.USER4_HIGH)), "", edit_row(ap.USER4_HIGH))
        Dim str_eval_high As String = If(IsNothing(edit_row(ap.EVAL_HIGH)), "", edit_row(ap.EVAL_HIGH))
        Dim str_eval_nrml As String = If(IsNothing(edit_row(ap.EVAL_NRML)), "", edit_row(ap.EVAL_NRML))
        Dim str_eval_low As String = If(IsNothing(edit_row(ap.EVAL_LOW)), "", edit_row(ap.EVAL_LOW))

        ' Each text box gets its column's value as a string.
        tbx_name.Text = str_name
        cbbx_category.Text = str_category
        tbx_unit.Text = str_unit
        tbx_code.Text = str_code
        tbx_dog_p_low.Text = str_dog_p_low
        tbx_dog_p_high.Text = str_dog_p_high
        tbx_dog_a_low.Text = str_dog_a_low
        tbx_dog_a_high.Text = str_dog_a_high
        tbx_dog_g_low.Text = str_dog_g_low
        tbx_dog_g_high.Text = str_dog_g_high
        tbx_cat_k_low.Text = str_cat_k_low
        tbx_cat_k_high.Text = str_cat_k_high
        tbx_cat_a_low.Text = str_cat_a_low
        tbx_cat_a_high.Text = str_cat_a_high
        tbx_cat_g_low.Text = str_cat_g_low
        tbx_cat_g_high.Text = str_cat_g_high
        tbx_user1_low.Text = str_user1_low
        tbx_user1_high.Text = str_user1_high
        tbx_user2_low.Text = str_user2_low
        tbx_user2_high.Text = str_user2_high
        tbx_user3_low.Text = str_user3_low
        tbx_user3_high.Text = str_user3_high
        tbx_user4_low.Text = str_user4_low
        tbx_user4_high.Text = str_user4_high
        tbx_eval_high.Text = str_eval_high
        tbx_eval_nrml.Text = str_eval_nrml
        tbx_eval_low.Text = str_eval_low
    End Sub

    ''' <summary>
    ''' 指定したデータ行にコントロールの値を設定する
    ''' </summary>
    Private Sub set_new_row(ByVal edit_row As DataRow)
        ' The id field is written from kensa_item_id, which is -1 in add mode and in edit-by-row
        ' mode.
        edit_row(ap.KENSA_ITEM_ID) = kensa_item_id
        ' Every column receives the control's Text as a string, so an empty box stores "" rather
        ' than a null value.
        edit_row(ap.KENSA_NAME) = tbx_name.Text
        edit_row(ap.CATEGORY) = cbbx_category.Text
        edit_row(ap.UNIT) = tbx_unit.Text
        edit_row(ap.CODE) = tbx_code.Text

        edit_row(ap.DOG_P_LOW) = tbx_dog_p_low.Text
        edit_row(ap.DOG_P_HIGH) = tbx_dog_p_high.Text
        edit_row(ap.DOG_A_LOW) = tbx_dog_a_low.Text
        edit_row(ap.DOG_A_HIGH) = tbx_dog_a_high.Text
        edit_row(ap.DOG_G_LOW) = tbx_dog_g_low.Text
        edit_row(ap.DOG_G_HIGH) = tbx_dog_g_high.Text

        edit_row(ap.CAT_K_LOW) = tbx_cat_k_low.Text
        edit_row(ap.CAT_K_HIGH) = tbx_cat_k_high.Text
        edit_row(ap.CAT_A_LOW) = tbx_cat_a_low.Text
        edit_row(ap.CAT_A_HIGH) = tbx_cat_a_high.Text
        edit_row(ap.CAT_G_LOW) = tbx_cat_g_low.Text
        edit_row(ap.CAT_G_HIGH) = tbx_cat_g_high.Text

        edit_row(ap.USER1_LOW) = tbx_user1_low.Text
        edit_row(ap.USER1_HIGH) = tbx_user1_high.Text
        edit_row(ap.USER2_LOW) = tbx_user2_low.Text
        edit_row(ap.USER2_HIGH) = tbx_user2_high.Text
        edit_row(ap.USER3_LOW) = tbx_user3_low.Text
        edit_row(ap.USER3_HIGH) = tbx_user3_high.Text
        edit_row(ap.USER4_LOW) = tbx_user4_low.Text
        edit_row(ap.USER4_HIGH) = tbx_user4_high.Text

        edit_row(ap.EVAL_HIGH) = tbx_eval_high.Text
        edit_row(ap.EVAL_NRML) = tbx_eval_nrml.Text
        edit_row(ap.EVAL_LOW) = tbx_eval_low.Text
    End Sub


    Private Sub btn_kensa_item_select_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_kensa_item_select.Click
        ' The selection dialog supplies name, category, unit and code only; the range and eval
        ' boxes are left as they were.
        Dim fm As New DialogKensaItemSelect
        ' Only an OK result copies values; closing the dialog any other way leaves the controls
        ' unchanged.
        If fm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            tbx_name.Text = fm.kensa_name
            cbbx_category.Text = fm.category
            tbx_unit.Text = fm.unit
            tbx_code.Text = fm.code
        End If
    End Sub

    Private Sub link_code_moveweb_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles link_code_moveweb.LinkClicked
        ' The link's file in the help folder opens with the program its type is associated with; a
        ' missing file is named in the message.
        Dim path As String = System.IO.Path.GetFullPath(ClsConst.PATH_HELP_DIR & ap.jbb)
        If Not System.IO.File.Exists(path) Then
            MessageBox.Show(ap.jbc & path & ap.jbd, ap.jbe, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        System.Diagnostics.Process.Start(path)
    End Sub

    ' コードの重複チェック
    Private Function input_code() As Boolean
        Dim str_code As String
        str_code = tbx_code.Text
        ' When editing, a code left unchanged from the edited row passes, so the row is not
        ' counted as a duplicate of itself.
        If (edit_row IsNot Nothing) AndAlso (str_code = CStr(edit_row(ap.CODE))) Then
            Return True
        End If
        If str_code <> "" Then

            ' Single quotes are doubled for the filter string, so a code O'K is searched as O''K,
            ' and a quote cannot end the literal early.
            Dim row() As DataRow = dt_kensa_info_all.Select(ap.KENSA_CODE & str_code.Replace("'", "''") & ap.COUNTER)
            If row.Length <> 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ' 名前の重複チェック
    Private Function input_name() As Boolean
        Dim str_name As String
        str_name = tbx_name.Text
        ' An edited row keeping its own name passes without a search.
        If (edit_row IsNot Nothing) AndAlso (str_name = CStr(edit_row(ap.KENSA_NAME))) Then
            Return True
        End If
        ' The same quote doubling as in input_code keeps names with apostrophes valid inside the
        ' filter.
        Dim row() As DataRow = dt_kensa_info_all.Select(ap.KENSA_NAME_SELECT & str_name.Replace("'", "''") & ap.COUNTER)
        ' Any match fails the check, including rows other than edit_row that share the name.
        If row.Length <> 0 Then
            Return False
        End If
        Return True
    End Function

End Class
