''' <summary>
''' Adds a staff row to the staff master DataTable passed in by the caller, or edits a passed row in
''' place, depending on whether a row was given to the constructor. The Load handler sets captions,
''' prefills the text boxes in edit mode and attaches input handlers. The OK handler asks for
''' confirmation, writes the text box values, and sets DialogResult to OK.
''' </summary>
Public Class DialogStaffAddEdit
    '職員マスタのデータテーブル
    Private dt_staff_For_DATA As DataTable

    '編集時選択行
    Private row_For_EditData As DataRow = Nothing

    ''' <summary>
    '''  職員の登録or編集(引数rowなし:登録 引数rowあり:編集)
    ''' </summary>
    Public Sub New(ByVal dt_staff As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        '  この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'Windows フォーム デザイナによる InitializeComponent() 呼び出しの後で初期化を追加してください。

        Me.dt_staff_For_DATA = dt_staff
        ' A Nothing row means add mode, and the Load and OK handlers branch on this field.
        Me.row_For_EditData = row_edit

    End Sub

    Private Sub DialogStaffAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Me.row_For_EditData Is Nothing Then
            Me.Text = "職員の登録"
            Me.btn_ok.Text = "登録(F8)"
        Else
            Me.Text = "職員の編集"
            Me.btn_ok.Text = "更新(F8)"
            ' Prefilling the text boxes means OK writes back the old values when the user changes
            ' nothing.
            Me.tbx_nickname.Text = Me.row_For_EditData(職員マスタ.略称)
            Me.tbx_staffname.Text = Me.row_For_EditData(職員マスタ.職員名)
        End If

        'ChangeControlBackColor
        AddHandler Me.tbx_nickname.Enter, AddressOf ChangeControlBackColor_Enter
        ' Both Enter handlers run in the order they were added.
        AddHandler Me.tbx_nickname.Enter, AddressOf TbxEnter
        AddHandler Me.tbx_nickname.Leave, AddressOf ChangeControlBackColor_Leave
        '日本語入力にする 
        AddHandler Me.tbx_nickname.KeyPress, AddressOf TbxKeyPress
        ' The nickname box gets TbxKeyPress and TextChanged, while the staff name box below gets
        ' TextBoxByteSizeLimit instead.
        AddHandler Me.tbx_nickname.TextChanged, AddressOf TextBox_TextChanged
        Me.tbx_nickname.ImeMode = ImeMode.Hiragana

        'ChangeControlBackColor
        AddHandler Me.tbx_staffname.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_staffname.Enter, AddressOf TbxEnter
        AddHandler Me.tbx_staffname.Leave, AddressOf ChangeControlBackColor_Leave
        '日本語入力にする 
        AddHandler Me.tbx_staffname.KeyPress, AddressOf TextBoxByteSizeLimit
        Me.tbx_staffname.ImeMode = ImeMode.Hiragana

    End Sub

    'OKボタン押下
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If Me.row_For_EditData Is Nothing Then
            If MessageBox.Show("登録してよろしいですか．", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                Dim newRowData As DataRow = Me.dt_staff_For_DATA.NewRow()
                newRowData(職員マスタ.職員CD) = -1
                newRowData(職員マスタ.略称) = Me.tbx_nickname.Text
                newRowData(職員マスタ.職員名) = Me.tbx_staffname.Text
                ' The display order is counted before Add, so with 3 rows the new row gets 4.
                newRowData(職員マスタ.表示順) = Me.dt_staff_For_DATA.Rows.Count + 1
                Me.dt_staff_For_DATA.Rows.Add(newRowData)
            Else
                ' This returns before DialogResult is set here, so nothing is written to the
                ' table.
                Exit Sub
            End If
        Else
            If MessageBox.Show("更新してよろしいですか．", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                ' This changes the caller's row directly, so the table holds the new values even
                ' before the caller checks the result.
                Me.row_For_EditData(職員マスタ.略称) = Me.tbx_nickname.Text
                Me.row_For_EditData(職員マスタ.職員名) = Me.tbx_staffname.Text
            Else
                Exit Sub
            End If
        End If

        ' Setting DialogResult closes a form that was shown with ShowDialog and reports OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class
