''' <summary>
''' Dialog that adds a row to, or edits a row of, a DataTable of names and comments handed in by the
''' caller. The constructor keeps the table and an optional row, which picks the mode. Load wires
''' the input handlers and, in edit mode, fills both text boxes from that row. OK writes the text
''' back into the table and closes with OK. Cancel closes without touching the table.
''' </summary>
Public Class DialogPvntFilaKensaCoAddEdit

    Private dt_fila_kensa_co As DataTable
    Private row_edit As DataRow = Nothing


    Public Sub New(ByVal dt_fila_kensa_co As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        InitializeComponent()

        Me.dt_fila_kensa_co = dt_fila_kensa_co
        Me.row_edit = row_edit
    End Sub

    Private Sub DialogPvntFilaKensaCoAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both Enter handlers fire on the same event, in the order they were added.
        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf TextBoxOnLangEachCharsMAX
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf TextBoxOnLACZenkakuOnly
        AddHandler tbx_name.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_comment.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_comment.Enter, AddressOf TextBoxOnLangEachCharsMAX
        AddHandler tbx_comment.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_comment.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_comment.ImeMode = ImeMode.Hiragana

        If row_edit Is Nothing Then
            Me.Text = Consts.Caption.不良検査会社追加
            btn_ok.Text = "確定(&O)"
        Else
            Me.Text = Consts.Caption.不良検査会社編集
            btn_ok.Text = Consts.Caption.上書き

            tbx_name.Text = CStr(row_edit(Consts.DB.不良検査会社.名称))
            tbx_comment.Text = CStr(row_edit(Consts.DB.不良検査会社.コメント))
        End If
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If row_edit Is Nothing Then
            Dim row_new As DataRow = dt_fila_kensa_co.NewRow()
            row_new(Consts.DB.比較無視フィールド.DB操作) = -1
            row_new(Consts.DB.不良検査会社.名称) = tbx_name.Text
            row_new(Consts.DB.不良検査会社.コメント) = tbx_comment.Text
            ' The value is the row count taken before Add, plus one, so three existing rows give
            ' 4.
            row_new(Consts.DB.比較無視フィールド.管理値) = dt_fila_kensa_co.Rows.Count + 1
            dt_fila_kensa_co.Rows.Add(row_new)
        Else
            ' The caller's row is changed in place, so its table sees the edit without adding a
            ' row.
            row_edit(Consts.DB.不良検査会社.名称) = tbx_name.Text
            row_edit(Consts.DB.不良検査会社.コメント) = tbx_comment.Text
        End If

        ' Setting DialogResult closes a form shown modally and returns this value to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
