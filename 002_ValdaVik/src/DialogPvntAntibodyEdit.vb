''' <summary>
''' Lets the user edit one antibody result row in place. The constructor keeps the two rows, Load
''' copies their values into the controls, and the OK handler writes the edited values back into the
''' same result row. The row's result column chooses which of three value panels is shown and which
''' value columns are read and written, so Load and OK must branch the same way. Only the OK handler
''' writes to the row; Cancel, or an error during Load, sets the result to Cancel.
''' </summary>
Public Class DialogPvntAntibodyEdit
    Dim _DataRow_abt As DataRow = Nothing
    ''' <summary>
    ''' The caller sees edits through this row object, since the dialog changes it directly and
    ''' returns no copy.
    ''' </summary>
    Dim _DataRow_abt_result As DataRow = Nothing
    Public Sub New(ByVal row_abt As DataRow, ByVal row_abt_result As DataRow)
        InitializeComponent()
        _DataRow_abt = row_abt
        _DataRow_abt_result = row_abt_result

    End Sub

    Private Sub DialogPvntAntibodyEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The panels share one position, so whichever one is made visible appears in the same
        ' place.
        pnl_mid.Left = pnl_low.Left
        pnl_high.Left = pnl_low.Left

        Call SetC1FlexGridBase(c1fg_abt_result)

        AddHandler tbx_abt_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_abt_name.KeyPress, AddressOf CheckNgWordKeyPress
        AddHandler tbx_abt_name.TextChanged, AddressOf TextBoxTextChangedCheck
        AddHandler tbx_abt_name.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_abt_name.ImeMode = ImeMode.Hiragana

        Try
            'コントロールへ値を入れていく
            lbl_abt_name.Text = _DataRow_abt.Item(AbtMasterInfo.name)
            Dim abt_result As String = _DataRow_abt_result.Item(AbtUnitEntryDataTable.result)
            lbl_abt_result.Text = abt_result
            ' Only the panel matching the stored result is shown; any other result value shows no
            ' value panel.
            Select Case abt_result '設定されている結果をコントロールへ設定
                Case AbtResult.lowhigh
                    pnl_low.Visible = True
                    tbx_low_val.Text = _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_low)
                    ' A true lowjudge selects the "or under" option; OK stores it back as 1 or 0.
                    If CBool(_DataRow_abt_result.Item(AbtUnitEntryDataTable.lowjudge)) Then
                        rbtn_orunder.Checked = True
                    Else
                        rbtn_under.Checked = True
                    End If
                Case AbtResult.midlimit
                    pnl_mid.Visible = True
                    tbx_mid_lowlim_val.Text = _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_low)
                    tbx_mid_highlim_val.Text = _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_high)
                Case AbtResult.high
                    pnl_high.Visible = True
                    tbx_hith_val.Text = _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_high)
            End Select

            ' Codes 1 to 3 map to red, yellow and blue; any other code, such as 0 or 5, selects
            ' none, which OK then saves as 0.
            Select Case CInt(_DataRow_abt_result.Item(AbtUnitEntryDataTable.color))
                Case 1
                    rbtn_color_red.Checked = True
                Case 2
                    rbtn_color_yellow.Checked = True
                Case 3
                    rbtn_color_blue.Checked = True
                Case Else
                    rbtn_color_none.Checked = True
            End Select

            tbx_comment.Text = _DataRow_abt_result.Item(AbtUnitEntryDataTable.comment)

        Catch ex As Exception
            ' A missing column or a value that can't be converted ends up here, and the dialog
            ' reports Cancel.
            MessageBox.Show(msg_err_openform & ex.Message, vbNullString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try

    End Sub

    Private Sub DialogPvntAntibodyEdit_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        ' The result type comes from the row, not the label, so OK writes the same columns that
        ' Load filled; the text is stored without parsing.
        Dim abt_result As String = _DataRow_abt_result.Item(AbtUnitEntryDataTable.result)

        Select Case abt_result
            Case AbtResult.lowhigh
                _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_low) = tbx_low_val.Text
                _DataRow_abt_result.Item(AbtUnitEntryDataTable.lowjudge) = If(rbtn_orunder.Checked, 1, 0)
            Case AbtResult.midlimit
                _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_low) = tbx_mid_lowlim_val.Text
                _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_high) = tbx_mid_highlim_val.Text
            Case AbtResult.high
                _DataRow_abt_result.Item(AbtUnitEntryDataTable.val_high) = tbx_hith_val.Text
        End Select

        If rbtn_color_red.Checked Then
            _DataRow_abt_result.Item(AbtUnitEntryDataTable.color) = 1
        ElseIf rbtn_color_yellow.Checked Then
            _DataRow_abt_result.Item(AbtUnitEntryDataTable.color) = 2
        ElseIf rbtn_color_blue.Checked Then
            _DataRow_abt_result.Item(AbtUnitEntryDataTable.color) = 3
        Else
            _DataRow_abt_result.Item(AbtUnitEntryDataTable.color) = 0

        End If
        _DataRow_abt_result.Item(AbtUnitEntryDataTable.comment) = tbx_comment.Text
        ' Closes the modal dialog, and the caller can then read the changed row.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
End Class
