''' <summary>
''' A dialog that either adds a reason row to a caller-supplied DataTable or edits the reason of a
''' row it was given. The row passed to the constructor decides the mode. Load wires the text box
''' handlers and, in edit mode, sets the title and button captions and prefills the reason. OK
''' writes straight into the shared table or row before closing, so the caller reads the result from
''' its own data, while Cancel leaves it untouched.
''' </summary>
Public Class DialogPvntKyokenPostPoneAddEdit

    ''' <summary>テーブル</summary>
    Private dt As DataTable = Nothing
    ''' <summary>対象行</summary>
    Private row_ As DataRow = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt">テーブル</param>
    ''' <param name="row_edit">対象行</param>
    Sub New(ByVal dt As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt = dt
        ' Nothing means add mode; Load and the OK handler both branch on this field.
        Me.row_ = row_edit

    End Sub

    ''' <summary>
    ''' ロードイベント
    ''' </summary>
    Private Sub DialogPvntKyokenPostPoneAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '入力制限
        TextBoxLimit()

        '初期表示
        If Me.row_ Is Nothing Then
            Me.Text = common_const.msg_info_tsuika
            btn_ok.Text = common_const.new_ok
        Else
            Me.Text = common_const.msg_info_henkou
            btn_ok.Text = common_const.update_ok
            '事由内容
            Me.tbx_reason.Text = Me.row_(common_const.printdecide_mm_reason)
            ' Puts the caret after the prefilled text so typing appends to it.
            tbx_reason.SelectionStart = tbx_reason.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' 入力制限
    ''' </summary>
    Private Sub TextBoxLimit()

        '事由内容
        '背景色（フォーカス取得、喪失）
        AddHandler tbx_reason.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_reason.TextChanged, AddressOf TextBoxTextChangedCheck            '変更
        AddHandler tbx_reason.Leave, AddressOf ChangeControlBackColor_Leave
        '入力制限
        AddHandler tbx_reason.KeyPress, Sub(sender As Object, e As KeyPressEventArgs)
                                            ' Swallows the Enter key so it never reaches the text
                                            ' box as input.
                                            If e.KeyChar = ControlChars.Cr Then
                                                e.Handled = True
                                                SendKeys.Send("")
                                            End If
                                        End Sub
        '全角入力可
        Me.tbx_reason.ImeMode = ImeMode.Hiragana

    End Sub

    ''' <summary>
    ''' アクティブ
    ''' </summary>
    Private Sub DialogPvntKyokenPostPoneAddEdit_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        '最初のコントロールをフォーカス
        tbx_reason.Focus()

    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' Add mode builds a new row, while edit mode only overwrites the reason of the given row.
        If Me.row_ Is Nothing Then
            Dim row As DataRow = dt.NewRow
            ' The new number is the highest existing number plus one, e.g. 1, 2, 5 gives 6. An
            ' empty table starts at 1.
            Dim sorted As DataRow() = dt.Select(Nothing, common_const.printdecide_no & " DESC")
            row(common_const.printdecide_no) = If(sorted.Length = 0, 1, CInt(sorted(0)(common_const.printdecide_no)) + 1)
            row(common_const.printdecide_mm_reason) = Me.tbx_reason.Text
            ' The list number is positional, taken from the row count before the add, so 3 rows
            ' give 4 whatever the highest number is.
            row(common_const.list_num) = dt.Rows.Count + 1
            dt.Rows.Add(row)
        Else
            Me.row_(common_const.printdecide_mm_reason) = Me.tbx_reason.Text
        End If

        ' Setting DialogResult closes the dialog when it is shown modally.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' 戻る
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

End Class
