' Lets the user edit one corner's rewrite-card print settings and save them to the database. On
' load and on cancel, Init reads the corner and port tables, inserting default corner settings
' first when the first row's label kind is 1. SetRowToControls then copies the first corner row
' into the radio buttons, combo boxes and density spinners. On OK, the control values are read
' back and several generated SQL statements run in one transaction. The m_attention field carries
' the attention text from loading through to validation and saving.
Partial Public Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '項目位置表示制御処理
        pnl_repf100_prtsetting.Location = pnl_absv31_prtsetting.Location

        ' The same routine also handles btn_cancel.Click, so cancelling reloads everything from
        ' the database and discards unsaved edits.
        Init()

    End Sub

    Private Sub Init() Handles btn_cancel.Click

        'コーナーのセットアップ

        Common.SetC1FlexGridBase(c1fg_co)

        'DBから、コーナー一覧を持ってくる　セットアップ
        Dim sqlAdapt As New System.Data.SqlClient.SqlDataAdapter( _
            sqls.SELECT_FROM & DbInfo.TableCorner, DbInfo.ConnectionString)

        ' Fill adds rows to dt_co, and only row 0 is used afterwards.
        sqlAdapt.Fill(dt_co)
        sqlAdapt.Dispose()

        ' Rows(0) needs the corner table to hold at least one row. An empty table raises an
        ' exception here, before the Try block.
        If CInt(dt_co.Rows(0).Item(sqls.name_list.label_kind)) = 1 Then

            ' Any failure in this block is reported and Init stops.
            Try

                'デフォルトコーナーを登録する
                Using SqlConnection1 As New SqlClient.SqlConnection(DbInfo.ConnectionString)
                    ' The default-settings command runs in its own connection and is not part of
                    ' any transaction, so it stays applied even if the reload below fails.
                    SqlConnection1.Open()
                    Dim cmd As SqlClient.SqlCommand = SqlConnection1.CreateCommand()
                    cmd.CommandText = datas.SETTING_DATA & DbInfo.TableCorner & sqls.def_co.settings
                    cmd.ExecuteNonQuery()
                End Using

                ' A fresh table is needed because Fill would otherwise add the re-read rows after
                ' the stale ones. Row 0 must be the row read after the default insert.
                dt_co = New System.Data.DataTable
                'DBから、コーナー一覧を持ってくる　セットアップ
                Dim sqlAdapt2 As New System.Data.SqlClient.SqlDataAdapter( _
                    sqls.SELECT_FROM & DbInfo.TableCorner, DbInfo.ConnectionString)

                sqlAdapt2.Fill(dt_co)
                sqlAdapt2.Dispose()

            Catch ex As Exception
                MessageBox.Show(msg.body.update_failed, msg.capt.error_msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

        End If

        'プリンター一覧を持ってくる　セットアップ
        Dim sqlAdapt3 As New System.Data.SqlClient.SqlDataAdapter( _
            sqls.SELECT_FROM & DbInfo.TablePort, DbInfo.ConnectionString)
        ' dt_port is filled here but not read again in this file.
        sqlAdapt3.Fill(dt_port)
        sqlAdapt3.Dispose()

        ' Sets the grid's default row height to 13.
        c1fg_co.Rows.DefaultSize = 13

        'DataTable内容を反映
        SetRowToControls(dt_co.AsEnumerable().ElementAtOrDefault(0))

        '旧名称セットアップ
        tbx_oldchar.Text = CStr(dt_co.AsEnumerable().ElementAtOrDefault(0).Item(sqls.name_list.name_ex))

        'テキストボックスのからにする
        lbl_info.Text = ""

    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Moves focus to btn_dummy once the form is first displayed, so no editing control starts
        ' with focus.
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' データテーブルの内容をコントロールに反映させる
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <remarks></remarks>
    Private Sub SetRowToControls(ByVal dr As DataRow)

        '印字内容区分
        If CBool(dr.Item(sqls.name_list.use_flg)) Then
            ' Rewrite use comes from use_flg. Get_port_pval writes it back from rbtn_use_rewrite,
            ' so the two must stay in step.
            rbtn_use_rewrite.Checked = True
        Else
            rbtn_not_use_rewrite.Checked = True
        End If

        'ATTENTIONラインのセット
        m_attention = If(IsDBNull(dr.Item(sqls.name_list.attention)), "", CStr(dr.Item(sqls.name_list.attention)))
        ' m_attention stays filled after loading because OK validates it with CheckAttention and
        ' Get_port_pval saves it.
        SetAttention(m_attention)

        'コーナープリントタイプ
        Dim print_info As String
        ' Any stored printer type other than the two known constants falls back to ABSV31, the
        ' same as an exact ABSV31 match.
        Dim prt_type As String = CStr(dr.Item(sqls.name_list.prt_type))

        If prt_type = prt_type_absv31 Then
            rbtn_absv31.Checked = True
        ElseIf prt_type = prt_type_repf100 Then
            rbtn_repf100.Checked = True
        Else
            rbtn_absv31.Checked = True
        End If

        'コーナー名称
        print_info = CStr(dr.Item(sqls.name_list.print_info))
        ' FindStringExact returns -1 when DecideSelectedText's result is not in the list, and that
        ' clears the selection instead of raising an error.
        cbbx_print_type.SelectedIndex = cbbx_print_type.FindStringExact(DecideSelectedText(print_info))

        'フルネーム印刷
        cbx_fullname.Checked = CBool(dr.Item(sqls.name_list.fullname))

        '' ラベル種別
        If CInt(dr.Item(sqls.name_list.label_kind)) = 1 Then
            ' Label kind 1 selects the white ABSV31 option. Any other value selects the colored
            ' one, which Get_port_pval saves as 2.
            rbtn_absv31_roiko_white.Checked = True
        Else
            rbtn_absv31_roiko.Checked = True
        End If

        'カード種別
        cbbx_absv31_kind.SelectedIndex = CInt(dr.Item(sqls.name_list.card_kind))

        '印字開始位置
        cbbx_absv31_prtpos.SelectedIndex = CInt(dr.Item(sqls.name_list.prt_pos)) - 1

        ' REPF100 種類
        Select Case CInt(dr.Item(sqls.name_list.label_kind))
            Case 1 ' CR-50
                ' Label kind maps in reverse to the REPF100 card-type index: 1 gives index 1 and 2
                ' gives index 0. Get_port_pval reverses this when saving. Other values leave the
                ' combo box unchanged.
                cbbx_rep_f100_cardtype.SelectedIndex = 1
            Case 2 'SC-50RH
                cbbx_rep_f100_cardtype.SelectedIndex = 0
        End Select

        '白色印度（印字）
        updown_print_density_white.Value = CInt(dr.Item(sqls.name_list.print_density_w))

        '白色印度（消し）
        updown_erase_density_white.Value = CInt(dr.Item(sqls.name_list.erase_density_w))

        '色付き印度（印字）
        updown_print_density_roiko.Value = CInt(dr.Item(sqls.name_list.print_density_r))

        '色付き印度（消し）
        updown_erase_density_roiko.Value = CInt(dr.Item(sqls.name_list.erase_density_r))

        'ラジオボタンイベント
        RemoveHandler rbtn_absv31.CheckedChanged, AddressOf Me_rbtn_absv31_CheckedChanged
        ' Removing before adding keeps exactly one subscription when Init runs again from the
        ' cancel button. RemoveHandler on a handler that is not attached does nothing.
        RemoveHandler rbtn_repf100.CheckedChanged, AddressOf Me_rbtn_repf100_CheckedChanged
        AddHandler rbtn_absv31.CheckedChanged, AddressOf Me_rbtn_absv31_CheckedChanged
        AddHandler rbtn_repf100.CheckedChanged, AddressOf Me_rbtn_repf100_CheckedChanged

        ' CheckedChanged fires only when the value changes. Calling the handler directly makes the
        ' panels follow the loaded printer type even when the radio button was already checked.
        ' The EventArgs argument is Nothing.
        If rbtn_absv31.Checked Then
            Me_rbtn_absv31_CheckedChanged(rbtn_absv31, Nothing)
        Else
            If rbtn_repf100.Checked Then
                Me_rbtn_repf100_CheckedChanged(rbtn_repf100, Nothing)
            End If
        End If

    End Sub

    Private Sub Me_btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' Port and attention checks apply only when rewrite is used. Turning it off saves without
        ' them.
        Call Common.EraseNotice()

        If rbtn_use_rewrite.Checked = True Then

            If lbl_port_no.Text.Equals(String.Empty) Then
                ' An empty port label blocks saving and leaves the form open.
                MessageBox.Show(msg.body.no_port_selected, msg.capt.warning, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If Not CheckAttention(m_attention) Then
                Exit Sub
            End If

        End If

        ' Button2 makes Cancel the default, so pressing Enter does not save.
        If MessageBox.Show(msg.body.confirm_update, msg.capt.notice, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            Using Con As New SqlClient.SqlConnection(DbInfo.ConnectionString)
                Con.Open()
                Dim Cmd = Con.CreateCommand
                ' All the statements below share one transaction. A failure in any of them rolls
                ' back all of them, reports update_failed and leaves the form open.
                Cmd.Transaction = Con.BeginTransaction

                Try
                    ' The order is: corner row, then port table, then per-row content inserts,
                    ' then the account setting. Get_spec_sett_pval reads the grid at this moment.
                    Cmd.CommandText = Get_port_pval()
                    Cmd.ExecuteNonQuery()


                    '印字内容ポートテーブルをupdate
                    Cmd.CommandText = Sql_Update_Single_Port & DbInfo.TablePort & datas.SETTING_DATA_END
                    Cmd.ExecuteNonQuery()

                    Cmd.CommandText = Get_spec_sett_pval()
                    Cmd.ExecuteNonQuery()


                    '印字内容テーブルを updateする
                    If rbtn_use_rewrite.Checked Then
                        ' Print-type indexes 0 and 1 use Sql_update_spec_sett. Every other index
                        ' uses Sql_update_spec_sett_dummy. Nothing is written to this table when
                        ' rewrite is off.
                        If cbbx_print_type.SelectedIndex = 0 Or cbbx_print_type.SelectedIndex = 1 Then
                            Cmd.CommandText = datas.SETTING_DATA & DbInfo.MST_SPEC_ACCNT_SETTING & Sql_update_spec_sett
                            Cmd.ExecuteNonQuery()
                        Else
                            Cmd.CommandText = datas.SETTING_DATA & DbInfo.MST_SPEC_ACCNT_SETTING & Sql_update_spec_sett_dummy
                            Cmd.ExecuteNonQuery()
                        End If
                    End If

                    Cmd.Transaction.Commit()

                Catch ex As Exception
                    Cmd.Transaction.Rollback()
                    MessageBox.Show(msg.body.update_failed, msg.capt.error_msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Finally
                    Con.Close()
                End Try

            End Using

            ' Setting DialogResult closes a form shown with ShowDialog and tells the caller the
            ' save succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Function Get_port_pval() As String

        ' If print_info matches none of the seven type names, prt_type stays 0 and all three flags
        ' stay False, and those defaults are saved.
        Dim prt_type As Integer
        Dim flg_1 As Boolean
        Dim flg_2 As Boolean
        Dim flg_3 As Boolean
        Dim label_kind As Integer

        Dim pval_sb As New Text.StringBuilder

        Dim use_rewrite As Boolean = rbtn_use_rewrite.Checked
        ' Any state other than ABSV31 checked is saved as REPF100.
        Dim printer_type As String = If(rbtn_absv31.Checked, prt_type_absv31, prt_type_repf100)
        ' The attention text and the old name are escaped here because they are placed inside
        ' quoted SQL text.
        Dim attention As String = EscapeSqlText(m_attention)
        Dim print_info As String = GetPrintTypeText()

        ' 通常プリント種類
        Select Case print_info
            Case print_type_name.TYPE_1
                prt_type = 5
                flg_1 = True
                flg_2 = True
                flg_3 = False
            Case print_type_name.TYPE_2
                prt_type = 7
                flg_1 = True
                flg_2 = False
                flg_3 = False
            Case print_type_name.TYPE_3
                prt_type = 7
                flg_1 = False
                flg_2 = True
                flg_3 = False
            Case print_type_name.TYPE_4
                prt_type = 10
                flg_1 = False
                flg_2 = False
                flg_3 = False
            Case print_type_name.TYPE_5
                prt_type = 2
                flg_1 = False
                flg_2 = True
                flg_3 = True
            Case print_type_name.TYPE_6
                prt_type = 6
                flg_1 = False
                flg_2 = True
                flg_3 = False
            Case print_type_name.TYPE_7
                prt_type = 4
                flg_1 = False
                flg_2 = False
                flg_3 = True
        End Select

        Dim fullname As Boolean = cbx_fullname.Checked
        Dim old_name As String = EscapeSqlText(tbx_oldchar.Text)

        ' ラベル種別
        If rbtn_absv31.Checked Then
            If rbtn_absv31_roiko_white.Checked Then
                label_kind = 1
            Else
                label_kind = 2
            End If
        ElseIf rbtn_repf100.Checked Then
            ' Card-type index 0 saves label kind 2, and index 1 saves label kind 1. With no
            ' selection, label_kind stays 0.
            Select Case cbbx_rep_f100_cardtype.SelectedIndex
                Case 0
                    label_kind = 2
                Case 1
                    label_kind = 1
            End Select
        End If

        Dim card_kind As Integer = cbbx_absv31_kind.SelectedIndex
        ' prt_pos is stored 1-based: SelectedIndex 2 is saved as 3, matching the "- 1" applied
        ' when loading.
        Dim prt_pos As Integer = cbbx_absv31_prtpos.SelectedIndex + 1
        Dim prt_density_w As Integer = CInt(updown_print_density_white.Value)
        Dim eras_density_w As Integer = CInt(updown_erase_density_white.Value)
        Dim prt_density_r As Integer = CInt(updown_print_density_roiko.Value)
        Dim eras_density_r As Integer = CInt(updown_erase_density_roiko.Value)

        ' Fields are added in a fixed order. Text values end with STR_DELIM, while flags and
        ' numbers are appended bare. The statement is closed with SETTING_DATA_END.
        pval_sb.Append(datas.SETTING_DATA & DbInfo.TableCorner)

        '旧名称使用しないにしても""をセットする
        pval_sb.Append(REG_SETTINGS.use_flg & If(use_rewrite, flg.ON_, flg.OFF))

        pval_sb.Append(REG_SETTINGS.prt_type & printer_type & datas.STR_DELIM)

        pval_sb.Append(REG_SETTINGS.attention & attention & datas.STR_DELIM)

        pval_sb.Append(REG_SETTINGS.print_info & print_info & datas.STR_DELIM)

        pval_sb.Append(REG_SETTINGS.print_flg_1 & If(flg_1, flg.ON_, flg.OFF))

        pval_sb.Append(REG_SETTINGS.print_flg_2 & If(flg_2, flg.ON_, flg.OFF))

        pval_sb.Append(REG_SETTINGS.print_flg_3 & If(flg_3, flg.ON_, flg.OFF))

        pval_sb.Append(REG_SETTINGS.print_type & prt_type)

        pval_sb.Append(REG_SETTINGS.fullname & If(fullname, flg.ON_, flg.OFF))

        pval_sb.Append(REG_SETTINGS.name_ex & old_name & datas.STR_DELIM)

        pval_sb.Append(REG_SETTINGS.label_kind & label_kind)

        pval_sb.Append(REG_SETTINGS.card_kind & card_kind)

        pval_sb.Append(REG_SETTINGS.prt_pos & prt_pos)

        pval_sb.Append(REG_SETTINGS.prt_density_w & prt_density_w)

        pval_sb.Append(REG_SETTINGS.eras_density_w & eras_density_w)

        pval_sb.Append(REG_SETTINGS.prt_density_r & prt_density_r)

        pval_sb.Append(REG_SETTINGS.eras_density_r & eras_density_r)

        pval_sb.Append(datas.SETTING_DATA_END)

        Return pval_sb.ToString

    End Function

    ''' <summary>
    ''' 印字内容テーブルのデータをトータルポート分全部返す
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Get_spec_sett_pval() As String

        ' Builds one statement per grid row and joins them into a single batch that runs with one
        ' ExecuteNonQuery.
        Dim spec_sett_sb As New Text.StringBuilder

        Dim attention_length = Get_attention_length()

        For i As Integer = 0 To c1fg_co.Rows.Count - 1 'トータル行数分

            '内容
            Dim print_type As String = EscapeSqlText(CStr(c1fg_co.Item(i, sqls.name_list.pval)))

            'ラインを分ける
            Dim words As String() = Split(CStr(c1fg_co.Item(i, sqls.name_list.line)), datas.BIKO_SEPA)
            Dim words_for_count(9) As String

            ' The row's line text is split on BIKO_SEPA. Up to attention_length pieces are kept,
            ' and missing ones become empty. For example, "a" SEPA "b" with a length of 3 gives
            ' "a", "b", "".
            For temp As Integer = 0 To attention_length - 1

                If temp < words.Length Then
                    words_for_count(temp) = EscapeSqlText(words(temp))
                Else
                    words_for_count(temp) = ""
                End If

            Next


            spec_sett_sb.Append(INSERT_TEXT_Format & DbInfo.TablePort)
            spec_sett_sb.Append(datas.SPEC_SETT_DATA)

            spec_sett_sb.Append(REG_SPEC_SETTINGS.now_date)

            spec_sett_sb.Append(REG_SPEC_SETTINGS.version)
            spec_sett_sb.Append(REG_SPEC_SETTINGS.report_show)
            spec_sett_sb.Append(datas.STR_DELIM & print_type & datas.STR_DELIM)
            '行1～行10

            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(0) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(1) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(2) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(3) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(4) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(5) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(6) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(7) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(8) & datas.STR_DELIM)
            spec_sett_sb.Append(datas.STR_SEPA & words_for_count(9) & datas.STR_DELIM)

            spec_sett_sb.Append(datas.SPEC_SETT_DATA_END)

        Next


        Return spec_sett_sb.ToString

    End Function

    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal: O'Neil becomes
    ''' O''Neil. Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

End Class
