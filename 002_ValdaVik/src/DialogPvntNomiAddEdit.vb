''' <summary>
''' Adds or edits one item row of a kind in a DataTable owned by the caller, which passes the table,
''' the kind name and the row to edit, or Nothing to add. Load shows the kind name, wires the text
''' boxes and, in edit mode, fills in the name and a numeric fee number. Each change of the fee
''' number refreshes the name and price labels through W.CommonModule.SetRyokinLabels. OK checks the
''' name. For a new row it assigns a negative temporary key and the next sort value, then writes the
''' name and fee number and returns DialogResult.OK.
''' </summary>
Public Class DialogPvntNomiAddEdit

    Private dtNomi As DataTable      '名目DT
    Private kindName As String       '類別名
    Private nomiRow As DataRow = Nothing  '編集レコード(追加時はNothing)

    Public Sub New(ByVal dtNomi As DataTable, ByVal kindName As String, ByVal nomiRow As DataRow)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dtNomi = dtNomi
        ' Shown in the label and written into every row added here.
        Me.kindName = kindName
        Me.nomiRow = nomiRow

    End Sub

    '初期化
    Private Sub DialogPvntNomiAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl_petkind.Text = kindName

        AddHandler tbx_name.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler tbx_name.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_name.TextChanged, AddressOf W.TextBoxTextChangedCheck
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_ryokin_no.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler tbx_ryokin_no.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler tbx_ryokin_no.KeyPress, AddressOf W.InputControlNumeric
        tbx_ryokin_no.ImeMode = ImeMode.Disable

        '編集時は選択された名目を表示
        If nomiRow IsNot Nothing Then
            tbx_name.Text = CStr(nomiRow.Item(W.ap.gkw()))
            ' Only a numeric value is shown; DBNull leaves the box empty.
            If IsNumeric(nomiRow.Item(W.ap.bfz())) Then
                tbx_ryokin_no.Text = CStr(nomiRow.Item(W.ap.bfz()))
            End If
        End If

    End Sub

    '料金番号が変更された
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs) Handles tbx_ryokin_no.TextChanged
        Call W.CommonModule.SetRyokinLabels(tbx_ryokin_no.Text, lbl_ryokin_name, lbl_ryokin_price)
    End Sub

    '確定
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        '名目は必須
        If tbx_name.Text.Trim = "" Then
            tbx_name.Focus()
            Exit Sub
        End If

        Dim row As DataRow = nomiRow

        '追加時は末尾に行を加える (キーは負の仮番号、並び順は最後)
        If row Is Nothing Then
            ' Because the search starts at 0, new keys are always negative: keys 2 and -3 give -4,
            ' and an empty table gives -1. Likewise, sort values 1 to 5 give 6.
            Dim minKey As Integer = 0
            Dim maxSort As Integer = 0
            For Each r As DataRow In dtNomi.Rows
                minKey = Math.Min(minKey, CInt(r.Item(W.ap.gll())))
                maxSort = Math.Max(maxSort, CInt(r.Item(W.ap.gkz())))
            Next
            row = dtNomi.NewRow
            row.Item(W.ap.gll()) = minKey - 1
            row.Item(W.ap.gkx()) = kindName
            ' Every row added here gets 1 in this column.
            row.Item(W.ap.gky()) = 1
            row.Item(W.ap.gkz()) = maxSort + 1
        End If

        row.Item(W.ap.gkw()) = tbx_name.Text
        ' Non-numeric text, including empty text, is stored as DBNull.
        row.Item(W.ap.bfz()) = If(IsNumeric(tbx_ryokin_no.Text), CObj(tbx_ryokin_no.Text), CObj(DBNull.Value))

        ' Only a new row is added here; in edit mode nomiRow has already been changed in place.
        If nomiRow Is Nothing Then
            dtNomi.Rows.Add(row)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    '閉じる
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
