Imports W
Public Class DialogImgOtherGrpAddEdit

    ''' <summary>
    ''' Caller's table, held by reference, so rows added or edited here show up in the caller's
    ''' DataTable with no separate save step.
    ''' </summary>
    Dim _other_table As DataTable
    Dim _edit_row As DataRow = Nothing
    Dim _category_name As String ''区分名称
    Dim _large_grp_name As String ''大グループ名称
    Dim _small_grp_name As String ''小グループ名称
    ''' <summary>
    ''' Stays -1 only until a constructor runs: add mode takes it from the argument, edit mode reads
    ''' it from the edited row.
    ''' </summary>
    Dim _small_grp_id As Integer = -1

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New(ByVal dt_ohter_grp As DataTable, ByVal category_name As String, ByVal large_grp_name As String _
        , ByVal small_grp_name As String, ByVal small_grp_id As Integer)
        Me.InitializeComponent()

        _other_table = dt_ohter_grp
        _edit_row = Nothing
        _category_name = category_name
        _large_grp_name = large_grp_name
        _small_grp_name = small_grp_name
        _small_grp_id = small_grp_id
    End Sub

    ''' <summary>
    ''' Edit-mode constructor, which needs a non-null row_edit because its column is read below.
    ''' </summary>
    Sub New(ByVal dt_ohter_grp As DataTable, ByVal category_name As String, ByVal large_grp_name As String _
        , ByVal small_grp_name As String, ByVal row_edit As DataRow)
        Me.InitializeComponent()

        _other_table = dt_ohter_grp
        _edit_row = row_edit
        _category_name = category_name
        _large_grp_name = large_grp_name
        _small_grp_name = small_grp_name
        _small_grp_id = row_edit(ap.hgs)
    End Sub

    Private Sub DialogImgOtherGrpAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lbl_category.Text = _category_name
        lbl_large_grp.Text = _large_grp_name
        lbl_small_grp.Text = _small_grp_name
        ' A Nothing edit row selects add mode; otherwise the title and button switch to the edit
        ' texts and the box is filled from the row.
        If _edit_row Is Nothing Then
            Me.Text = ap.juu
            btn_ok.Text = ap.bdm
        Else
            Me.Text = ap.juv
            btn_ok.Text = ap.bdk
            tbx_other.Text = _edit_row(ap.hgt)
        End If

        ''その他情報
        AddHandler tbx_other.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_other.Enter, AddressOf W.CommonModule.SelectAll
        AddHandler tbx_other.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_other.KeyPress, AddressOf W.CommonModule.txt_KeyPress
        AddHandler tbx_other.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        tbx_other.ImeMode = ImeMode.Hiragana
    End Sub

    ''OK・更新
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If _edit_row Is Nothing Then
            ''新規
            Dim str_other_grp As String = tbx_other.Text
            ' Doubling single quotes keeps a quote typed by the user inside the string literal of
            ' the Select filter. Any match shows the message and returns, leaving the dialog open.
            If _other_table.Select(ap.hjc & _small_grp_id & ap.juq & str_other_grp.Replace("'", "''") & ap.bcr).Length > 0 Then
                MessageBox.Show(ap.jur + str_other_grp + ap.jug, ap.jus, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            ''新規登録
            Dim insert_row As DataRow = _other_table.NewRow
            ' An empty table starts at 1; otherwise the first row in ap.hiu order gives the base,
            ' so a value of 7 there makes this row 8.
            insert_row(ap.hgr) = If(_other_table.Rows.Count = 0, 1, CInt(_other_table.Select(Nothing, ap.hiu)(0)(ap.hgr)) + 1)
            insert_row(ap.hgs) = _small_grp_id
            insert_row(ap.hgt) = tbx_other.Text
            ' Places the row after the rows matching this small group id, so three matches give 4.
            insert_row(ap.hgq) = _other_table.Select(ap.hhw & _small_grp_id).Count + 1
            _other_table.Rows.Add(insert_row)
        Else
            ''更新
            Dim str_other_grp As String = tbx_other.Text
            ' Edit mode builds its duplicate filter from the edited row's key instead of the small
            ' group id.
            If _other_table.Select(ap.jut & _edit_row(ap.hgr) & ap.juq & str_other_grp.Replace("'", "''") & ap.bcr).Length > 0 Then
                MessageBox.Show(ap.jur + str_other_grp + ap.jug, ap.jus, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            ''更新
            _edit_row(ap.hgt) = tbx_other.Text
        End If

        ' Reached only when no duplicate was found; setting DialogResult closes a modally shown
        ' form.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''キャンセル
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without touching the table.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
