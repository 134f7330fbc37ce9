''' <summary>
''' A dialog for adding or editing one entry in a tab-separated list held in a single column of the
''' first row of the given DataTable. The input type picks the column, title and IME mode. Load
''' splits that cell into input_list. OK adds or replaces an item, joins the list back, and writes
''' it to the same cell. Cancel leaves the table unchanged.
''' </summary>
Public Class DialogInputAddEdit
    Private _dt As DataTable
    Private _input_type As FormInput.InputType
    ''' <summary>
    ''' -1 means add mode. Any other value is an index into input_list and must be less than its
    ''' item count.
    ''' </summary>
    Private _edit_idx As Integer = -1
    Private input_name As String = ""
    Private input_list As New List(Of String)

    ''' <summary>
    ''' 入力フォームの新規追加/編集ダイアログ
    ''' </summary>
    ''' <param name="dt">入力リスト</param>
    ''' <param name="input_type">入力種類</param>
    ''' <param name="edit_idx">編集対象の項目インデックス</param>
    Public Sub New(ByVal dt As DataTable, ByVal input_type As FormInput.InputType, Optional ByVal edit_idx As Integer = -1)

        InitializeComponent()

        '入力対象のデータテーブル
        Me._dt = dt
        Me._input_type = input_type
        Me._edit_idx = edit_idx

    End Sub

    Private Sub DialogInputAddEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'タイトル設定
        Select Case Me._input_type
            Case FormInput.InputType.VisitType
                Me.lbl_title.Text = basmsg.tokpage_input_visit_title
                Me.input_name = basmsg.tokpage_input_visit
                tbx_input.ImeMode = Windows.Forms.ImeMode.Hiragana
            Case FormInput.InputType.HospType
                Me.lbl_title.Text = basmsg.tokpage_input_hosp_title
                Me.input_name = basmsg.tokpage_input_hosp
                tbx_input.ImeMode = Windows.Forms.ImeMode.Hiragana
            Case FormInput.InputType.CageNo
                Me.lbl_title.Text = basmsg.tokpage_input_cage_title
                Me.input_name = basmsg.tokpage_input_cage
                tbx_input.ImeMode = Windows.Forms.ImeMode.Off
        End Select

        'リスト変換
        input_list.AddRange(CStr(Me._dt.Rows(0)(Me.input_name)).Split(CChar(vbTab)))

        ' In edit mode the text box starts with the selected item, so OK overwrites that item in
        ' place.
        If Me._edit_idx = -1 Then
            'タイトル設定
            Me.Text = Me.lbl_title.Text + basmsg.tokpage_input_addtitle
        Else
            'タイトル設定
            Me.Text = Me.lbl_title.Text + basmsg.tokpage_input_edittitle
            'テキストボックスに編集項目の文字列を設定
            Me.tbx_input.Text = input_list.Item(Me._edit_idx)
        End If

        'テキストボックスに入力補助用イベント設定
        AddHandler Me.tbx_input.Enter, AddressOf WControl.ChangeControlBackColor_Enter
        ' These helpers are added each time the form loads, and they apply to whichever input type
        ' is shown.
        AddHandler Me.tbx_input.Enter, AddressOf WControl.SetHiraganaMode
        AddHandler Me.tbx_input.Leave, AddressOf WControl.ChangeControlBackColor_Leave
        AddHandler Me.tbx_input.KeyPress, AddressOf WControl.TextBoxByteSizeLimit
    End Sub

    ''' <summary>
    ''' An empty cell splits into one empty item, so the first add replaces it rather than
    ''' appending. For example, "" becomes [""] and adding "A" gives "A" instead of a separator
    ''' followed by "A".
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        '追加か編集か判定
        If Me._edit_idx = -1 Then
            'テキストボックスの入力内容をリストに追加
            If input_list.Count = 1 And input_list.Item(0) = "" Then
                '追加するだけ。
                input_list.Item(0) = Me.tbx_input.Text
            Else
                input_list.Add(Me.tbx_input.Text)
            End If
        Else
            'テキストボックスの入力内容をリストの項目に設定
            input_list.Item(Me._edit_idx) = Me.tbx_input.Text
        End If

        ' The list is rebuilt with basmsg.const_vbTab between items only, so ["A","B"] becomes
        ' "A", separator, "B".
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To input_list.Count - 1
            If i <> 0 Then
                sb.Append(basmsg.const_vbTab)
            End If
            sb.Append(input_list.Item(i))
        Next

        '文字列を設定
        Me._dt.Rows(0)(Me.input_name) = sb.ToString()

        ' Setting DialogResult closes a dialog shown with ShowDialog and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        '閉じる
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
