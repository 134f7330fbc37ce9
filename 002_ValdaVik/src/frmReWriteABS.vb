''' <summary>
''' Prints the text of txtPrintText onto a card and then ejects it, driving the external routines
''' setCardInReWriteABS, setPrintReWriteABS and cardOutReWriteABS and branching on their numeric
''' return codes. SetDispReWriteABS maps a status key to which of the write, cancel and close
''' buttons are enabled, and each stage of a write calls it. The cancel button only sets the shared
''' RWCancel flag, which each write clears first. Closing the form releases the DLL resources when
''' DLLActiveFlag is set.
''' </summary>
Public Class frmReWriteABS

    Private Sub frmReWriteABS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        ' Starts in the idle state, with write and close enabled and cancel disabled.
        Call SetDispReWriteABS(STS_INFO)

        lblRWmsg_0.Text = ""
        lblRWmsg_1.Text = ""

    End Sub

    Private Sub frmReWriteABS_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'DLL利用中のときは、USBから抜かれたときにエラーが出ないよう
        'DLLで使用しているリソースを解放する
        If DLLActiveFlag = True Then
            CRWTerminate()
            ' Clearing the flag means CRWTerminate runs at most once until the flag is set again.
            DLLActiveFlag = False
        End If
    End Sub
    ''' <summary>
    ''' A key that matches no branch leaves the buttons as they are; the error-end and warning keys
    ''' both disable all three.
    ''' </summary>
    Private Sub SetDispReWriteABS(ByRef stsKey As String)

        If stsKey = STS_INFO Then
            cmdWrite.Enabled = True
            cmdRWCancel.Enabled = False
            cmdRwClose.Enabled = True
        ElseIf stsKey = STS_PREPARING Then
            cmdWrite.Enabled = False
            cmdRWCancel.Enabled = True
            cmdRwClose.Enabled = False
        ElseIf stsKey = STS_ERR_END Then
            cmdWrite.Enabled = False
            cmdRWCancel.Enabled = False
            cmdRwClose.Enabled = False
        ElseIf stsKey = STS_WARNING Then
            cmdWrite.Enabled = False
            cmdRWCancel.Enabled = False
            cmdRwClose.Enabled = False
        End If

    End Sub


    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        Dim Ret As Integer
        Dim RetryFlg As Boolean
        Dim DebugMode As Boolean
        Dim ABSBeforeBroadCardNo As String : ABSBeforeBroadCardNo = "" '異常終了後のカード再送時にスキップする通番

        ' Reset so that a cancel from an earlier run does not carry into this one.
        RWCancel = False

        Dim BroadCardNo As String
        Dim DataBuf As String
        Dim PaperKind As Short

        ' Only cancel stays enabled, so a second write or a close cannot start while this one
        ' runs.
        Call SetDispReWriteABS(STS_PREPARING)

        lblRWmsg_0.Text = "カード止にてお待ち下さい"
        lblRWmsg_1.Text = ""

        ' Repaints the labels before the blocking calls that follow.
        Application.DoEvents()

        '印字再開時の通番の保存
        Ret = setCardInReWriteABS(ABSBeforeBroadCardNo)

        ' Only a return of 0 goes on to printing, after first disabling every button. A return of
        ' -1 shows a restart message and restores the idle buttons. A return of -99 hides the
        ' form. Any other value exits with the buttons left in the preparing state.
        If Ret = -1 Then
            lblRWmsg_0.Text = "再起動が必要です"
            lblRWmsg_1.Text = ""
            Application.DoEvents()
            Call SetDispReWriteABS(STS_INFO)
            Exit Sub
        ElseIf Ret = 0 Then
            Call SetDispReWriteABS(STS_ERR_END)
        ElseIf Ret = -99 Then
            Me.Hide()
            Exit Sub
        Else
            Exit Sub
        End If

        RetryFlg = True
        DebugMode = False
        If DebugMode = True Then
            RetryFlg = True '<--- debug
        End If

        BroadCardNo = "BROADCARDNO"

        If RetryFlg = False And BroadCardNo <> ABSBeforeBroadCardNo Then
            Ret = cardOutReWriteABS(lblRWmsg_0, lblRWmsg_1)

            lblRWmsg_0.Text = ""
            lblRWmsg_1.Text = "カード内の通番と中止時印字通番が一致しています。" & vbCr & _
                              "印字を行わず排出しました"

            Application.DoEvents()

            Call SetDispReWriteABS(STS_INFO)
            Exit Sub
        End If


        lblRWmsg_0.Text = ""
        lblRWmsg_1.Text = "印字中です　しばらくお待ち下さい"

        Application.DoEvents()

        ' The default cursor comes back as soon as the print call returns.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' DataBuf用意
        DataBuf = txtPrintText.Text

        If DebugMode = True Then
            BroadCardNo = ""
            DataBuf = STR_SKIP_BROADCDNO '固定印字
        End If

        PaperKind = 1
        Ret = setPrintReWriteABS(PaperKind, BroadCardNo, DataBuf)

        System.Windows.Forms.Cursor.Current = Cursors.Default

        ' On a return of 1 the card is ejected, the idle buttons are restored and the form hides.
        ' On -99 the form only hides. Any other value keeps the buttons as they were set before
        ' printing.
        If Ret = 1 Then
            Ret = cardOutReWriteABS(lblRWmsg_0, lblRWmsg_1)
            lblRWmsg_0.Text = ""
            lblRWmsg_1.Text = "印字が完了しました　カード取出し口を確認して下さい"
            Application.DoEvents()

            Call SetDispReWriteABS(STS_INFO)

            Me.Hide()

        ElseIf Ret = -99 Then

            Me.Hide()
        End If

    End Sub


    Private Sub cmdRWCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRWCancel.Click
        ' Only raises the shared flag; this handler stops nothing by itself.
        RWCancel = True
    End Sub

    Private Sub cmdRwClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRwClose.Click

        Me.Hide()
        ' Closing raises FormClosed, which releases the DLL when it is active.
        Me.Close()

    End Sub
End Class
