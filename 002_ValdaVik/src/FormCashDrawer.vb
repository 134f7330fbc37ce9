' Edits the cash drawer settings in a dialog form. On load it deletes this code's row from the
' settings table, adds the framework column to the master table if it is missing, and reads the
' master row for the cash drawer code, inserting a default row first if none exists. The row's
' values set the use/not-use radios, the framework radios and port_no. The port_no field carries
' the port as "COMn" between the loaded row, the port dialog, the port label and the save step. On
' confirmed save it writes registry values, updates the master row, then copies or deletes two
' library files according to use and framework, and closes with DialogResult OK.
Imports System.Data.SqlClient
Imports System.IO

Public Class FormCashDrawer

    ''' <summary>
    ''' Detached copy of the master rows for the cash drawer code; set_form_value reads only its
    ''' first row.
    ''' </summary>
    Private dt_initial As DataTable
    ''' <summary>
    ''' Port as "COM" plus digits, or "" when none is chosen; load, the port dialog, the label
    ''' display and the save step all read or set it.
    ''' </summary>
    Private port_no As String = ""

    Private Sub FormCashDrawer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        load_data()
    End Sub

    Private Sub FormCashDrawer_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Puts the initial focus on btn_dummy once the form is visible, instead of on the first
        ' focusable control.
        btn_dummy.Focus()
    End Sub

    '----------------------------------
    ' キャッシュドロア設定値の読み込み
    '----------------------------------
    Private Sub load_data()
        ' Any exception, including one rethrown by initialize, shows its message and returns
        ' before set_form_value, so the controls keep their designer state and dt_initial stays
        ' Nothing.
        Try
            '---------------------------
            ' DBへ接続
            '---------------------------
            Using cn As New SqlConnection(DB.ConnectionString)

                cn.Open()
                Dim cm As SqlCommand = cn.CreateCommand
                Dim sql As String
                Dim dt As DataTable

                '---------------------------
                ' テーブルの初期化
                '---------------------------
                initialize(cm)


                ' initialize has already run on this command, so the codename column exists before
                ' this query, and set_form_value can read it.
                sql = "select * from " + DB.TBL_MASTER + " where " + TBLFLD.f_marbnum + " = " + CStr(CODE.cashdrawer)
                cm.CommandText = sql
                dt = New DataTable
                dt.Load(cm.ExecuteReader)
                ' With no row, a default row is inserted with f_marval '0' and f_note from
                ' port_no_default, leaving codename to its column default; the re-query means dt
                ' has a row afterwards whenever the insert succeeds.
                If (dt.Rows.Count = 0) Then
                    '----------------------------
                    ' マスタにキャッシュドロア設定がない場合登録
                    '----------------------------
                    sql = "insert into " + DB.TBL_MASTER + " (" + TBLFLD.f_marbnum + ", " + TBLFLD.f_marval + ", " + TBLFLD.f_note + ") values(" + CStr(CODE.cashdrawer) + ", '0', '" + port_no_default + "' )"
                    cm.CommandText = sql
                    cm.ExecuteNonQuery()
                    sql = "select * from " + DB.TBL_MASTER + " where " + TBLFLD.f_marbnum + " = " + CStr(CODE.cashdrawer)
                    cm.CommandText = sql
                    dt = New DataTable
                    dt.Load(cm.ExecuteReader)
                End If

                ' The copy stays usable after the connection is disposed.
                Me.dt_initial = dt.Copy


            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try
        ' Reached only when the Try block succeeded; if several rows matched, only the first is
        ' shown.
        set_form_value(Me.dt_initial.Rows(0))
    End Sub

    '----------------------------------
    ' キャッシュドロア設定値の画面反映
    '----------------------------------
    Private Sub set_form_value(ByVal dr_set_value As DataRow)
        ' f_marval is a string such as '0'; CBool turns "0" into False and a nonzero number into
        ' True, and a value it cannot convert throws here, outside load_data's Try.
        If (CBool(dr_set_value(TBLFLD.f_marval))) Then
            rbtn_use.Checked = True
        Else
            rbtn_not_use.Checked = True
        End If
        ' 1 selects PC415 and 2 selects DSM36SUS2; any other value leaves both framework radios as
        ' they were.
        Select Case CInt(dr_set_value(TBLFLD.codename))
            Case 1
                rbtn_pc415.Checked = True
            Case 2
                rbtn_dsm36sus2.Checked = True
        End Select
        ' f_note stores only the digits, so "3" becomes "COM3"; a non-numeric or empty note leaves
        ' the port unset.
        If (IsNumeric(dr_set_value(TBLFLD.f_note))) Then
            port_no = "COM" + CStr(dr_set_value(TBLFLD.f_note))
        Else
            port_no = ""
        End If
        setPortNoTitle(port_no)
    End Sub

    '----------------------------------
    ' テーブルの初期化
    '   フレームワーク区分の列が無い場合は追加する
    '----------------------------------
    Private Sub initialize(ByVal cm As SqlCommand)
        ' Runs on every load and clears the settings-table row (not the master row) for the cash
        ' drawer code.
        Try
            cm.CommandText = "delete from " + DB.TBL_SETTING + " where " + TBLFLD.f_marbnum + " = " + CStr(CODE.cashdrawer)
            cm.ExecuteNonQuery()

            '-------------------
            ' 列名の取得
            '-------------------
            Dim column_names As New List(Of String)
            ' Collects the master table's column names; a name seen twice, for example from
            ' another schema, is kept once.
            cm.CommandText = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME = '" + DB.TBL_MASTER + "'"
            Using reader As SqlDataReader = cm.ExecuteReader
                While reader.Read
                    Dim column_name As String = CStr(reader("COLUMN_NAME"))
                    If Not column_names.Contains(column_name) Then
                        column_names.Add(column_name)
                    End If
                End While
            End Using

            '-------------------
            ' フレームワーク区分の列の追加
            '-------------------
            If Not column_names.Contains(TBLFLD.codename) Then
                ' The not null default 1 fills existing rows with 1, which set_form_value shows as
                ' PC415.
                cm.CommandText = "alter table " + DB.TBL_MASTER + " add " + TBLFLD.codename + " int not null default 1"
                cm.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ' Rethrows only the message, which load_data's Catch then displays.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    '----------------------------------
    ' 保存ボタン押下
    ' キャッシュドロア設定をレジストリとDBに保存する。
    '----------------------------------
    Private Sub btn_ok_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btn_ok.Click

        'メッセージクリア
        CommonModule.EraseNotice()

        '-------------------
        ' 保存確認メッセージ
        '-------------------
        Dim result As DialogResult = MessageBox.Show(MSG.confirm_save, MSG.confirm_save_title, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        ' Everything below runs only on OK; Cancel leaves the form open with nothing saved.
        If result = System.Windows.Forms.DialogResult.OK Then

            ' Registry values are written before the database, so they remain even if the later
            ' update fails.
            CommonModule.SetRegValue(REG.CashDrawer, REG.flag, CStr(If(rbtn_use.Checked, flag.True, flag.False)))
            '---------------
            ' フレームワーク選択の保存
            '---------------
            If rbtn_pc415.Checked Then
                ' PC415 and the case with neither framework checked both store flag.True; only
                ' DSM36SUS2 stores FW_DSM_36SUS2.
                CommonModule.SetRegValue(REG.CashDrawer, REG.framework, flag.True)
            Else
                If rbtn_dsm36sus2.Checked Then
                    CommonModule.SetRegValue(REG.CashDrawer, REG.framework, KBN_FRAMEWORK.FW_DSM_36SUS2)
                Else
                    CommonModule.SetRegValue(REG.CashDrawer, REG.framework, flag.True)
                End If
            End If
            If rbtn_pc415.Checked Then
                ' The PC415 serial port is written only when PC415 is selected; otherwise the
                ' earlier registry value is kept.
                CommonModule.SetRegValue(REG.CashDrawer, REG.RedPC415SerialPort, port_no)
            End If

            '---------------
            ' アプリケーション設定の保存
            '---------------
            If (rbtn_use.Checked) AndAlso (rbtn_pc415.Checked) Then
                ' The application-level cash drawer port is set only when the drawer is used with
                ' PC415, and cleared to "" in every other case.
                CommonModule.SetRegValue(REG.key_app, DB.REG_NAME_PORT_CASHDRAWER, port_no)
            Else
                CommonModule.SetRegValue(REG.key_app, DB.REG_NAME_PORT_CASHDRAWER, "")
            End If
            '-------------------
            ' DBへの保存
            '-------------------
            Try
                '--------------
                ' 更新用SQL文の作成
                '--------------
                Dim sql As New System.Text.StringBuilder
                sql.Append("update " + DB.TBL_MASTER)
                ' f_note is set only for PC415, through the @note parameter; for the other
                ' framework choices the stored note is kept as it was.
                sql.Append(" set " + TBLFLD.f_marval + " = '" + CStr(If(rbtn_use.Checked, flag.True, flag.False)) + "'")

                If (rbtn_pc415.Checked) Then
                    sql.Append(", " + TBLFLD.f_note + " = @note")
                    sql.Append(", " + TBLFLD.codename + " = 1")
                Else
                    If (rbtn_dsm36sus2.Checked) Then
                        sql.Append(", " + TBLFLD.codename + " = 2")
                    Else
                        sql.Append(", " + TBLFLD.codename + " = 1")
                    End If
                End If

                '--------------
                ' 条件
                '--------------
                sql.Append(" where " + TBLFLD.f_marbnum + " = " + CStr(CODE.cashdrawer))

                '--------------
                ' 更新用SQL文の実行
                '--------------
                Using cn As New SqlConnection(DB.ConnectionString)
                    cn.Open()
                    Dim cm As New SqlCommand(sql.ToString, cn)
                    ' Only the digits are stored, e.g. "COM3" becomes "3". An empty port stores
                    ' an empty string instead. set_form_value reads the digits back with a "COM" prefix.
                    cm.Parameters.AddWithValue("@note", CStr(If(port_no = "", "", port_no.Replace("COM", ""))))
                    cm.ExecuteNonQuery()
                End Using

            Catch ex As Exception
                ' On failure it returns before the file step and without setting DialogResult, so
                ' the form stays open.
                MessageBox.Show(MSG.cannot_save_db, MSG.save_erroe_title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End Try

            '----------------------------------
            ' Framework別の設定ファイルコピー
            '----------------------------------
            Dim exePath As String = My.Application.Info.DirectoryPath + CldrPnlConst.FrameWorkChangeConfig
            If (rbtn_use.Checked AndAlso rbtn_dsm36sus2.Checked) Then
                Dim ver As String = New DirectoryInfo(exePath).Parent.FullName + "\"

                Try
                    ' 「PCK7Common.dll」が無い場合コピーする
                    Dim destDllPath As String = exePath + PCK7CommonName
                    ' Copies only when the target is missing; the source file name
                    ' (EnvironmentName) differs from the target name (PCK7CommonName).
                    If Not File.Exists(destDllPath) Then
                        File.Copy(ver + EnvironmentName, destDllPath, True)
                    End If
                Catch ex As Exception
                    ' Registry and database are already saved at this point; returning here skips
                    ' the second copy and leaves the form open.
                    MessageBox.Show("キャッシュドロア設定を一般モードに戻します。" + vbCrLf _
                                   + ex.Message, "ファイルコピーエラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End Try

                Try
                    ' 「System.Windows.Controls.Data.Input.Design.dll」が無い場合コピーする
                    Dim destDllPath As String = exePath + SystemWindowsName
                    If Not File.Exists(destDllPath) Then
                        File.Copy(ver + FormsName, destDllPath, True)
                    End If
                Catch ex As Exception
                    MessageBox.Show("キャッシュドロア設定を一般モードに戻します。" + vbCrLf _
                                   + ex.Message, "ファイルコピーエラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End Try
            Else
                ' When the drawer is unused or DSM36SUS2 is not chosen, both copied files are
                ' removed if present; deletion errors are ignored so the form still closes.
                Try
                    Dim destDllPath As String = exePath + PCK7CommonName
                    If File.Exists(destDllPath) Then
                        File.Delete(destDllPath)    ' 削除
                    End If
                Catch ex As Exception
                End Try

                Try
                    Dim destDllPath As String = exePath + SystemWindowsName
                    If File.Exists(destDllPath) Then
                        File.Delete(destDllPath)    ' 削除
                    End If
                Catch ex As Exception
                End Try
            End If

            '画面を閉じる
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        ' Closes the modal form without saving anything.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub rbtn_use_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtn_use.CheckedChanged
        ' Enables only; disabling is done by rbtn_not_use's handler, and each switch between the
        ' two radios fires both handlers.
        If rbtn_use.Checked = True Then
            pnl_cash_drawer.Enabled = True
        End If
    End Sub

    Private Sub rbtn_not_use_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtn_not_use.CheckedChanged
        If rbtn_not_use.Checked = True Then
            pnl_cash_drawer.Enabled = False
        End If
    End Sub

    Private Sub btn_devmgmt_Click(sender As System.Object, e As System.EventArgs) Handles btn_devmgmt.Click
        '-------------------------------------------
        ' デバイスマネージャを開く
        '-------------------------------------------
        System.Diagnostics.Process.Start(DEVICE_MANAGER)
    End Sub

    Private Sub rbtn_pc415_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtn_pc415.CheckedChanged
        ' The port selection panel is shown only for PC415, the only framework whose port is
        ' saved.
        If rbtn_pc415.Checked = True Then
            pnl_port.Visible = True
        Else
            pnl_port.Visible = False
        End If
    End Sub

    Private Sub btn_port_Click(sender As System.Object, e As System.EventArgs) Handles btn_port.Click

        ' The dialog starts from the current port; on OK the old conflict warning is hidden before
        ' setPortNoTitle may show a new one.
        Dim DlgPortNoSetting As New DialogPortNoSetting(port_no)
        If DlgPortNoSetting.ShowDialog(Me) = DialogResult.OK Then
            Dim port_no_select As String = DlgPortNoSetting.port_no_select
            port_no = port_no_select
            lbl_port_no_warn.Visible = False
            setPortNoTitle(port_no)
        End If
    End Sub

    ' 通信ポートの表示
    ' port_no:通信ポート
    ' lbl_port_no に通信ポートの状態を表示する
    Private Sub setPortNoTitle(ByVal port_no As String)
        ' Three outcomes: empty shows not_choose in gray; a port found among the available serial
        ' ports shows in black and is checked for conflicts; any other port shows with
        ' cannot_choose in gray and is not checked.
        If port_no = "" Then
            lbl_port_no.Text = MSG.not_choose
            lbl_port_no.ForeColor = Color.Gray
            Return
        Else
            ' 通信ポートの存在の確認
            If CommonModule.GetAvailableSerialPort().Contains(port_no) Then
                lbl_port_no.Text = port_no
                lbl_port_no.ForeColor = Color.Black
                Call setPortNotice(port_no, lbl_port_no)
            Else
                lbl_port_no.Text = port_no + MSG.cannot_choose
                lbl_port_no.ForeColor = Color.Gray
                Return
            End If
        End If
    End Sub

    ' 通信ポートが他の機器で使用中か確認し、警告を表示する
    ' port_no_coom 通信ポート
    ' lbl_target 通信ポートを表示するラベル
    Private Sub setPortNotice(ByVal port_no_coom As String, ByVal lbl_target As Label)
        ' Stays "" if the printer query fails or returns no row.
        Dim port_no_tporinteroim As String = ""
        Try
            ' レポートプリンタの通信ポートの取得
            Dim dt_seitekikanriprazaku As New DataTable
            Using sda_seitekikanriprazaku As New SqlDataAdapter("select * from " + DB.TBL_PRINTER + " where " + TBLFLD.f_marbnum + " = " + CStr(CODE.reportprinter), DB.ConnectionString)
                sda_seitekikanriprazaku.Fill(dt_seitekikanriprazaku)
            End Using
            ' 取得できた値の有無の確認
            If dt_seitekikanriprazaku.Rows.Count > 0 Then
                ' A DBNull note becomes "", like a missing row.
                port_no_tporinteroim = If(IsDBNull(dt_seitekikanriprazaku.Rows(0).Item(TBLFLD.f_note)), "", CStr(dt_seitekikanriprazaku.Rows(0).Item(TBLFLD.f_note)))
            End If
        Catch ex As Exception
        End Try

        ' カスタマーディスプレイの通信ポート
        Dim port_no_custdisp As String = CommonModule.GetRegValue(REG.ptr_app, DB.REG_NAME_PORT_CUSTDISP, "")
        ' シリアルポイントの通信ポート
        Dim port_no_serialpoint As String = CommonModule.GetRegValue(REG.key_app, DB.REG_NAME_PORT_ND1, "")
        Dim port_no_serialpoint_nd2 As String = CommonModule.GetRegValue(REG.key_app, DB.REG_NAME_PORT_ND2, "")

        ' The first matching Case wins, in this order. Example: with the printer on "COM2" and the
        ' customer display on "COM3", port "COM3" skips the printer case and reaches the customer
        ' display case. If both used "COM3", only the printer warning would show.
        Select Case port_no_coom
            Case ""
                lbl_target.Text = "未選択"
            Case port_no_tporinteroim
                ' 使用中通知
                lbl_port_no_warn.Text = "レポートプリンタで使用中です。"
                lbl_port_no_warn.Visible = True
            Case port_no_custdisp
                ' カスタマーディスプレイを使用する場合のみ使用中通知
                If CommonModule.GetRegValue(REG.ptr_app, REG.flag, flag.False) = flag.True Then
                    lbl_port_no_warn.Text = "カスタマーディスプレイで使用中です。"
                    lbl_port_no_warn.Visible = True
                End If

            Case port_no_serialpoint, port_no_serialpoint_nd2
                Dim serial_point_used As Boolean = False
                ' シリアルポイントの設定存在してるか
                Using cn As New SqlConnection(DB.ConnectionString)
                    Try
                        cn.Open()
                        ' A count above zero becomes True; a failed query leaves serial_point_used
                        ' False, so no warning is shown.
                        serial_point_used = CBool(New SqlCommand("select count(*) from " + DB.MST_ND + " where " + TBLFLD.f_marbnum + " = " + CStr(CODE.cashdrawer), cn).ExecuteScalar())
                    Catch ex As Exception
                    End Try
                End Using
                If serial_point_used Then
                    ' 使用中通知
                    lbl_port_no_warn.Text = "シリアルポイントで使用中です。"
                    lbl_port_no_warn.Visible = True
                End If
        End Select

    End Sub

End Class
