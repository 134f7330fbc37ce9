''' <summary>
''' Dialog that adds or renames a middle category under a large category, working on the caller's
''' DataTable. The new-entry constructor takes the category IDs directly. The edit constructor reads
''' them from an existing row, and a Nothing row_edit is what marks new-entry mode everywhere else.
''' On OK, a new entry is built in a copy of the table and opens the term dialog. The copy replaces
''' the table only if that dialog returns OK. A rename writes straight into the table.
''' </summary>
Public Class DialogEkarteMedTermCateMidAddEdit

    Dim dt1 As DataTable = Nothing
    Dim row_edit As DataRow = Nothing
    Dim cate_large_id As Integer = -1
    Dim cate_large_name As String = ""
    Dim cate_mid_id As Integer = -1


    '✢WZ|コンストラクタ（新規登録用）
	Public Sub New(ByVal dt As DataTable, _
                   ByVal cate_large_id As Integer, _
                   ByVal cate_large_name As String, _
                   ByVal cate_mid_id As Integer)

		' この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt1 = dt
        ' Leaving row_edit as Nothing is what makes Load and btn_ok_Click take their new-entry
        ' branches.
        Me.row_edit = Nothing
        Me.cate_large_id = cate_large_id
        Me.cate_large_name = cate_large_name
        Me.cate_mid_id = cate_mid_id

    End Sub

	'✢WZ|コンストラクタ（編集用）
	Public Sub New(ByVal dt As DataTable, ByVal row_edit As DataRow)

		' この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt1 = dt
        Me.row_edit = row_edit
        Me.cate_large_id = row_edit.Item(Resources.Res.カラム_大分類ID)
        Me.cate_large_name = row_edit.Item(Resources.Res.カラム_大分類名)
        Me.cate_mid_id = row_edit.Item(Resources.Res.カラム_中分類ID)

    End Sub


    Private Sub DialogEkarteMedTermCateMidAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '-----
        '表示
        '-----
        Me.lbl_cate_large_name.Text = cate_large_name

        ' Mode is decided only by whether a row was passed in, not by cate_mid_id.
        If (Me.row_edit Is Nothing) Then
            '新規登録モード
            Me.tbx_name.Text = ""
        Else
            '編集モード
            Me.tbx_name.Text = CStr(Me.row_edit(Resources.Res.カラム_中分類名))
        End If

        AddHandler Me.tbx_name.Enter, New EventHandler(AddressOf ChangeControlBackColor_Enter)
        AddHandler Me.tbx_name.Enter, New EventHandler(AddressOf テキストボックス全選択)
        AddHandler Me.tbx_name.Leave, New EventHandler(AddressOf ChangeControlBackColor_Leave)
        AddHandler Me.tbx_name.KeyPress, New KeyPressEventHandler(AddressOf Enter_KeyDown)
        AddHandler Me.tbx_name.TextChanged, New EventHandler(AddressOf TextBoxTextChangedCheck)
        Me.tbx_name.ImeMode = ImeMode.Hiragana

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        '-----------------
        '入力チェック
        '-----------------
        If ((Me.tbx_name.Text.Trim() = "")) Then
            ' Exit Sub leaves DialogResult unset, so the dialog stays open for another try; a name
            ' of only spaces also fails this check.
            MessageBox.Show(Resources.Res.メッセージ_中分類名入力忘れ, Resources.Res.ボタン_中分類名, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '-----
        '追加
        '-----
        If (Me.row_edit Is Nothing) Then

			'-----------------------------
			'データテーブルへの行追加処理
			'-----------------------------
			Dim cate_mid_name As String = Me.tbx_name.Text.Trim()

            '新行を作る
            Dim dt2 As DataTable = Me.dt1.Clone()
            ' New rows are staged in the copy dt2, so dt1 is unchanged if the following dialog is
            ' cancelled.
            For Each row As DataRow In Me.dt1.Rows
				dt2.ImportRow(row)
			Next
            Dim row_edit As DataRow = dt2.NewRow()
            ' An empty table starts IDs at 1; otherwise the new ID is the first row's ID under the
            ' ID sort order plus one, so a first row holding 7 gives 8.
            row_edit(Resources.Res.カラム_ID) = If(Me.dt1.Rows.Count = 0, 1, CInt(Me.dt1.Select(Nothing, Resources.Res.ソート_ID)(0)(Resources.Res.カラム_ID)) + 1)
            row_edit(Resources.Res.カラム_大分類ID) = Me.cate_large_id
            row_edit(Resources.Res.カラム_大分類名) = Me.cate_large_name
            row_edit(Resources.Res.カラム_中分類ID) = Me.cate_mid_id
            row_edit(Resources.Res.カラム_中分類名) = cate_mid_name
            ' The same Select-first-plus-one rule is applied only to rows of this large category.
            ' If no row matches, indexing (0) throws. The value is also passed on to the term
            ' dialog.
            Dim max_ordering_no As Integer = CInt(Me.dt1.Select(Resources.Res.条件_大分類ID & Me.cate_large_id, Resources.Res.ソート_累積表示順IN中分類)(0)(Resources.Res.カラム_累積表示順IN中分類)) + 1
            row_edit(Resources.Res.カラム_累積表示順IN中分類) = max_ordering_no

            '追加する
            dt2.Rows.Add(row_edit)

            '-----------------------
            'リンクテーブルへの追加
            '-----------------------
            '追加
            Dim dialog As New DialogEkarteMedTermAddEdit(DirectCast(Me.Owner, FormEkarteMedicalTerm).ekarte_mst_medical_term, Me.cate_large_id, Me.cate_large_name, Me.cate_mid_id, cate_mid_name, max_ordering_no)

            '表示されたらこの画面を隠す
            AddHandler dialog.Shown, Sub(obj As Object, ev As EventArgs) Me.Visible = False
            ' The Shown handler hides this form while the child dialog is up, and the next line
            ' shows it again. Disposing is needed because a form shown with ShowDialog is not
            ' disposed on close.
            Dim dr As DialogResult = dialog.ShowDialog(Me)
            Me.Visible = True
            dialog.Dispose()

            If ((dr = DialogResult.OK)) Then
                'データテーブルを切り替える
                Me.dt1.Clear()
                ' Clear then ImportRow copies the staged rows back into the caller's DataTable
                ' object in place.
                For Each row As DataRow In dt2.Rows
                    Me.dt1.ImportRow(row)
                Next
            ElseIf ((dr <> DialogResult.OK)) Then
                'キャンセルの場合は戻る
                Exit Sub
            End If


            '----------
            '編集の場合
            '----------
        Else

            '------------------------------
            'データテーブルの列の値を更新
            '------------------------------
            Dim cate_mid_name As String = Me.tbx_name.Text
            ' Every row matching both IDs gets the new name, so all rows sharing this middle
            ' category are renamed together.
            For Each row As DataRow In Me.dt1.Select(Resources.Res.条件_大分類ID & Me.cate_large_id & Resources.Res.条件_中分類ID & Me.cate_mid_id)
                row(Resources.Res.カラム_中分類名) = cate_mid_name
            Next

        End If

        ' Setting DialogResult closes the modal dialog and reports OK to the caller.
        Me.DialogResult = DialogResult.OK
	End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
