' Shows a modal settings dialog for three contact-form options, loaded from and saved to the print
' settings table named by DB.MST_PRT_SETTING. On load, iniDisp fills a DataTable, copies the first
' row's columns into checkboxes and text boxes, and wires focus, colour and Enter-key handlers. OK
' asks for confirmation, then runs one UPDATE statement built by executeSQL from the current
' control values. The dialog hides its owner form once shown and shows it again when closing, so
' it must be opened with an owner.
Imports Peaks.Common64.Common64

Public Class DialogPvntKyokenCo

    '### 20140912 GUI改善------------------------------------START
    Private ReadOnly BIKO As String = My.Resources.sys_common_kyoken_title
    Private ReadOnly AB_TITLE As String = My.Resources.sys_common_ab_title
    '### 20140912 GUI改善------------------------------------E N D

    Private ReadOnly dt_prt_type As New DataTable


    '### 20140912 GUI改善------------------------------------START
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub DialogPvntKyoken_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call iniDisp()
    End Sub

    ''' <summary>
    ''' If the query fails, the table is empty, or a column is DBNull (CBool and CStr then throw),
    ''' the error is shown and OK is disabled, so bad data can't be written back; any handlers after
    ''' the failing step stay unattached.
    ''' </summary>
    Private Sub iniDisp()
        Try
            Using da As New SqlClient.SqlDataAdapter(My.Resources.PvntKyokenDisp & DB.MST_PRT_SETTING, ClsConst.CONN_STR_1)
                da.Fill(dt_prt_type)
            End Using

            ' Rows(0) throws on an empty result, which the Catch below handles.
            Dim dr As DataRow = dt_prt_type.Rows(0)
            ' Setting Checked here raises the CheckedChanged handlers only when the value differs
            ' from the designer's initial state, so the panels' Enabled state follows the data
            ' only in that case.
            cbx_co.Checked = CBool(dr(My.Resources.jissi_type_0)) 'キャンセル連絡票
            tbx_co.Text = CStr(dr(My.Resources.jissi_hosoku_0)) 'キャンセル連絡票
            tbx_postpone_title.Text = CStr(dr(My.Resources.jissi_type_1)) '仮置き連絡票
            cbx_postpone_co.Checked = CBool(dr(My.Resources.jissi_hosoku_1)) '仮置き連絡票
            tbx_postpone_co.Text = CStr(dr(My.Resources.jissi_yobi_1)) '仮置き連絡票
            cbx_collective.Checked = CBool(dr(My.Resources.jissi_type_2)) '代理入力用
            tbx_collective.Text = CStr(dr(My.Resources.jissi_yobi_2)) '代理入力用

            ' Handlers are attached after the values are loaded, so filling the boxes does not go
            ' through TextBoxTextChangedCheck.
            AddHandler tbx_co.Enter, AddressOf ChangeControlBackColor_Enter
            AddHandler tbx_co.Enter, AddressOf BeforeInput
            AddHandler tbx_co.Leave, AddressOf ChangeControlBackColor_Leave
            ' Enter moves focus instead of being typed: tbx_co jumps to tbx_collective,
            ' tbx_postpone_title to tbx_postpone_co, tbx_postpone_co to tbx_collective, and
            ' tbx_collective to the button panel.
            AddHandler tbx_co.KeyPress, _
                     Sub(sender As Object, e As KeyPressEventArgs)
                         If (e.KeyChar = ChrW(Keys.Enter)) Then
                             e.Handled = True
                             Call Me.tbx_collective.Focus()
                         End If
                     End Sub

            AddHandler tbx_co.TextChanged, AddressOf TextBoxTextChangedCheck
            tbx_co.ImeMode = ImeMode.Hiragana

            AddHandler tbx_postpone_title.Enter, AddressOf ChangeControlBackColor_Enter
            AddHandler tbx_postpone_title.Enter, AddressOf BeforeInput
            AddHandler tbx_postpone_title.Leave, AddressOf ChangeControlBackColor_Leave
            AddHandler tbx_postpone_title.TextChanged, AddressOf TextBoxTextChangedCheck

            AddHandler tbx_postpone_title.KeyPress, _
                Sub(sender As Object, e As KeyPressEventArgs)
                    If (e.KeyChar = ChrW(Keys.Enter)) Then
                        e.Handled = True
                        Call Me.tbx_postpone_co.Focus()
                    End If
                End Sub
            tbx_postpone_title.ImeMode = ImeMode.Hiragana

            AddHandler tbx_postpone_co.Enter, AddressOf ChangeControlBackColor_Enter
            AddHandler tbx_postpone_co.Enter, AddressOf BeforeInput
            AddHandler tbx_postpone_co.Leave, AddressOf ChangeControlBackColor_Leave
            ' Two KeyPress handlers run in the order added: TextBox_KeyPress_Doubler first, then
            ' the Enter lambda below.
            AddHandler tbx_postpone_co.KeyPress, AddressOf TextBox_KeyPress_Doubler
            AddHandler tbx_postpone_co.TextChanged, AddressOf TextBoxTextChangedCheck
            AddHandler tbx_postpone_co.KeyPress, _
                Sub(ByVal sender As Object, ByVal e As KeyPressEventArgs)
                    If (e.KeyChar = ChrW(Keys.Enter)) Then
                        e.Handled = True
                        Call Me.tbx_collective.Focus()
                    End If
                End Sub
            tbx_postpone_co.ImeMode = ImeMode.Hiragana

            AddHandler tbx_collective.Enter, AddressOf ChangeControlBackColor_Enter
            AddHandler tbx_collective.Enter, AddressOf BeforeInput
            AddHandler tbx_collective.Leave, AddressOf ChangeControlBackColor_Leave
            ' Unlike the other boxes, tbx_collective gets no TextChanged check and no IME mode
            ' here.
            AddHandler tbx_collective.KeyPress, _
                Sub(sender As Object, e As KeyPressEventArgs)
                    If (e.KeyChar = ChrW(Keys.Enter)) Then
                        e.Handled = True
                        Call Me.pnl_btns.Focus()
                    End If
                End Sub

        Catch ex As Exception
            ' Only the exception text is shown; the dialog stays open with OK disabled, so Cancel
            ' is the way out.
            MessageBox.Show(ex.Message)
            btn_ok.Enabled = False
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Focusing a dummy button keeps the first text box from entering edit mode, and its Enter
    ''' handlers from firing, as soon as the dialog appears.
    ''' </summary>
    Private Sub frmPvntKyoken_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call btn_dummy.Focus()
        ' Pending messages are processed so the dialog is painted before the owner is hidden.
        Call Application.DoEvents()
        ' Throws if the dialog was shown without an owner; FormClosing reverses this.
        Me.Owner.Visible = False
    End Sub
    '### 20140912 GUI改善------------------------------------E N D

    Private Sub DialogPvntKyoken_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Runs on every close path, OK, Cancel or the window's close box.
        Me.Owner.Visible = True

    End Sub

    '### 20140912 GUI改善------------------------------------START
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'ケアマネジャー事業所 入力チェックなし 2016/5/12
        EraseNotice()
        ' Button2 makes No the default, so pressing Enter on the prompt does not save.
        If MessageBox.Show(My.Resources.kakunin_hors, My.Resources.FORM_TITLE_cfm, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try

                ' The connection is opened for this one statement and disposed by Using even when
                ' ExecuteNonQuery throws.
                Using cn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                    'DBアクセスの開始
                    cn.Open()
                    Dim updateDatas = cn.CreateCommand
                    '----------更新処理
                    updateDatas.CommandText = executeSQL()
                    ' The affected-row count is not checked; an UPDATE that matches no rows still
                    ' closes with OK.
                    updateDatas.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                ' Exit Sub leaves DialogResult unset, so the dialog stays open with the user's
                ' edits for another try or Cancel.
                MessageBox.Show(My.Resources.kyoken_hensh_er & ex.Message, My.Resources.powerDisp, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            ' Setting DialogResult closes the modal dialog and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without writing; edits made in the dialog are discarded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cbx_co_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_co.CheckedChanged
        ' The remark panel is editable only while its option is checked; the unchecked text is
        ' still saved by executeSQL.
        pnl_co.Enabled = cbx_co.Checked
    End Sub

    Private Sub btn_co_set_init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_co_set_init.Click
        ' Moving focus runs the box's Enter handlers, so the reset text is shown with the same
        ' highlight as manual entry.
        tbx_co.Text = BIKO
        tbx_co.Focus()
    End Sub

    Private Sub cbx_postpone_co_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_postpone_co.CheckedChanged
        pnl_postpone_co.Enabled = cbx_postpone_co.Checked
    End Sub

    Private Sub btn_postpone_co_set_init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_postpone_co_set_init.Click
        tbx_postpone_co.Text = AB_TITLE
        tbx_postpone_co.Focus()
    End Sub

    Private Sub cbx_collective_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_collective.CheckedChanged
        ' Same rule as the other checkboxes, applied to the text box alone rather than a panel.
        tbx_collective.Enabled = cbx_collective.Checked
    End Sub

#Region "method"

    ''' <summary>
    ''' DBへの書込み文の成形 SQL
    ''' </summary>
    ''' <returns>SQL</returns>
    ''' <remarks></remarks>
    Private Function executeSQL() As String
        ' One UPDATE is assembled from resource fragments in the fixed order type 0, type 2, type
        ' 1; checkbox flags become 1 or 0, and each text has every single quote doubled so it
        ' stays inside its SQL literal, e.g. it's becomes it''s.
        Dim sqlTxt As New System.Text.StringBuilder
        '--update MST_PRT_SETTING
        sqlTxt.Append(My.Resources.PvntKyokenTourokU_ & DB.MST_PRT_SETTING & My.Resources.PvntKyokenTourokU_2)
        '--type = 0 jissi_type キャンセル連絡票使用:チェック有:1　無:0
        sqlTxt.Append(My.Resources.jissi_type_3 & If(cbx_co.Checked, 1, 0))
        '--type = 0 jissi_hosoku キャンセル連絡票備考
        sqlTxt.Append(My.Resources.jissi_hosoku_2 & tbx_co.Text.Replace("'", "''") & My.Resources.daiiti_comma)

        '--type = 2 jissi_type
        sqlTxt.Append(My.Resources.jissi_type_5 & If(cbx_collective.Checked, 1, 0))
        '--type = 2 jissi_yobi
        sqlTxt.Append(My.Resources.yobi_2 & tbx_collective.Text.Replace("'", "''") & My.Resources.daiiti_comma)

        '--type = 1 jissi_type
        sqlTxt.Append(My.Resources.jissi_type_4 & tbx_postpone_title.Text.Replace("'", "''") & My.Resources.daiiti_comma)
        '--type = 1 jissi_hosoku
        sqlTxt.Append(My.Resources.hosoku_1 & If(cbx_postpone_co.Checked, 1, 0))
        '--type = 1 jissi_yobi
        sqlTxt.Append(My.Resources.yobi_1 & tbx_postpone_co.Text.Replace("'", "''") & My.Resources.daiiti_comma)
        ' The closing WHERE fragment chooses which rows the statement changes, so all three
        ' settings are written by this single statement.
        sqlTxt.Append(My.Resources.WHERE_type_2)
        ' Called only from btn_ok_Click, after the user confirms, so it reads the controls as they
        ' are at that moment.
        Return sqlTxt.ToString
    End Function

#End Region
    '### 20140912 GUI改善------------------------------------E N D
End Class
