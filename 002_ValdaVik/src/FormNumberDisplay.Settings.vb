' Loads the number-display settings from the first row of a settings table into the form on Load,
' lets the user edit them, and on OK writes them back with one SQL command text built from the
' control values. The product type sets cantChange, which decides whether the UDP send group can
' be edited; when it cannot, UDP is forced to "not send". The UDP port is held to 49152–65535 in
' three places: on load, on leaving the port box, and on OK. getDisplayTime and setDisplayTime
' translate the display-time combo index to seconds and back, so their tables must stay in step. A
' separate button runs an external utility, passing it the computer name, the UDP flag and the
' port.
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    '▽ 200108
    Private cantChange As Boolean
    ''' <summary>
    ''' Stays False until initializeInput has finished, so checking the UDP radio while loading does
    ''' not pop the update warning; only later changes do.
    ''' </summary>
    Private firstLoad As Boolean
    Private receivedPortNum As String

#Region "初期表示処理関連"
    Private Sub btn_ud_utility_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ud_utility.Click
        ' The utility must sit under the startup folder; if the file is missing, a warning is
        ' shown and nothing is launched.
        Dim utilPath As String = Application.StartupPath & ap.gze()
        If Not IO.File.Exists(utilPath) Then
            MessageBox.Show(utilPath & ap.gzf(), ap.exy(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' Takes the current control values, even if they have not been saved with OK.
        Dim useUdp As Boolean = rbtn_UDP_send.Checked
        Dim portNum As String = tbx_UDP_port_no.Text
        Try
            Me.Cursor = Cursors.WaitCursor
            Using p As New Process
            p.StartInfo.FileName = utilPath
            ' The UDP flag uses the same ap.bhs/ap.bhr token pair that the OK handler writes to
            ' the database.
            p.StartInfo.Arguments = String.Concat({ap.bes(), My.Computer.Name, ap.fmr(), If(useUdp, ap.bhs, ap.bhr), ap.fmr(), portNum, ap.bes()})
            p.Start()
            ' Blocks the UI thread until the utility exits; the Finally restores the cursor on
            ' both success and failure.
            p.WaitForExit()
            End Using
        Catch ex As Exception
            'Process() 失敗
            MessageBox.Show(ex.Message, ap.exy(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub FormNumberDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '▽ 200108
        Dim p As W.ad.ProductType = W.bcd()
        If p = W.ad.ProductType.None OrElse p = W.ad.ProductType.Lite OrElse p = W.ad.ProductType.Trial Then
            cantChange = False
        Else
            cantChange = True
        End If
        ' Must run after cantChange is set, because it chooses which UDP controls are enabled.
        Call initializeInput()
    End Sub

    Private Sub initializeInput()

        'ポート番号欄は数値のみ入力
        AddHandler tbx_UDP_port_no.KeyPress, AddressOf W.InputControlNumeric
        '全角入力にしたところでシャープや[は半角入力される
        tbx_UDP_port_no.ImeMode = Windows.Forms.ImeMode.Disable

        ' Defaults used when the table has no row: lightbox off, 30 seconds, 7 history entries, no
        ' UDP, and an empty port that the range check below replaces.
        Dim useNumDispLightbox As Boolean = False
        Dim dispTime As Integer = 30
        Dim hisNum As Integer = 7
        Dim useUdp As Boolean = False
        Dim portNumStr As String = ""
        Try
            '画面表示
            Using con As New SqlConnection(W.ClsConst.CONN_STR_1)
                con.Open()
                Dim cmd As SqlCommand = con.CreateCommand()
                cmd.CommandText = ap.gzl() & W.ClsConst.MST_ND & ap.bcv()
                Using dt1 As New DataTable
                    ' Only row 0 is read; any further rows are ignored.
                    dt1.Load(cmd.ExecuteReader())
                    If dt1.Rows.Count > 0 Then
                        Dim dr As DataRow = dt1.Rows(0)
                        ' A DBNull or wrong-typed column makes these conversions throw, which
                        ' lands in the Catch below.
                        useNumDispLightbox = CBool(dr(ap.gzm()))
                        dispTime = CInt(dr(ap.gzn()))
                        hisNum = CInt(dr(ap.gzo()))
                        useUdp = CBool(dr(ap.eby()))
                        portNumStr = CStr(dr(ap.eca()))
                    End If
                    dt1.Clear()
                    dt1.Dispose()
                End Using
            End Using

            'ポート番号の取得に失敗してもデフォルト値で割り当てる
            If (Not IsNumeric(portNumStr) OrElse Integer.Parse(portNumStr) < 49152 OrElse Integer.Parse(portNumStr) > 65535) Then
                portNumStr = (ap.gzp())
            End If

            '画面表示項目をセット
            If useNumDispLightbox Then
                rbtn_use_nd.Checked = True
            Else
                rbtn_not_use_nd.Checked = True
            End If

            '表示時間のセット
            setDisplayTime(dispTime)

            '履歴数のセット
            If hisNum < 1 OrElse hisNum > 10 Then
                cbbx_history.SelectedIndex = 6  '=7件
            Else
                ' The combo lists counts 1–10 in order, so index = count − 1; OK reverses this
                ' with SelectedIndex + 1.
                cbbx_history.SelectedIndex = hisNum - 1
            End If

            If (Me.cantChange) Then
                'UDP送信
                gbx_UDP.Enabled = True
                If useUdp Then
                    rbtn_UDP_send.Checked = True
                Else
                    rbtn_UDP_not_send.Checked = True
                End If
                'UDPポート
                tbx_UDP_port_no.Text = portNumStr
            Else
                ' Here the stored UDP flag and port are not shown, and saving with OK writes "not
                ' send".
                gbx_UDP.Enabled = False
                rbtn_UDP_not_send.Checked = True
            End If

        Catch ex As Exception
            ' After an error only the lightbox radio is reset; controls set before the exception
            ' keep their values.
            MessageBox.Show(W.ap.gzq & ex.Message, W.ap.ben, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            'エラー時は、規定値を表示
            rbtn_not_use_nd.Checked = True
        End Try

        ' Set on the error path too, so the warning dialog is armed either way.
        Me.firstLoad = True

    End Sub

#End Region

#Region "更新処理関連"

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        Try
            Dim useNumDispLightbox As Boolean = rbtn_use_nd.Checked
            Dim dispTime As Integer = getDisplayTime()
            Dim historyNum As Integer = cbbx_history.SelectedIndex + 1
            Dim useUdp As Boolean = rbtn_UDP_send.Checked
            ' Non-numeric text throws here; the Catch shows the message, and the form stays open
            ' unsaved.
            Dim portNum As Integer = Integer.Parse(tbx_UDP_port_no.Text)

            If Me.cantChange Then
                ' The range is checked only when the UDP group is editable.
                If portNum < 49152 OrElse portNum > 65535 Then
                    MessageBox.Show(ap.gzd(), ap.fqi(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            End If

            Dim diologNumDispConfirm As DialogNumDispConfirm = New DialogNumDispConfirm(Me.cantChange)
            Dim resultDg = diologNumDispConfirm.ShowDialog(Me)
            ' Any answer other than Yes leaves the form open with nothing written.
            If resultDg <> DialogResult.Yes Then
                Return
            End If

            ' One command: prefix and table name, five column assignments, then ap.bcv(), the same
            ' suffix the load query ends with.
            Dim sbi As New StringBuilder
            sbi.AppendLine(ap.bgc() & W.ClsConst.MST_ND)
            sbi.AppendLine(ap.gzg() & If(useNumDispLightbox, ap.bhs, ap.bhr))
            sbi.AppendLine(ap.gzh() & CStr(dispTime))
            sbi.AppendLine(ap.gzi() & historyNum)
            sbi.AppendLine(ap.gzj() & If(useUdp, ap.bhs, ap.bhr))
            sbi.AppendLine(ap.gzk() & CStr(portNum) & ap.bcr())
            sbi.Append(ap.bcv())
            Using con As New SqlConnection(W.ClsConst.CONN_STR_1)
                con.Open()
                Dim cmd As SqlCommand = con.CreateCommand()
                cmd.CommandText = sbi.ToString
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try

        ' Set only after the write succeeds; this closes the modal form with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

    Private Sub rbtn_UDP_send_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_UDP_send.CheckedChanged
        If rbtn_UDP_send.Checked Then
            pnl_UDP.Enabled = True
            ' Shown only for user changes after loading; see firstLoad.
            If firstLoad Then
                Using dialogUpdateWarn As New DialogNumDispUpdWarn
                    dialogUpdateWarn.ShowDialog(Me)
                End Using
            End If
        End If
    End Sub

    Private Sub rbtn_UDP_not_send_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_UDP_not_send.CheckedChanged
        If rbtn_UDP_not_send.Checked Then
            ' Disabling the panel stops the port box from being entered, so its Leave check cannot
            ' run while UDP is off.
            pnl_UDP.Enabled = False
        End If
    End Sub

    Private Sub cbx_UDP_port_no_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_UDP_port_no.CheckedChanged
        ' Enables the port panel only while the checkbox is checked.
        If Me.cbx_UDP_port_no.Checked Then
            pnl_UDP_port_no.Enabled = True
        Else
            pnl_UDP_port_no.Enabled = False
        End If
    End Sub

    Private Sub rbtn_use_nd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_use_nd.CheckedChanged
        If rbtn_use_nd.Checked Then
            ' The display time and history settings can be edited only while the lightbox is in
            ' use.
            pnl_nd_setting.Enabled = True
        End If
    End Sub

    Private Sub rbtn_not_use_nd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_not_use_nd.CheckedChanged
        If rbtn_not_use_nd.Checked Then
            pnl_nd_setting.Enabled = False
        End If
    End Sub

    Private Function getDisplayTime() As Integer
        ' For example, index 2 gives 15 seconds; no selection (−1) or an unknown index gives 30.
        Dim result As Integer = 30
        Select Case cbbx_disp_time.SelectedIndex
            Case 0
                result = 5
            Case 1
                result = 10
            Case 2
                result = 15
            Case 3
                result = 20
            Case 4
                result = 30
            Case 5
                result = 45
            Case 6
                result = 60
            Case Else
                result = 30
        End Select
        Return result
    End Function

    Private Sub setDisplayTime(ByVal time As Integer)
        ' Values not in the table, such as 25, select index 4, so the next OK saves 30.
        Select Case time
            Case 5
                cbbx_disp_time.SelectedIndex = 0
            Case 10
                cbbx_disp_time.SelectedIndex = 1
            Case 15
                cbbx_disp_time.SelectedIndex = 2
            Case 20
                cbbx_disp_time.SelectedIndex = 3
            Case 30
                cbbx_disp_time.SelectedIndex = 4
            Case 45
                cbbx_disp_time.SelectedIndex = 5
            Case 60
                cbbx_disp_time.SelectedIndex = 6
            Case Else
                cbbx_disp_time.SelectedIndex = 4
        End Select
    End Sub
    '▼ 200221 ADD START
    Private Sub tbx_UDP_port_no_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_UDP_port_no.Enter
        tbx_UDP_port_no.ImeMode = Windows.Forms.ImeMode.Disable
        ' Records the text on entry; nothing in this file reads it back.
        receivedPortNum = tbx_UDP_port_no.Text
    End Sub

    Private Sub tbx_UDP_port_no_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_UDP_port_no.Leave
        Dim val As String = tbx_UDP_port_no.Text
        ' For example, "49151" or an empty box shows the range message, and the text is reset to
        ' the default port.
        If (Not IsNumeric(val) OrElse Integer.Parse(val) < 49152 OrElse Integer.Parse(val) > 65535) Then
            MessageBox.Show(ap.gzd(), ap.fqi(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.tbx_UDP_port_no.Text = (ap.gzp)
            Return
        End If
        tbx_UDP_port_no.ImeMode = Windows.Forms.ImeMode.Disable
    End Sub
    '▲ 200221 ADD END

End Class
