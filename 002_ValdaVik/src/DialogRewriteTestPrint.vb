' Dialog that runs a test print or an erase on a rewritable card. The print and erase buttons lock
' the action buttons and call CardProc, which takes a card in and checks the magnetic read text.
' It then either erases through setPrintReWriteABS, or sends a print-mode command followed by up
' to 20 comment lines through CRWLPrintL. Successful runs and cancellations eject the card, while
' print command failures skip ejection, clear RWInitFlag and shut the device down. Device state is
' shared through the module-level flags DLLActiveFlag, RWInitFlag and RWCancel.
Imports System.Text

Public Class DialogRewriteTestPrint

    Private Const WR_CARD As Integer = 1
    Private Const PRINT_CARD_R As Integer = 2
    ''' <summary>
    ''' Card kind chosen by the caller; it selects the window title and the card-set prompt, and
    ''' defaults to the print kind.
    ''' </summary>
    Private _set_card_kind As Integer = PRINT_CARD_R
    Private _comment As String = ""
    Private _prt_name As String = ""

    Public Sub New(ByVal card_type As Integer, ByVal comment As String, ByVal prt_name As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _set_card_kind = card_type
        _comment = comment
        _prt_name = prt_name

        Me.Height = 200

    End Sub

    ''' <summary>
    ''' Any card kind other than the two constants leaves the designer's title unchanged.
    ''' </summary>
    Private Sub DialogCardSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case _set_card_kind
            Case WR_CARD
                Me.Text = My.Resources.MBTEXT_WR_CARD
            Case PRINT_CARD_R
                Me.Text = My.Resources.MBTEXT_PRINT_CARD_R
        End Select

        lbl_msg1.Text = My.Resources.MBTEXT_SEL_CARD_MESSAGE1
        lbl_msg2.Text = ""


    End Sub

    Private Sub DialogRewriteTestPrint_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Moves focus to btn_dummy so no action button holds focus when the dialog appears.
        btn_dummy.Focus()
    End Sub

    '-----------------------------------------------------------------------
    ' 閉じるボタン押下。処理終了	
    '-----------------------------------------------------------------------
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        ' The device library is shut down only if a previous step marked it active, so closing
        ' twice does not terminate it twice.
        If DLLActiveFlag Then
            Call CRWTerminate()
            DLLActiveFlag = False
        End If
        Me.Close()
    End Sub

    Private Sub btn_print_Click(sender As Object, e As EventArgs) Handles btn_print.Click
        ' All three buttons stay disabled while CardProc runs, because its Application.DoEvents
        ' calls pump messages and could otherwise let a second click re-enter the card sequence.
        btn_print.Enabled = False
        btn_erase.Enabled = False

        btn_close.Enabled = False
        If Me.CardProc(_comment, False) Then
            lbl_msg1.Text = My.Resources.ST_WAR_TEST_PRINT   ' ④テスト印字中...
        End If
        btn_print.Enabled = True
        btn_erase.Enabled = True
        btn_close.Enabled = True
    End Sub

    Private Sub btn_erase_Click(sender As Object, e As EventArgs) Handles btn_erase.Click
        btn_print.Enabled = False
        btn_erase.Enabled = False
        btn_close.Enabled = False

        If Me.CardProc(My.Resources.PMSG081_ERASE, True) Then
            lbl_msg1.Text = My.Resources.ST_WAR_ERASE   ' ④消去中...
        End If

        btn_print.Enabled = True
        btn_erase.Enabled = True
        btn_close.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns True when the card was processed and ejected, and False on device error,
    ''' cancellation, rejected card or a failed print command.
    ''' </summary>
    Private Function CardProc(ByVal p_comment As String, ByVal p_erase As Boolean) As Boolean
        Dim rtcode As Integer
        Dim erase_event_flg As Boolean = False
        Dim erase_flg As Boolean = p_erase
        Dim message As String = ""
        Dim inComment As String = p_comment

        ' Clears the shared cancel flag so a cancel from an earlier run does not stop this one.
        RWCancel = False
        lbl_msg1.Text = My.Resources.PMSG081_CARDSET & If(_set_card_kind = PRINT_CARD_R, My.Resources.PMSG082_PRINT_R, My.Resources.PMSG083_WR) & My.Resources.PMSG084_CARDSET_END
        Application.DoEvents()

        rtcode = setCardInReWriteABS(message)
        lbl_mag_read.Text = message
        lbl_mag_read.Update()
        Application.DoEvents()
        ' -1 from card insertion is treated as a device error; -99 falls to the outer Else and
        ' returns False without ejecting.
        If rtcode = -1 Then           '装置エラー
            lbl_msg1.Text = My.Resources.DMSG999_DEVICE_GENERAL_ERROR
            Application.DoEvents()
            Return False
        ElseIf rtcode = 0 Then        '正常終了

            '消去モードを設定
            If erase_flg Then
                erase_event_flg = True
            End If

            ' In print mode, a card whose read text is non-empty and lacks the credit track marker
            ' is ejected and refused; erase mode skips this check.
            If erase_event_flg = False And message.Contains(My.Resources.CREDIT_TRACK_INFO) = False And message <> "" Then
                rtcode = cardOutReWriteABS(lbl_msg1, lbl_msg1) 'カードを排出する
                lbl_msg1.Text = My.Resources.DMSG105_CARDOUT
                Return False
            Else
                lbl_msg1.Text = My.Resources.DMSG015_CARDREAD
                Application.DoEvents()

                Dim mode_set As Short
                Dim print_data As String = ""
                Dim tmp_comment As String

                'テスト印字モード設定
                If erase_flg Then
                    print_data = ""
                    tmp_comment = My.Resources.PMSG081_ERASE
                    mode_set = 1
                    ' A return of 1 from the erase call counts as success and is mapped to 0; any
                    ' other value becomes -99 and is handled as a cancellation, which
                    ' reinitialises and ejects the card.
                    rtcode = setPrintReWriteABS(mode_set, print_data, tmp_comment)
                    If rtcode = 1 Then
                        rtcode = 0
                    Else
                        rtcode = -99
                    End If
                Else

                    'テスト印字モード設定 CRWLWriteData2
                    print_data = My.Resources.STR_PRINT_HEADER & _prt_name & My.Resources.TEST_PRINT

                    Dim row_byte As Integer
                    Dim bData(2) As Byte
                    ' Blank comment lines are later replaced by row_byte - 1 spaces: 12 spaces for
                    ' the matching printer driver, 9 otherwise.
                    If _prt_name = My.Resources.FMT_PRT_DRIVER_HI Then
                        row_byte = 13
                    Else
                        row_byte = 10
                    End If
                    ' Sets the device to test print mode with the encoded header; the three
                    ' response bytes are then read back from bData.
                    rtcode = CRWLWriteData2(bData(0), &H30, &H31, &H30, Encoding.GetEncoding(My.Resources.MAG_WRITE_CHARCODE).GetBytes(print_data)(0))          ' テスト印字モードに設定
                    If rtcode <> 0 Then
                        MessageBox.Show(getDecordDLLReturnCode(rtcode), My.Resources.DMSG080_PRINT_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        GoTo RW_EndTasks
                    End If
                    ' The mode command succeeds only when the second response byte is &H30 or &H31
                    ' and the third is &H30 or &H34; every other combination shows the decoded
                    ' responses and aborts.
                    If bData(1) = &H30 Or bData(1) = &H31 Then                '成功
                        If bData(2) = &H30 Or bData(2) = &H34 Then
                        Else
                            MessageBox.Show(My.Resources.DMSG081_PRINT_ERROR_CHANGE & getDecordRSP1(bData(0)) & My.Resources.DMSG082_PRINT_ERROR_RSP1 & getDecordRSP2(bData(1)) & My.Resources.DMSG083_PRINT_ERROR_RSP2 & getDecordRSP3(bData(2)), My.Resources.DMSG080_PRINT_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            GoTo RW_EndTasks
                        End If
                    Else
                        MessageBox.Show(My.Resources.DMSG081_PRINT_ERROR_CHANGE & getDecordRSP1(bData(0)) & My.Resources.DMSG082_PRINT_ERROR_RSP1 & getDecordRSP2(bData(1)) & My.Resources.DMSG083_PRINT_ERROR_RSP2 & getDecordRSP3(bData(2)), My.Resources.DMSG080_PRINT_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        GoTo RW_EndTasks
                    End If

                    '<PRINT-L-DATA> (ログデータ領域、20行分のループ)
                    Dim print_sequence_flag As Boolean = False
                    Dim line_total As Integer = 1
                    Dim line_no As Integer = 1

                    Dim line As String
                    Dim prtlist As List(Of Byte())
                    prtlist = New List(Of Byte())
                    ' The comment is split on the resource newline marker, each line encoded with
                    ' the magnetic write charset.
                    For Each line In Split(inComment, My.Resources.DMSG082_PRINT_NEWLINE, -1)
                        prtlist.Add(Encoding.GetEncoding(My.Resources.MAG_WRITE_CHARCODE).GetBytes(line))
                    Next
                    line_total = prtlist.Count
                    For line_no = 1 To 20
                        Dim bBuf As Byte()
                        bBuf = prtlist(line_no - 1)
                        If bBuf.Length = 0 Then
                            bBuf = Encoding.GetEncoding(My.Resources.MAG_WRITE_CHARCODE).GetBytes(Space(row_byte - 1))
                        End If
                        rtcode = CRWLPrintL(bData(0), If(line_total = line_no OrElse line_no = 20, &H30, &H31), If(print_sequence_flag = True, &H31, &H30), CByte(line_no), bBuf(0))

                        If rtcode <> 0 Then
                            MessageBox.Show(getDecordDLLReturnCode(rtcode), My.Resources.DMSG080_PRINT_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            GoTo RW_EndTasks
                        End If
                        ' Unlike the mode command, each line requires both status bytes to be
                        ' exactly &H30.
                        If bData(1) = &H30 And bData(2) = &H30 Then                '成功
                        Else
                            MessageBox.Show(My.Resources.FMT_PRINTER_MAGBODY_ERROR_REPONSE & getDecordRSP1(bData(0)) & My.Resources.DMSG082_PRINT_ERROR_RSP1 & getDecordRSP2(bData(1)) & My.Resources.DMSG083_PRINT_ERROR_RSP2 & getDecordRSP3(bData(2)), My.Resources.DMSG080_PRINT_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            GoTo RW_EndTasks
                        End If
                        ' After the first line is sent, later lines are marked as continuations
                        ' with &H31.
                        print_sequence_flag = True
                        If line_no = line_total Then Exit For
                    Next line_no
                End If
            End If

            If rtcode = 0 Then
                rtcode = cardOutReWriteABS(lbl_msg1, lbl_msg1) 'カードを排出する
                Return True

            ElseIf rtcode = -99 Then          'キャンセル発生
                lbl_msg1.Text = My.Resources.DMSG102_CANCEL_OCCURRED
                Application.DoEvents()
                ' Requires the dialog's owner to be a FormRewriteCard, whose last read polling
                ' info is used to reinitialise the device.
                setInitReWriteABS(CType(Me.Owner, FormRewriteCard).last_read_card_pooling_info)
                lbl_msg1.Text = My.Resources.DMSG131_FINISH_CLEAR
                ' A throwaway label receives the eject messages so lbl_msg1 keeps the finish
                ' message.
                Dim out_label As New Label
                rtcode = cardOutReWriteABS(out_label, out_label)                 'カード排出
                Return False

            Else                           'その他
                Return True
            End If
            '-------------------------------------------------------------------
        Else
            If rtcode = -99 Then          'キャンセル発生
                Return False                             '処理一覧に戻る
                '-----------------------------------------------------------
            Else                           '装置エラー
                Return False
            End If
        End If

        '-----------------------------------------------------------
        ' 終了処理
        '-----------------------------------------------------------
RW_EndTasks:
        '排出し動作を行っていないため、初期化
        RWInitFlag = False

        Call CRWTerminate()
        DLLActiveFlag = False
        Return False
    End Function

    Private Sub btn_eject_Click(sender As Object, e As EventArgs) Handles btn_eject.Click
        ' Manual eject, available regardless of the last CardProc result.
        cardOutReWriteABS(lbl_msg1, lbl_msg1) 'カードを排出する
    End Sub


    Private Sub lbl_mag_read_Click(sender As Object, e As EventArgs)

    End Sub
End Class
