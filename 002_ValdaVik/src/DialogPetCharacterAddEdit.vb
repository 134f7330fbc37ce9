''' <summary>
''' ペットキャラクター区分追加
''' </summary>
''' <remarks></remarks>
Public Class DialogPetCharacterAddEdit

    ''' <summary>ペットキャラクター区分テーブル</summary>
    Private dt_character As DataTable
    ''' <summary>種類ID</summary>
    Private kind_id As Integer
    ''' <summary>種類名</summary>
    Private kind_name As String
    ''' <summary>編集モードの場合対象データ</summary>
    Private row_edit As DataRow = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt_character">ペットキャラクター区分テーブル</param>
    ''' <param name="kind_id">種類ID</param>
    ''' <param name="kind_name">種類名</param>
    ''' <param name="row_edit">[OPT]編集モードの場合編集対象行</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dt_character As DataTable, ByVal kind_id As Integer, ByVal kind_name As String, Optional ByVal row_edit As DataRow = Nothing)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt_character = dt_character
        ' The table is held by reference, so the row added on OK goes straight into the caller's
        ' table rather than into a copy.
        Me.kind_id = kind_id
        Me.kind_name = kind_name
        ' A row here switches both the load handler and the OK handler into edit mode; leaving it
        ' Nothing means add mode.
        Me.row_edit = row_edit
    End Sub


#Region "フォームロード"
    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogPetCharacterAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        'ペビット種類
        lbl_petkind.Text = Me.kind_name

        If row_edit Is Nothing Then
            Me.Text = Constant.DLG_PETCHARACTER_TITLE_ADD
            btn_ok.Text = Constant.BtnText.Add
        Else
            Me.Text = Constant.DLG_PETCHARACTER_TITLE_EDIT
            btn_ok.Text = Constant.BtnText.Edit

            ' In edit mode the text box starts with the existing name, so the user edits the
            ' current value instead of retyping it.
            tbx_name.Text = CStr(row_edit.Item(Constant.DB7.Column.Name))
        End If

        'ステータスバーの処理
        AddHandler Me.tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        ' Both Enter handlers run in the order they are added: the background colour change first,
        ' then text selection.
        AddHandler Me.tbx_name.Enter, AddressOf SelectText_Enter
        AddHandler Me.tbx_name.Leave, AddressOf ChangeControlBackColor_Leave

        'テキスト入力制限(バイト数制限)
        AddHandler Me.tbx_name.KeyPress, AddressOf TextBoxByteSizeLimit
        ' The IME opens in hiragana so Japanese names can be typed straight away.
        tbx_name.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub
#End Region


#Region "保存ボタン"
    ''' <summary>
    ''' 保存ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If Me.row_edit Is Nothing Then
            '** 追加モードの場合 **
            'テーブルに新規行を作成してデータテーブルに追加
            Dim row As DataRow = Me.dt_character.NewRow
            ' The new ID is the highest ID in the whole table plus one, not counted per kind. For
            ' example, IDs 3, 7 and 5 sort descending to 7, giving 8, and an empty table gives 0 +
            ' 1 = 1.
            row.Item(Constant.DB7.Column.ID) = If(Me.dt_character.Rows.Count = 0, 0, CInt(Me.dt_character.Select(Nothing, Constant.DB7.Column.ID & " DESC " _
                                                                                                                )(0)(Constant.DB7.Column.ID))) + 1
            row.Item(Constant.DB7.Column.PetKindID) = Me.kind_id
            row.Item(Constant.DB7.Column.Name) = Me.tbx_name.Text
            ' The display order is counted before the row is added, so it puts the new entry last
            ' within its kind. Two existing rows for this kind give 3.
            row.Item(Constant.DB7.Column.DispOrder) = Me.dt_character.Select(Constant.DB7.Column.PetKindID & " = " & Me.kind_id).Count + 1
            Me.dt_character.Rows.Add(row)
        Else
            '** 編集モードの場合 **
            row_edit.Item(Constant.DB7.Column.Name) = Me.tbx_name.Text
        End If
        ' Setting DialogResult closes a modally shown dialog and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "ボタンコントロール"

    ''' <summary>
    ''' 取消ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        ' Cancel leaves the table and the edited row unchanged, because they are only written in
        ' the OK handler.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

End Class
