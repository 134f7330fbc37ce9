''' <summary>
''' Modal dialog that either appends a new row to the inquiry template table passed in or updates
''' the passed row in place, chosen by whether an edit row was given. Load wires the shared text-box
''' handlers and fills the boxes from the edit row. The OK click writes the box texts back to the
''' table and sets DialogResult to OK, so the caller reads the result from its own table.
''' </summary>
Public Class DialogEkarteInquiryAddEdit

    Dim dt_pk7 As DataTable
    Dim row_edit As DataRow = Nothing

    '''<summary>新規 or 編集</summary>
    ''' <remarks>row_editがあれば編集。</remarks>
    Sub New(ByVal dt_inquiry_tpl As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt_pk7 = dt_inquiry_tpl
        Me.row_edit = row_edit

    End Sub

    '起動時処理
    Private Sub DialogEkarteInquiryAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both Enter handlers stay attached and run in the order they are added.
        AddHandler Me.tbx_title.Enter, AddressOf CommonFunction.ChangeControlBackColor_Enter
        AddHandler Me.tbx_title.Enter, AddressOf CommonFunction.TextBoxSelectAll_Enter
        AddHandler Me.tbx_title.Leave, AddressOf CommonFunction.ChangeControlBackColor_Leave
        AddHandler Me.tbx_title.KeyPress, AddressOf CommonFunction.TextBoxKeyPressCheck
        AddHandler Me.tbx_title.TextChanged, AddressOf CommonFunction.TextBoxTextChangedCheck
        Me.tbx_title.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        AddHandler Me.tbx_tpl.Enter, AddressOf CommonFunction.ChangeControlBackColor_Enter
        AddHandler Me.tbx_tpl.Enter, AddressOf CommonFunction.TextBoxSelectAll_Enter
        AddHandler Me.tbx_tpl.Leave, AddressOf CommonFunction.ChangeControlBackColor_Leave
        AddHandler Me.tbx_tpl.TextChanged, AddressOf CommonFunction.TextBoxTextChangedCheck
        Me.tbx_tpl.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        ' A null edit row means add mode; this check is repeated in the OK click, so both places
        ' must agree.
        If Me.row_edit Is Nothing Then
            '新規登録
            Me.Text = ":: 新規登録 ::"
            Me.btn_ok.Text = "登録"
        Else
            '編集登錄
            Me.Text = ":: 編集 ::"
            Me.btn_ok.Text = "保存"
            Me.tbx_title.Text = Me.row_edit(CommonConst.Column_Name_InquiryTitle)
            Me.tbx_tpl.Text = Me.row_edit(CommonConst.Column_Name_INIT_TEXT)
        End If

    End Sub

    '登録
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If Me.row_edit Is Nothing Then

            Dim row As DataRow = Me.dt_pk7.NewRow

            row(CommonConst.Column_Name_ID) = -1

            ' Only CR+LF pairs are stripped, so a lone LF or CR stays in the stored text.
            row(CommonConst.Column_Name_InquiryTitle) = Me.tbx_title.Text.Replace(vbCrLf, "")
            row(CommonConst.Column_Name_INIT_TEXT) = Me.tbx_tpl.Text.Replace(vbCrLf, "")

            ' The number is the row count before the add plus one, e.g. 3 existing rows give 4.
            row(CommonConst.Column_Name_InquiryNO) = Me.dt_pk7.Rows.Count + 1

            Me.dt_pk7.Rows.Add(row)

        Else

            Me.row_edit(CommonConst.Column_Name_InquiryTitle) = Me.tbx_title.Text.Replace(vbCrLf, "")
            Me.row_edit(CommonConst.Column_Name_INIT_TEXT) = Me.tbx_tpl.Text.Replace(vbCrLf, "")

        End If

        ' Setting DialogResult closes a dialog shown with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
