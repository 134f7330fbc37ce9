''' <summary>
''' Lets the user add a friend record to a DataTable or edit one of its rows, the mode being fixed
''' by whether a row is passed to the constructor. On load the form attaches shared handlers to its
''' inputs and, in edit mode, fills them from the row; title and OK button text differ by mode.
''' After a confirmation prompt, OK writes the fields into a new row appended to the table or into
''' the passed row, then closes with DialogResult.OK. The caller's table and row are changed in
''' place, since only references are held.
''' </summary>
Public Class DialogFriendAddEdit

    Private tableFriend As DataTable
    ''' <summary>
    ''' Nothing means add mode; every later step branches on this field.
    ''' </summary>
    Private targetEditRow As DataRow = Nothing

    Public Sub New(ByVal dt_friend As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        MyBase.New()

        InitializeComponent()
        targetEditRow = row_edit
        tableFriend = dt_friend
    End Sub

    Private Sub DialogFriendAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Handlers are attached here, before the edit-mode fields are filled below.
        SetControlsShine()

        If (targetEditRow Is Nothing) Then
            Me.Text = W.ap.kcm
            btn_ok.Text = W.ap.bdm
        Else
            Me.Text = W.ap.kcn
            btn_ok.Text = W.ap.bdk

            ' In edit mode each of these columns must hold a value CStr can convert, since CStr of
            ' DBNull throws.
            tbx_name.Text = CStr(targetEditRow(W.ap.hwd))
            tbx_addr.Text = CStr(targetEditRow(W.ap.hwe))
            tbx_tel1.Text = CStr(targetEditRow(W.ap.hwf))
            cbbx_tel1_type.Text = CStr(targetEditRow(W.ap.hwg))
            tbx_tel2.Text = CStr(targetEditRow(W.ap.hwh))
            cbbx_tel2_type.Text = CStr(targetEditRow(W.ap.hwi))
            tbx_memo.Text = CStr(targetEditRow(W.ap.hwj))
            cbbx_friend_type.Text = CStr(targetEditRow(W.ap.hwk))
        End If

    End Sub

    Private Sub SetControlsShine()

        'シャイン
        AddHandler tbx_name.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_name.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        AddHandler tbx_name.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        ' The name, address and memo boxes are the only controls given the TextChanged handler and
        ' Hiragana IME.
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_addr.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_addr.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_addr.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_addr.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        AddHandler tbx_addr.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        tbx_addr.ImeMode = ImeMode.Hiragana

        AddHandler tbx_tel1.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_tel1.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_tel1.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_tel1.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        ' Both phone boxes get an extra KeyPress handler and have the IME disabled.
        AddHandler tbx_tel1.KeyPress, AddressOf W.CommonModule.InputControlNumericAndHyphon
        tbx_tel1.ImeMode = ImeMode.Disable

        AddHandler cbbx_tel1_type.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler cbbx_tel1_type.Enter, AddressOf W.CommonModule.SelectText
        AddHandler cbbx_tel1_type.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler cbbx_tel1_type.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        cbbx_tel1_type.ImeMode = ImeMode.Disable

        AddHandler tbx_tel2.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_tel2.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_tel2.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_tel2.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        AddHandler tbx_tel2.KeyPress, AddressOf W.CommonModule.InputControlNumericAndHyphon
        tbx_tel2.ImeMode = ImeMode.Disable

        AddHandler cbbx_tel2_type.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler cbbx_tel2_type.Enter, AddressOf W.CommonModule.SelectText
        AddHandler cbbx_tel2_type.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler cbbx_tel2_type.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        cbbx_tel2_type.ImeMode = ImeMode.Disable

        AddHandler tbx_memo.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_memo.Enter, AddressOf W.CommonModule.SelectText
        AddHandler tbx_memo.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_memo.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler
        AddHandler tbx_memo.TextChanged, AddressOf W.CommonModule.TextBoxTextChangedCheck
        tbx_memo.ImeMode = ImeMode.Hiragana

        ' This combo gets only the KeyPress handler, with no Enter/Leave handlers and no IME
        ' setting.
        AddHandler cbbx_friend_type.KeyPress, AddressOf W.CommonModule.ENTER_KeyDown_EventHandler

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' The prompt text is built from three parts, and its middle part switches by mode just as
        ' the button text does. Button2 is the default, so pressing Enter cancels. Nothing is
        ' written unless OK is chosen.
        If (MessageBox.Show(W.ap.kck & (If(targetEditRow Is Nothing, W.ap.bdm, W.ap.bdk)) & W.ap.gga, W.ap.kcl,
                                 MessageBoxButtons.OKCancel,
                                 MessageBoxIcon.Information,
                                 MessageBoxDefaultButton.Button2) = DialogResult.OK) Then

            If (targetEditRow Is Nothing) Then
                Dim nr As DataRow = tableFriend.NewRow
                ' The new key is the column named by W.ap.hwq in the first row under the sort
                ' order W.ap.hxb, plus one. An empty table gives 1; if that first row holds 7, the
                ' new row gets 8.
                nr.Item(W.ap.hwq) = If(tableFriend.Rows.Count = 0, 0, CInt(tableFriend.Select(Nothing, W.ap.hxb)(0)(W.ap.hwq))) + 1
                nr.Item(W.ap.hwd) = tbx_name.Text
                nr.Item(W.ap.hwe) = tbx_addr.Text
                nr.Item(W.ap.hwf) = tbx_tel1.Text
                nr.Item(W.ap.hwg) = cbbx_tel1_type.Text
                ' This column stores the phone text with every occurrence of W.ap.dks removed,
                ' alongside the text as typed.
                nr.Item(W.ap.hxn) = tbx_tel1.Text.Replace(W.ap.dks, "")
                nr.Item(W.ap.hwh) = tbx_tel2.Text
                nr.Item(W.ap.hwi) = cbbx_tel2_type.Text
                nr.Item(W.ap.hxo) = tbx_tel2.Text.Replace(W.ap.dks, "")
                nr.Item(W.ap.hwj) = tbx_memo.Text
                nr.Item(W.ap.hwk) = cbbx_friend_type.Text
                ' The row goes into the caller's table, so the caller sees it without any return
                ' value.
                tableFriend.Rows.Add(nr)

            Else
                ' Edit mode writes straight into the passed row, so values are changed even though
                ' the key column is left as is.
                targetEditRow.Item(W.ap.hwd) = tbx_name.Text
                targetEditRow.Item(W.ap.hwe) = tbx_addr.Text
                targetEditRow.Item(W.ap.hwf) = tbx_tel1.Text
                targetEditRow.Item(W.ap.hwg) = cbbx_tel1_type.Text
                targetEditRow.Item(W.ap.hxn) = tbx_tel1.Text.Replace(W.ap.dks, "")
                targetEditRow.Item(W.ap.hwh) = tbx_tel2.Text
                targetEditRow.Item(W.ap.hwi) = cbbx_tel2_type.Text
                targetEditRow.Item(W.ap.hxo) = tbx_tel2.Text.Replace(W.ap.dks, "")
                targetEditRow.Item(W.ap.hwj) = tbx_memo.Text
                targetEditRow.Item(W.ap.hwk) = cbbx_friend_type.Text

            End If

            ' Setting DialogResult closes a modal dialog; if the prompt was cancelled, the form
            ' stays open with its input kept.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
