' Manages the rewrite-card settings on this form: choosing and checking the serial port, picking a
' rewriter model (the rbtn_absv31 or rbtn_repf100 radio button) and a print type, previewing the
' printed lines, and running test prints. The print-type combo box drives everything else. Its
' index picks curr_printtype, RecalcPrintMargine fills the thirteen lbl_co_line labels, and
' SetRewritePrintExampleValue rebuilds the c1fg_co grid from dtCo, wrapping each row to the width
' of the selected rewriter. State shared across handlers includes PortNo, font_h, curr_printtype
' and CngData. Test prints either start an external program and wait for it, or go through
' parentCla_3000 and DialogRewriteTestPrint.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1SuperTooltip
Imports ValdaVik.Main

Partial Public Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation only when CngData is true. Button2 is the default button, so pressing
    ''' Enter answers No and the form stays open. Setting DialogResult is what closes the modal
    ''' form.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Call EraseNotice()
        If CngData = True Then
            If (MessageBox.Show(msgCancel, msgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from the current PortNo. A new port is accepted only if
    ''' CheckModelPortNoValid passes; otherwise PortNo, the label and the warning all stay as they
    ''' were.
    ''' </summary>
    Private Sub btn_port_no_setting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dialog As DialogPortNoSetting = New DialogPortNoSetting(PortNo)
        If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim selectedPortNo As String = dialog.port_no_select
            If CheckModelPortNoValid(selectedPortNo) Then
                PortNo = selectedPortNo
                ' Hides any warning left from the previous port before SetLblPortNo runs, because
                ' SetWarnPortNoInLineDisplay only ever turns the warning on.
                Me.lbl_port_no_warn.Visible = False
                SetLblPortNo(PortNo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows one of three states: empty gives the gray "none" message, a port found among the
    ''' available serial ports shows in black, and anything else shows in red through
    ''' MakeStringNotAvailablePort. Only an available port is checked for conflicts with other
    ''' devices.
    ''' </summary>
    Private Sub SetLblPortNo(ByVal port_no As String)
        If port_no = "" Then
            Me.lbl_port_no.Text = rewritePortNoNoneMsg
            Me.lbl_port_no.ForeColor = f_gray
        ElseIf GetAvailableSerialPort().Contains(port_no) Then
            Me.lbl_port_no.Text = port_no
            Me.lbl_port_no.ForeColor = f_black
            SetWarnPortNoInLineDisplay(port_no, Me.lbl_port_no)
        Else
            Me.lbl_port_no.Text = MakeStringNotAvailablePort(port_no, rewritePortNoNotAvailableMsg)
            Me.lbl_port_no.ForeColor = f_red
        End If
    End Sub


    ''' <summary>
    ''' Reads the ports assigned to other devices from the registry, each defaulting to "". Select
    ''' Case takes the first matching case in order, so if one port is shared by several devices,
    ''' only the first warning in this order appears.
    ''' </summary>
    Private Sub SetWarnPortNoInLineDisplay(ByVal port_no As String, ByVal lbl As Label)

        Dim lineDispPortNo As String = GetRegValue(C_REG_USER_KEY, REG_NAME_PORT_CASHDRAWER, "")
        Dim custDispPortNo As String = GetRegValue(C_REG_USER_KEY_CUST, REG_NAME_PORT_CUSTDISP, "")
        Dim scaleND1PortNo As String = GetRegValue(C_REG_USER_KEY, REG_NAME_PORT_ND1, "")
        Dim scaleND2PortNo As String = GetRegValue(C_REG_USER_KEY, REG_NAME_PORT_ND2, "")

        Select Case port_no
            ' This case comes first, so an empty port_no can never match a device whose registry
            ' value is missing (and so ""). It changes lbl itself, not the warning label.
            Case ""
                lbl.Text = rewritePortNoNoneLblMsg

            Case lineDispPortNo
                lbl_port_no_warn.Text = rewritePortNoWarningLineDispayMsg
                lbl_port_no_warn.Visible = True

            Case custDispPortNo
                ' The customer-display conflict is reported only when the stored display type
                ' equals KenKoubai_Type. Any other type on the same port gives no warning.
                If GetRegValue(C_REG_USER_KEY_CUST, REG_NAME_CUSTDISP_TYPE, Default_CustDisp_Type) = KenKoubai_Type Then
                    lbl_port_no_warn.Text = rewritePortNoWarningKenKoubai3Msg
                    lbl_port_no_warn.Visible = True
                End If

            ' Both scale ports lead to the same check: a flag read from MST_ND for GOKI_ID '0'
            ' decides whether the scale warning shows.
            Case scaleND1PortNo, scaleND2PortNo
                Dim ZG_CHANGETEIIN As Boolean = False
                Using newZG_COTeiyouSql As SqlConnection = New SqlConnection(DBConnstr)
                    ' ISNULL turns a null column into 0, so a null flag reads as False and no
                    ' warning is shown.
                    Dim newZG_COTeiyouCMD As SqlCommand = New SqlClient.SqlCommand(MakeString("SELECT ISNULL(ZG_CHANGETEIIN, 0)", MST_ND, "WHERE GOKI_ID='0'"), newZG_COTeiyouSql)
                    Try
                        newZG_COTeiyouSql.Open()
                        ' Any exception is caught and ignored, which leaves ZG_CHANGETEIIN False,
                        ' so a failed database read hides the warning and does not interrupt port
                        ' selection.
                        ZG_CHANGETEIIN = CBool(newZG_COTeiyouCMD.ExecuteScalar())
                    Catch ex As Exception
                    End Try
                End Using
                If ZG_CHANGETEIIN Then
                    lbl_port_no_warn.Text = rewritePortNoWarningScaleMsg
                    lbl_port_no_warn.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, and each fires on checking and on unchecking. The
    ''' branches act only on whichever button is checked; if neither is, nothing changes.
    ''' </summary>
    Private Sub rbtn_use_rewrite_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_not_use_rewrite.CheckedChanged, rbtn_use_rewrite.CheckedChanged
        If rbtn_use_rewrite.Checked Then
            Me.pnl_rewrite.Enabled = True
            Me.c1fg_title.Styles.Fixed.BackColor = colorB4
            Me.c1fg_co.Styles.Normal.BackColor = colorG1
        ElseIf rbtn_not_use_rewrite.Checked Then
            Me.pnl_rewrite.Enabled = False
            Me.c1fg_title.Styles.Fixed.BackColor = appHeaderBkColor
            ' Setting Row to -1 clears the grid's current-row selection while the rewrite panel is
            ' disabled.
            Me.c1fg_co.Row = -1
            Me.c1fg_co.Styles.Normal.BackColor = disableColor
        End If
    End Sub

    ''' <summary>
    ''' Returns "" when neither model is checked, which makes GetPrintType return "" as well. The
    ''' ABSV31 choice maps to PrintType_ABSV31_Roiko, while the other choice maps to
    ''' WriterType_REPF100.
    ''' </summary>
    Private Function GetReWriterType() As String
        Dim reWriteType As String = ""
        If rbtn_absv31.Checked Then
            reWriteType = PrintType_ABSV31_Roiko
        ElseIf rbtn_repf100.Checked Then
            reWriteType = WriterType_REPF100
        End If
        Return reWriteType
    End Function

    Private Sub btn_devmgmt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_devmgmt.Click
        ' Starts DeviceManagerCmd and returns at once, without waiting for it to close.
        Process.Start(DeviceManagerCmd)
    End Sub

    ''' <summary>
    ''' Switches to the ABSV31 settings panel and resizes the sample and list panels.
    ''' rbtn_repf100_CheckedChanged sets its own heights (145 and 151) for the other model.
    ''' </summary>
    Private Sub rbtn_absv31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbtn_absv31.Checked Then
            Me.pnl_absv31_prtsetting.Visible = True
            Me.pnl_repf100_prtsetting.Visible = False

            Me.pnl_print_type_sample.Height = 176
            Me.pnl_co.Height = 190
            Call ChangePrintTestButtonEnableStatus()
            ' Reapplies the current print type so the preview lines are rebuilt, because
            ' GetPrintType uses a different table of sample text for each model.
            Call SetPrintTypeComboBoxItem(cbbx_print_type.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' For the plain roiko option, the white test button is disabled; only rbtn_absv31_roiko_white
    ''' enables it.
    ''' </summary>
    Private Sub rbtn_absv31_roiko_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_absv31_roiko.CheckedChanged
        btn_prt_test_roiko.Text = rewritePrtTestLbl
        btn_prt_test_white.Enabled = False
    End Sub

    Private Sub rbtn_absv31_roiko_white_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_absv31_roiko_white.CheckedChanged
        btn_prt_test_roiko.Text = rewritePrtTestLbl
        btn_prt_test_white.Enabled = True
    End Sub

    ''' <summary>
    ''' Restricts only the ABSV31 model: port_no must equal one of the four ModelNameAbsV31
    ''' constants. Otherwise a warning is shown and False is returned. With the other model, any
    ''' value is accepted.
    ''' </summary>
    Private Function CheckModelPortNoValid(ByVal port_no As String) As Boolean
        If rbtn_absv31.Checked Then
            If Not (ModelNameAbsV31 = port_no _
                                 OrElse ModelNameAbsV31_UC = port_no _
                                 OrElse ModelNameAbsV31_UE = port_no _
                                 OrElse ModelNameAbsV31_UF = port_no) Then
                MessageBox.Show(ModelPortNoAbsV31ErrorMsg, ModelPortNoAbsV31ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shows the REPF100 panel and disables the white test, since that test is only enabled on the
    ''' ABSV31 path.
    ''' </summary>
    Private Sub rbtn_repf100_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbtn_repf100.Checked Then
            Me.pnl_repf100_prtsetting.Visible = True
            Me.pnl_absv31_prtsetting.Visible = False
            Me.btn_prt_test_white.Enabled = False
            Me.pnl_print_type_sample.Height = 145
            Me.pnl_co.Height = 151
            Call ChangePrintTestButtonEnableStatus()
            Call SetPrintTypeComboBoxItem(cbbx_print_type.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' The card type decides the caption of the main test button, so its state is recalculated
    ''' here.
    ''' </summary>
    Private Sub cbbx_rep_f100_cardtype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_rep_f100_cardtype.SelectedIndexChanged
        ChangePrintTestButtonEnableStatus()
    End Sub

    ''' <summary>
    ''' Sets up the test buttons from the current radio and combo state. ABSV31 always uses
    ''' rewritePrtTestLbl, and enables the white test only for roiko_white. REPF100 uses
    ''' rewritePrtTestLbl for card type index 0 and rewritePrtTestRandWLbl for any other index, and
    ''' always disables the white test. With neither model checked, nothing changes.
    ''' </summary>
    Private Sub ChangePrintTestButtonEnableStatus()
        If rbtn_absv31.Checked Then
            btn_prt_test_roiko.Text = rewritePrtTestLbl
            If rbtn_absv31_roiko.Checked Then

                btn_prt_test_white.Enabled = False

            ElseIf rbtn_absv31_roiko_white.Checked Then

                btn_prt_test_white.Enabled = True

            End If
        ElseIf rbtn_repf100.Checked Then
            If cbbx_rep_f100_cardtype.SelectedIndex = 0 Then

                btn_prt_test_roiko.Text = rewritePrtTestLbl
                btn_prt_test_white.Enabled = False

            Else

                btn_prt_test_roiko.Text = rewritePrtTestRandWLbl
                btn_prt_test_white.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the test print through an external program and passes it the screen position, port,
    ''' title and preview text. lbl_info is refreshed right away because the UI thread is then
    ''' blocked until the program exits.
    ''' </summary>
    Private Sub btn_prt_test_roiko_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_prt_test_roiko.Click
        Try
            Cursor = Cursors.WaitCursor
            lbl_info.Text = rewritePortTestPrintingMsg
            lbl_info.Refresh()

            ' Positions the program's window relative to the form's centre. For example, Left 100
            ' and Width 800 give X = 100 + 400 - 180 = 320; Top 50 and Height 600 give Y = 50 +
            ' 300 - 100 = 250.
            Dim X As Integer = Me.Left + Me.Width \ 2 - 180
            Dim Y As Integer = Me.Top + Me.Height \ 2 - 100
            Dim prtPortNo As String = PortNo
            Dim titleSyurui As String = ""
            ' Kind indexes 0, 1 and 2 set font_h to 50, 55 and 56. Any other index, such as -1
            ' when nothing is selected, leaves titleSyurui empty and font_h at its previous value.
            ' font_h is a form-level field that btn_prt_test_white_Click also sets.
            Select Case cbbx_absv31_kind.SelectedIndex
                Case 0
                    titleSyurui = rewritePrtTestTitleSyurui0
                    font_h = 50
                Case 1
                    titleSyurui = rewritePrtTestTitleSyurui1
                    font_h = 55
                Case 2
                    titleSyurui = rewritePrtTestTitleSyurui2
                    font_h = 56
            End Select
            Dim lineSkipCount As Integer = cbbx_absv31_prtpos.SelectedIndex + 1
            Dim lineSkipStr As String = GetRewritePrintStr()
            ' Adds one LineSkip before the text for each step of the print-position index. Index 0
            ' adds none and index 2 adds two, which pushes the printout down two lines. At index
            ' -1 the upper bound is -1, so the loop does not run.
            For i As Integer = 1 To cbbx_absv31_prtpos.SelectedIndex + 1 - 1
                lineSkipStr = MakeString(LineSkip, lineSkipStr)
            Next

            ' WaitForExit blocks the UI thread until the print program exits. Any exception is
            ' shown to the user, and Finally restores the label and cursor either way.
            Using form As Process = New Process()
                With form
                    ' The program path is built from RoikoProgDir and REG_ROIKO_PROG.
                    .StartInfo.FileName = MakeString(RoikoProgDir, REG_ROIKO_PROG)

                    ' All fields go in as one argument string, opened and closed by Quote and
                    ' separated by QuotedDelimit. They are passed by position in this order:
                    ' command, option, position, port, title, text.
                    Dim cmd As String = MakeString(Quote,
                                                PrintTestCmd,
                                                QuotedDelimit,
                                                PrintTestCmdOption,
                                                QuotedDelimit,
                                                MakeString(X, Delimit, Y),
                                                QuotedDelimit,
                                                prtPortNo,
                                                QuotedDelimit,
                                                titleSyurui,
                                                QuotedDelimit,
                                                lineSkipStr,
                                                Quote)

                    .StartInfo.Arguments = cmd
                    .Start()
                    .WaitForExit()
                    Me.lbl_info.Text = ""
                    Cursor = Cursors.Default
                    ' Close frees the process's resources after the exit. The Using block disposes
                    ' the Process object as well.
                    .Close()
                End With
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.lbl_info.Text = ""
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Performs the white test through parentCla_3000 instead of an external program. An empty
    ''' PortNo stops it before any device setup.
    ''' </summary>
    Private Sub btn_prt_test_white_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_prt_test_white.Click
        If PortNo = "" Then
            MessageBox.Show(msg.body.no_port_selected, msg.capt.warning, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        lbl_info.Text = rewritePortTestPrintingMsg
        lbl_info.Refresh()

        ' The communication parameters are set before setInitReWriteABS is called. font_h is fixed
        ' at 48 for this test.
        SetParaPrintTest(PortNo)
        font_h = 48

        parentCla_3000.setInitReWriteABS(font_h)
        ' The cursor is restored before the dialog opens. If RWInitFlag is False, no dialog
        ' appears and only lbl_info is cleared.
        Cursor = Cursors.Default
        If parentCla_3000.RWInitFlag Then
            Dim cmdLine As Integer = 1
            Dim linestr As String = GetRewritePrintStr()

            ' Uses the same line-skip prefix rule as btn_prt_test_roiko_Click, so both tests start
            ' at the same print position.
            For j As Integer = 1 To cbbx_absv31_prtpos.SelectedIndex + 1 - 1
                linestr = MakeString(LineSkip, linestr)
            Next
            Dim dgform As DialogRewriteTestPrint = New DialogRewriteTestPrint(cmdLine, linestr, PrintType_ABSV31_Roiko)
            dgform.ShowDialog(Me)

        End If

        lbl_info.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the preview text from all thirteen line labels with MakeString, putting LineSkip
    ''' after each of the first twelve, for twelve separators in all.
    ''' </summary>
    Private Function GetRewritePrintStr() As String
        Return MakeString(
            lbl_co_line1.Text & LineSkip,
            lbl_co_line2.Text & LineSkip,
            lbl_co_line3.Text & LineSkip,
            lbl_co_line4.Text & LineSkip,
            lbl_co_line5.Text & LineSkip,
            lbl_co_line6.Text & LineSkip,
            lbl_co_line7.Text & LineSkip,
            lbl_co_line8.Text & LineSkip,
            lbl_co_line9.Text & LineSkip,
            lbl_co_line10.Text & LineSkip,
            lbl_co_line11.Text & LineSkip,
            lbl_co_line12.Text & LineSkip,
            lbl_co_line13.Text)
    End Function

    ''' <summary>
    ''' Turns the port name into a number by removing "COM", so "COM3" becomes port 3. Everything
    ''' else is fixed: 38400 baud, 8-bit length, parity code 1, stop bit 1, a 10000 timeout and
    ''' three retries of each kind.
    ''' </summary>
    Private Sub SetParaPrintTest(ByVal portno As String)
        With parentCla_3000.ComParaRW
            .Port = CInt(portno.Replace("COM", ""))
            .Baudrate = 38400
            .Length = 8
            .Parity = 1
            .StopBit = 1
            .TimeOut = 10000
            .Retry = 3
            .ComRetry = 3
        End With
    End Sub

    Private Sub cbbx_print_type_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_print_type.SelectedIndexChanged
        SetPrintTypeComboBoxItem(cbbx_print_type.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Index 0 to 6 maps to the same constants, in the same order, as GetPrintTypeStr. An index
    ''' outside that range leaves curr_printtype unchanged. The preview labels are rebuilt first,
    ''' then the grid.
    ''' </summary>
    Private Sub SetPrintTypeComboBoxItem(ByVal idx As Integer)
        Select Case cbbx_print_type.SelectedIndex
            Case 0
                curr_printtype = PrintType_Roiko8_TPR
            Case 1
                curr_printtype = PrintType_Roiko10_TPR
            Case 2
                curr_printtype = PrintType_Roiko10_DRT
            Case 3
                curr_printtype = PrintType_REPF100

            Case 4
                curr_printtype = PrintType_HasshaShiki8_TPR

            Case 5
                curr_printtype = PrintType_HasshaShiki10_TPR

            Case 6
                curr_printtype = PrintType_HasshaShiki10_DRT

        End Select
        RecalcPrintMargine(curr_printtype)
        SetRewritePrintExampleValue(curr_printtype)
    End Sub

    ''' <summary>
    ''' printtype must be one of the seven PrintType constants; otherwise strNextDateValues stays
    ''' Nothing when it is indexed below. Each type picks three texts for the date and type labels
    ''' shown under the preview.
    ''' </summary>
    Private Sub RecalcPrintMargine(ByVal printtype As String)
        Dim strNextDateValues() As String = Nothing
        Select Case printtype
            Case PrintType_Roiko8_TPR
                strNextDateValues = {Rewrite_printtest_nextdate, Rewrite_printtest_pntype1, rewritePtQuestionMarks}
            Case PrintType_Roiko10_TPR
                strNextDateValues = {Rewrite_printtest_nextdate, Rewrite_printtest_pntype2, rewritePtQuestionMarks}
            Case PrintType_Roiko10_DRT
                strNextDateValues = {Rewrite_printtest_nextdatearrived, Rewrite_printtest_pntype1, rewritePtQuestionMarks}
            Case PrintType_HasshaShiki8_TPR
                strNextDateValues = {Rewrite_printtest_nextdatearrived, Rewrite_printtest_pntype1, Rewrite_printtest_pntypevnt}
            Case PrintType_HasshaShiki10_TPR
                strNextDateValues = {Rewrite_printtest_nextdatearrived, Rewrite_printtest_pntype1, rewritePtQuestionMarks}
            Case PrintType_REPF100
                strNextDateValues = {Rewrite_printtest_nextdatearrived, Rewrite_printtest_pntype2, rewritePtQuestionMarks}
            Case PrintType_HasshaShiki10_DRT
                strNextDateValues = {Rewrite_printtest_nextdatearrived, Rewrite_printtest_pntype2, Rewrite_printtest_pntypevnt}
        End Select
        Call SetPrintMargineCharCount()
        Me.lbl_pt.Text = strNextDateValues(0)
        Me.lbl_nextdate.Text = strNextDateValues(1)
        Me.lbl_nextdate_pvnt.Text = strNextDateValues(2)
    End Sub

    ''' <summary>
    ''' Fills the thirteen preview labels from the sample text chosen by model and print type. An
    ''' empty sample, which happens when no model is checked or the index is outside 0 to 6, shows a
    ''' message and leaves the labels unchanged.
    ''' </summary>
    Private Sub SetPrintMargineCharCount()
        Dim lbl_pntype_sample As String = GetPrintType()
        If lbl_pntype_sample = "" Then
            Call ShowMessage(msgCntChangeFontSizeNoSize)
            Exit Sub
        End If
        ' Limit -1 means no limit on the number of pieces, and Binary compares the separator
        ' exactly. The sample must split into at least thirteen pieces for the loop below to fill
        ' every label.
        Dim splitStr() As String = Split(lbl_pntype_sample, h_spc, -1, CompareMethod.Binary)
        For i As Integer = 0 To 12
            Select Case i
                Case 0
                    Me.lbl_co_line1.Text = splitStr(i)
                Case 1
                    Me.lbl_co_line2.Text = splitStr(i)
                    If cbx_fullname.Checked Then
                        Me.lbl_co_line2.Text = Me.lbl_co_line2.Text.Replace(Full_Space, Now_BiscountName)
                    End If
                Case 2
                    Me.lbl_co_line3.Text = splitStr(i)
                Case 3
                    Me.lbl_co_line4.Text = splitStr(i)
                Case 4
                    Me.lbl_co_line5.Text = splitStr(i)
                Case 5
                    Me.lbl_co_line6.Text = splitStr(i)
                Case 6
                    Me.lbl_co_line7.Text = splitStr(i)
                Case 7
                    Me.lbl_co_line8.Text = splitStr(i)
                Case 8
                    Me.lbl_co_line9.Text = splitStr(i)
                Case 9
                    Me.lbl_co_line10.Text = splitStr(i)
                Case 10
                    Me.lbl_co_line11.Text = splitStr(i)
                Case 11
                    Me.lbl_co_line12.Text = splitStr(i)
                Case 12
                    Me.lbl_co_line13.Text = splitStr(i)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Keeps two parallel tables of sample text, one per model, indexed in the same order as the
    ''' print-type combo box. It returns "" when no model is checked or the index is not 0 to 6.
    ''' </summary>
    Private Function GetPrintType() As String
        Dim prtType As String = ""
        Dim prtName As String = GetReWriterType()
        Dim cbbxIndex As Integer = cbbx_print_type.SelectedIndex

        If prtName = WriterType_REPF100 Then
            Select Case cbbxIndex
                Case 0
                    prtType = rewritePrintTypeNameRepRoiko8TPR
                Case 1
                    prtType = rewritePrintTypeNameRepRoiko10TPR
                Case 2
                    prtType = rewritePrintTypeNameRepRoiko10DRT
                Case 3
                    prtType = rewritePrintTypeNameRepREPF100
                Case 4
                    prtType = rewritePrintTypeNameRepHasshaShiki8TPR
                Case 5
                    prtType = rewritePrintTypeNameRepHasshaShiki10TPR
                Case 6
                    prtType = rewritePrtTypeNameRepHasshaShiki10DRT
            End Select
        ElseIf prtName = PrintType_ABSV31_Roiko Then
            Select Case cbbxIndex
                Case 0
                    prtType = rewritePrintTypeNameRoiko8TPR
                Case 1
                    prtType = rewritePrintTypeNameRoiko10TPR
                Case 2
                    prtType = rewritePrintTypeNameRoiko10DRT
                Case 3
                    prtType = rewritePrintTypeNameREPF100
                Case 4
                    prtType = rewritePrintTypeNameHasshaShiki8TPR
                Case 5
                    prtType = rewritePrintTypeNameHasshaShiki10TPR
                Case 6
                    prtType = rewritePrintTypeNameHasshaShiki10DRT
            End Select
        End If

        Return prtType
    End Function

    ''' <summary>
    ''' Gives the number of lines for each print type, or 1 for an unknown name. The numbers must
    ''' match GetLineAmount, which gives the same values keyed by combo index; for example, index 0
    ''' is Roiko8_TPR and both give 5.
    ''' </summary>
    Private Function GetTargetValueRewriteType(ByVal rewriterName As String) As Integer
        Dim rwType As Integer = 1
        Select Case rewriterName
            Case PrintType_Roiko8_TPR
                rwType = 5
            Case PrintType_Roiko10_TPR
                rwType = 7
            Case PrintType_Roiko10_DRT
                rwType = 7
            Case PrintType_REPF100
                rwType = 10
            Case PrintType_HasshaShiki8_TPR
                rwType = 2
            Case PrintType_HasshaShiki10_TPR
                rwType = 6
            Case PrintType_HasshaShiki10_DRT
                rwType = 4
        End Select
        Return rwType
    End Function

    ''' <summary>
    ''' Chooses 13 or 10 by comparing printType with the captions of the two radio buttons. The
    ''' overload below chooses the same values from their checked state.
    ''' </summary>
    Private Function GetTargetRewriterType(ByVal printType As String) As Integer
        If printType = rbtn_absv31.Text Then
            Return 13
        ElseIf printType = rbtn_repf100.Text Then
            Return 10
        End If
    End Function

    ''' <summary>
    ''' The value becomes the line-width argument of GetLineStringForListShow, where it is doubled:
    ''' 13 gives 26 and 10 gives 20.
    ''' </summary>
    Private Function GetTargetRewriterType() As Integer
        If rbtn_absv31.Checked Then
            Return 13
        ElseIf rbtn_repf100.Checked Then
            Return 10
        End If
    End Function

    ''' <summary>
    ''' Gives the maximum number of lines for the selected combo index, or 1 when nothing is
    ''' selected. GetLineStringForListShow uses it to shorten each grid entry.
    ''' </summary>
    Private Function GetLineAmount() As Integer
        Dim lineAmount As Integer = 1
        Select Case cbbx_print_type.SelectedIndex
            Case 0
                lineAmount = 5

            Case 1
                lineAmount = 7

            Case 2
                lineAmount = 7

            Case 3
                lineAmount = 10

            Case 4
                lineAmount = 2

            Case 5
                lineAmount = 6

            Case 6
                lineAmount = 4
        End Select
        Return lineAmount
    End Function

    ''' <summary>
    ''' Maps the combo index to a print-type constant with no side effects. It returns "" when
    ''' nothing is selected.
    ''' </summary>
    Private Function GetPrintTypeStr() As String

        Dim currentPrintType As String = ""
        Select Case cbbx_print_type.SelectedIndex
            Case 0
                currentPrintType = PrintType_Roiko8_TPR
            Case 1
                currentPrintType = PrintType_Roiko10_TPR
            Case 2
                currentPrintType = PrintType_Roiko10_DRT
            Case 3
                currentPrintType = PrintType_REPF100
            Case 4
                currentPrintType = PrintType_HasshaShiki8_TPR
            Case 5
                currentPrintType = PrintType_HasshaShiki10_TPR
            Case 6
                currentPrintType = PrintType_HasshaShiki10_DRT
        End Select

        Return currentPrintType
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the current combo selection without changing the preview labels.
    ''' </summary>
    Private Sub SetComboboxAndView()
        Dim currentPrintType As String = GetPrintTypeStr()
        SetRewritePrintExampleValue(currentPrintType)

    End Sub

    ''' <summary>
    ''' Sets the grid row height from the line count. For example, 7 lines for Roiko10_TPR gives 7 *
    ''' 12 + 4 = 88, and 10 lines for REPF100 gives 124. Then every dtCo row is reloaded.
    ''' </summary>
    Private Sub SetRewritePrintExampleValue(printType As String)
        Dim lineAmount As Integer = GetTargetValueRewriteType(printType)

        Me.lbl_print_type_info.Text = MakeString(rewritePrintTypeInfoLbl, Me.cbbx_print_type.Text, rewritePrintTypeInforLblKkn, CStr(lineAmount))
        Me.c1fg_co.Rows.DefaultSize = lineAmount * 12 + 4
        Dim PrintTargetValuePortNo As Integer = GetTargetRewriterType()
        ' The loop bound is read once, so RemoveItem is called once for each row present at the
        ' start.
        For i As Integer = 0 To Me.c1fg_co.Rows.Count - 1
            Me.c1fg_co.RemoveItem()
        Next
        For Each dr As DataRow In dtCo.Rows
            Dim copyLineCnt As Integer = CInt(dr(convLine))
            Dim printStr As String = CStr(dr(convPrint))
            Dim copyLineShow As String = GetLineStringForListShow(printStr, PrintTargetValuePortNo)
            ' Fills the columns in this order: line count, raw print text, and the text wrapped
            ' for display.
            Me.c1fg_co.AddItem(copyLineCnt, printStr, copyLineShow)
        Next
        ' Edit and delete are enabled only while the grid has rows.
        Me.btn_edit_co.Enabled = Me.c1fg_co.Rows.Count > 0
        Me.btn_delete_co.Enabled = Me.c1fg_co.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Wraps printStr to linestr * 2 units per line and keeps at most GetLineAmount lines, joined
    ''' with h_spc. For example, with ABSV31 (13, so 26) and combo index 0 (5 lines), text that
    ''' wraps into 8 pieces shows only its first 5.
    ''' </summary>
    Private Function GetLineStringForListShow(ByVal printStr As String, ByVal linestr As Integer) As String
        Dim ret As String = ""
        Dim lineWordConut = linestr * 2
        Dim lineSplataArr() As String = GetVaewStringArray(printStr, lineWordConut).ToArray()
        Dim margineMax As Integer = GetLineAmount()
        For i As Integer = 0 To lineSplataArr.Length - 1
            If i > margineMax - 1 Then
                Exit For
            End If
            ret = MakeString(ret, If(i = 0, "", h_spc), lineSplataArr(i))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Splits at h_spc first, keeping the existing line breaks, then splits each piece by the
    ''' maxByteCnt width. All pieces are flattened into one list in their original order.
    ''' </summary>
    Private Function GetVaewStringArray(ByVal printStr As String, ByVal maxByteCnt As Integer) As List(Of String)
        Dim aryList As New List(Of String)
        Dim splitByReturnCode() As String = Split(printStr, h_spc)
        For Each row As String In splitByReturnCode
            Dim splitByLineLeght() As String = GetVewStringArrayForPrintStr(row, maxByteCnt).ToArray()
            For Each line As String In splitByLineLeght
                aryList.Add(line)
            Next
        Next
        Return aryList
    End Function

End Class
