''' <summary>
''' A modal dialog that either appends a credit card row to a caller-supplied DataTable or renames a
''' row the caller passes in. The mode depends only on whether a row reaches the constructor. Load
''' sets the title, button text and name text box handlers, and the OK click writes the text box
''' value straight into the shared table or row before closing with OK.
''' </summary>
Public Class DialogSpecEtcCreditCardAddEdit

    Dim dt_creditcard As DataTable
    ''' <summary>
    ''' Nothing selects register mode and a row selects edit mode, checked in both Load and the OK
    ''' click.
    ''' </summary>
    Dim row_edit As DataRow = Nothing

    '登録の場合
    Public Sub New(dt_creditcard As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt_creditcard = dt_creditcard
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogSpecEtcCreditCardAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        '登録と編集処理を判定
        If row_edit Is Nothing Then
            Me.Text = MSG_TITLE_REGIST
            btn_ok.Text = BTN_NAME_REGIST
        Else
            Me.Text = MSG_TITLE_EDIT
            btn_ok.Text = BTN_NAME_EDIT
            tbx_name.Text = CStr(row_edit(NM_Creditcard))
        End If
        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf SelectAll
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf TextBoxByteSizeLimit
        tbx_name.ImeMode = ImeMode.Hiragana
    End Sub

    '登録ボタン処理
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        If row_edit Is Nothing Then
            Dim new_row As DataRow = dt_creditcard.NewRow
            ' The new entry takes the highest N_Sort plus one, so it lands at the end of the order
            ' (highest 5 gives 6). An empty table starts at 1.
            Dim rows_sorted As DataRow() = dt_creditcard.Select(Nothing, N_Sort + Desc)
            new_row(N_Sort) = If(rows_sorted.Length = 0, 0, CInt(rows_sorted(0).Item(N_Sort))) + 1
            new_row(NM_Creditcard) = tbx_name.Text
            new_row(N_Tbl_Status) = 1
            ' Rows.Count also counts rows marked deleted, while Select skips them, so this can
            ' differ from N_Sort; three live rows give 4.
            new_row(N_New) = dt_creditcard.Rows.Count + 1
            dt_creditcard.Rows.Add(new_row)
        Else
            ' Button2 (Cancel) is the default, so pressing Enter does not confirm; declining
            ' leaves the dialog open and the row unchanged.
            If MessageBox.Show(MSG_REGIST_INVOKE, MSG_TITLE_CONFIRM_BOX, MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            row_edit(NM_Creditcard) = tbx_name.Text
        End If
        ' Setting DialogResult closes the modal form; in register mode the row is already in the
        ' table.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    'キャンセルボタン処理
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' The table is left untouched on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
