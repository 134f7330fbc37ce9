''' <summary>
''' Dialog that adds a new hair-color row for one kind to a DataTable supplied by the caller, or
''' renames an existing row. The constructor stores the table, the kind ID, the kind name and an
''' optional row. Whether that row is Nothing selects add or edit mode in both the Load and OK
''' handlers. In add mode, OK builds and appends a row with a computed ID and display order; in edit
''' mode it changes only the color name. The table is modified in place, and DialogResult reports
''' the outcome.
''' </summary>
Public Class DialogPetHairColorAddEdit
    ''' <summary>
    ''' 毛色マスタのDataTable
    ''' </summary>
    Private dt_haircolor As DataTable

    ''' <summary>
    ''' ダイアログ内で使用する犬種ID
    ''' </summary>
    Private kind_id As Integer

    ''' <summary>
    ''' ダイアログに表示する犬種名称
    ''' </summary>
    Private kind_name As String

    ''' <summary>
    ''' 毛色マスタの編集行
    ''' </summary>
    Private row_edit As DataRow = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt_haircolor">毛色マスタのDataTable</param>
    Public Sub New(dt_haircolor As DataTable, kind_id As Integer, kind_name As String, Optional row_edit As DataRow = Nothing)
        InitializeComponent()
        Me.dt_haircolor = dt_haircolor
        Me.kind_id = kind_id
        Me.kind_name = kind_name
        ' Nothing selects add mode; a supplied row selects edit mode and is written to directly.
        Me.row_edit = row_edit
    End Sub

    Private Sub DialogPetKindAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '種類名を表示
        lbl_petkind.Text = kind_name
        '行パラメータの存在に応じて初期化
        If row_edit Is Nothing Then
            '追加
            Me.Text = My.Resources.PetHairColorMST_Add
            btn_ok.Text = My.Resources.PetDialog_Btn_Add
        Else
            '編集
            Me.Text = My.Resources.PetHairColorMST_Edit
            btn_ok.Text = My.Resources.PetDialog_Btn_Edit
            tbx_name.Text = CStr(row_edit(My.Resources.PetHairColorMST_Attr_ColorName))
        End If
        'IMEモード入力可
        AddHandler tbx_name.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf CommonModule.SelectAll
        AddHandler tbx_name.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf CommonModule.TextBoxByteSizeLimit
        ' Hiragana mode makes kana input the IME default for the name box.
        tbx_name.ImeMode = ImeMode.Hiragana

    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        ' The new ID is one more than the ID of the first row when sorted descending on the search
        ' column; with an empty table, the (0) index throws.
        If row_edit Is Nothing Then
            '追加
            '新しい行オブジェクトを取得
            Dim row As DataRow = dt_haircolor.NewRow

            '行パラメータのセット
            row(My.Resources.PetHairColorMST_Attr_ID) = CInt(dt_haircolor.Select(Nothing, My.Resources.PetHairColorMST_FullTextSearchColumn + " DESC")(0)(My.Resources.PetHairColorMST_Attr_ID)) + 1
            '犬種コードを使っている
            row(My.Resources.PetHairColorMST_Attr_KindID) = kind_id
            row(My.Resources.PetHairColorMST_Attr_ColorName) = tbx_name.Text
            ' Display order is the number of rows matching this kind's filter plus one, so a kind
            ' that already has 3 colors gets 4.
            row(My.Resources.PetHairColorMST_Attr_Disp) = CInt(dt_haircolor.Select(My.Resources.PetHairColorMST_KindIDFilter & CStr(kind_id)).Count + 1)

            '行の追加
            dt_haircolor.Rows.Add(row)
        Else
            '編集
            '行パラメータのセット
            row_edit(My.Resources.PetHairColorMST_Attr_ColorName) = tbx_name.Text
        End If
        'このフォームのダイアログ結果を成功とする
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        'このフォームのダイアログ結果をキャンセルとする
        DialogResult = DialogResult.Cancel
    End Sub

End Class
