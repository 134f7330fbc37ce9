''' <summary>
''' Dialog for adding a pet breed under a given pet kind, or renaming an existing breed, by writing
''' straight into the DataTable the caller passes in. Whether a row was supplied decides the mode:
''' Load sets the titles and prefills the name from it, and OK either appends a new row or
''' overwrites that row's name. OK returns DialogResult.OK; Cancel changes nothing.
''' </summary>
Public Class DialogPetBreedAddEdit

    Private dt_g_pet_breeds As DataTable
    Private add_tg_pet_kind_id As Integer
    Private add_tg_pet_kind_name As String

    ''' <summary>編集データ（新規の場合は空、編集の場合は1行分のDataRow)</summary>
    Private d_row As DataRow = Nothing

    Public Sub New(dt_breed As DataTable, kind_id As Integer, kind_name As String, Optional row_edit As DataRow = Nothing)
        InitializeComponent()
        Me.dt_g_pet_breeds = dt_breed
        Me.add_tg_pet_kind_id = kind_id
        Me.add_tg_pet_kind_name = kind_name
        ' Nothing means add mode; an existing row is edited in place, so the caller's table holds
        ' the change.
        Me.d_row = row_edit
    End Sub

    Private Sub DialogPetBreedAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl_petkind.Text = Me.add_tg_pet_kind_name
        '新規か編集かによって表示を分ける
        If d_row Is Nothing Then
            Me.Text = Resources_dialogs.DialogPetBreedAddEdit_Form_1
            btn_ok.Text = Resources_dialogs.DialogPetBreedAddEdit_AddButton
        Else
            Me.Text = Resources_dialogs.DialogPetBreedAddEdit_Form_2
            btn_ok.Text = Resources_dialogs.DialogPetEditEdit_UpdateButton
            tbx_name.Text = d_row(Resources_myFields.DB_PETBREEDMASTER_C_PETBREED_NAME)
        End If


        'スタイル（すべて共通）
        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        ' Two Enter handlers are attached to the same textbox; both run on focus.
        AddHandler tbx_name.Enter, AddressOf TextBox_Enter
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf TextBoxByteSizeLimit
        tbx_name.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click


        ' A new row's show order is the table's highest show order plus one, or 1 if the table is
        ' empty (max 4 gives 5). Its breed ID is the number of rows for this kind plus one,
        ' counted before the add (3 rows gives 4).
        If d_row Is Nothing Then
            '新規
            Dim add_row As DataRow = dt_g_pet_breeds.NewRow()

            '表示順は現在最後の値に１を加算
            add_row(Resources_myFields.DB_PETBREEDMASTER_I_SHOWORDER) = If(dt_g_pet_breeds.Rows.Count = 0, 0, CInt(dt_g_pet_breeds.Select(Nothing, Resources_myFields.DB_PETBREEDMASTER_I_SHOWORDER & Resources_methods.sort_DESC)(0)(Resources_myFields.DB_PETBREEDMASTER_I_SHOWORDER))) + 1
            '紐づけ先の種類
            add_row(Resources_myFields.DB_PETBREEDMASTER_C_PETKIND_ID) = add_tg_pet_kind_id
            add_row(Resources_myFields.DB_PETBREEDMASTER_C_PETBREED_NAME) = tbx_name.Text

            '品種IDは、UIでは管理せず、DB登録時に最後に連番を振る
            add_row(Resources_myFields.DB_PETBREEDMASTER_T_PETBREED_ID) = dt_g_pet_breeds.Select(Resources_myFields.DB_PETBREEDMASTER_C_PETKIND_ID & Resources_methods.eq_ & add_tg_pet_kind_id).Count + 1

            ' The row joins the table only here, after every field is set.
            dt_g_pet_breeds.Rows.Add(add_row)

        Else
            '更新
            d_row(Resources_myFields.DB_PETBREEDMASTER_C_PETBREED_NAME) = tbx_name.Text
        End If

        ' Setting DialogResult closes a modal dialog and tells the caller to keep the change.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub


End Class
