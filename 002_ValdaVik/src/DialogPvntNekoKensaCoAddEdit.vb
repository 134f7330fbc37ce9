''' <summary>
''' SCR.99 病変大区分追加・編集画面 20250227
''' </summary>
Public Class DialogPvntNekoKensaCoAddEdit
    ''' <summary>
    ''' Table owned by the caller; new rows are added to it directly, so the caller sees them
    ''' without any return value.
    ''' </summary>
    Private Dt As DataTable
    ''' <summary>
    ''' Nothing means add mode, otherwise edit mode; both Load and the OK handler branch on this
    ''' same test.
    ''' </summary>
    Private Row As DataRow = Nothing
    ''' <summary>
    ''' SCR.99 病変大区分追加・編集画面＝コンストラクタ
    ''' </summary>
    ''' <param name="dt_neko_kensa_co">検査大区分一覧データテーブル</param>
    ''' <param name="row_edit">編集行</param>
    Public Sub New(ByVal dt_neko_kensa_co As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        InitializeComponent() 'この呼び出しは、Windows フォーム デザイナで必要です。

        Dt = dt_neko_kensa_co
        Row = row_edit
    End Sub
    ''' <summary>
    ''' Wires the input handlers, then sets the captions and, in edit mode only, fills the text
    ''' boxes from the row.
    ''' </summary>
    Private Sub DialogPvntNekoKensaCoAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler tbx_name.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf W.TextBoxEnter
        AddHandler tbx_name.Leave, AddressOf W.ChangeControlBackColor_Leave
        ' Only the name box gets this key press check; the comment box accepts any keys.
        AddHandler tbx_name.KeyPress, AddressOf W.CheckHalfTextWithCancel
        AddHandler tbx_name.TextChanged, AddressOf W.TextBoxTextChangedCheck
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_comment.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler tbx_comment.Enter, AddressOf W.TextBoxEnter
        AddHandler tbx_comment.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler tbx_comment.TextChanged, AddressOf W.TextBoxTextChangedCheck
        tbx_comment.ImeMode = ImeMode.Hiragana

        If Row Is Nothing Then
            Me.Text = Const_ShinkiTouroku
            btn_ok.Text = Const_Touroku
        Else
            Me.Text = Const_Henshu
            btn_ok.Text = Const_Henkou
            ' Prefills from the edited row, so pressing OK with no changes writes the same values
            ' back.
            tbx_name.Text = Row.Item(Lng_Pvnt_Neko_Kensa_Ti_Name)
            tbx_comment.Text = Row.Item(Lng_Pvnt_Neko_Kensa_Ti_Comment)
        End If
    End Sub
    ''' <summary>
    ''' 登録
    ''' </summary>
    Private Sub btn_ok_Click(ByVal a As Object, ByVal b As EventArgs) Handles btn_ok.Click
        If Row Is Nothing Then
            Dim add_row = Dt.NewRow()
            ' A new row always gets Id -1 here.
            add_row(Lng_Pvnt_Neko_Kensa_Ti_Id) = -1
            add_row(Lng_Pvnt_Neko_Kensa_Ti_Name) = tbx_name.Text
            add_row(Lng_Pvnt_Neko_Kensa_Ti_Comment) = tbx_comment.Text
            ' Count is read before Add, so with 3 rows the new row gets 4, one more than the row
            ' count.
            add_row(Lng_Pvnt_Neko_Kensa_Ti_Display_Order) = Dt.Rows.Count + 1
            Dt.Rows.Add(add_row)
        Else
            ' Edits the row in place; its Id and display order stay unchanged.
            Row.Item(Lng_Pvnt_Neko_Kensa_Ti_Name) = tbx_name.Text
            Row.Item(Lng_Pvnt_Neko_Kensa_Ti_Comment) = tbx_comment.Text
        End If

        ' Setting DialogResult closes a modal dialog, and the table or row has already been
        ' changed by this point.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(ByVal a As Object, ByVal b As EventArgs) Handles btn_cancel.Click
        ' Cancel leaves the table and the row untouched.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    
End Class
