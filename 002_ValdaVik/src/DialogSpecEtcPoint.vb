' Lets the user switch one setting in the mst_spec_accnt_setting table on or off with two radio
' buttons. On load it reads the table's first row to preselect a button. It then checks an option
' code and the company row to decide which panel and message show; in some cases it overrides the
' selection and locks the choice. OK asks for confirmation and writes 1 or 0 inside a transaction.
' The radio button handlers keep pnl_msg enabled only while rbtn_use is selected.
Imports System.Data.SqlClient
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Windows.Forms.MessageBoxDefaultButton
Imports System.Windows.Forms.DialogResult
Imports Peaks.Common64
Imports SysCommon

Public Class DialogSpecEtcPoint

    Private Sub DialogSpecEtcPoint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '初期化処理
        Call initGuide()

        'SQL文の設定
        Dim ad_select_spec_account As New SqlDataAdapter(my.Resources.SelAll + DbConfig.mst_spec_accnt_setting, DbConfig.con)

        Try
            '使用データセットの設定
            Dim ds_doublerate As New DataTable

            'SQL実行
            ad_select_spec_account.Fill(ds_doublerate)

            ' With no rows the setting counts as not used; otherwise the first row's column is
            ' read as a Boolean, so a nonzero value selects rbtn_use.
            If ds_doublerate.Rows.Count > 0 Then
                If ds_doublerate.Rows(0).Item(my.Resources.DbKBNCOD) Then
                    rbtn_use.Checked = True
                Else
                    rbtn_not_use.Checked = True
                End If
            Else
                rbtn_not_use.Checked = True
            End If
        Finally
            ad_select_spec_account.Dispose()
        End Try


        ' flg_available becomes True only when three things hold: GetRegValue returns a nonempty
        ' value, a company number exists, and the code License.GetOptCodeEncode derives from that
        ' number equals that value exactly. Every other path leaves it False.
        Dim flg_available As Boolean = False

        Dim ln_available As String = GetRegValue(my.Resources.DirCoption, my.Resources.KeyMan, "")

        If ln_available <> "" Then

            Dim co As String = ComModule.GetCoNo()

            '会社No確認
            If co = "" Then
                flg_available = False
            Else
                Dim cd_available As String = License.GetOptCodeEncode(my.Resources.CdOption, co)

                If cd_available = ln_available Then
                    flg_available = True
                Else
                    flg_available = False
                End If
            End If

        Else
            flg_available = False
        End If

        ' The radio buttons were already set from the table above, so this branch may override
        ' that choice.
        If flg_available Then

            'データセットの設定
            Dim ds_co As New DataTable

            'SQL文の設定
            With New SqlDataAdapter(my.Resources.SelAll + DbConfig.mst_co + my.Resources.SqlEnd, DbConfig.con)
                Try
                    'SQL実行
                    .Fill(ds_co)
                Finally
                    .Dispose()
                End Try
            End With

            ' Only the first company row is used.
            Dim dr As DataRow = ds_co.Rows(0)

            Dim isUse As Boolean = dr(my.Resources.DbUseStart)

            Dim remodeCd As String = ""
            ' A null column leaves remodeCd empty, which matches neither compared code and so
            ' selects rbtn_not_use.
            If Not IsDBNull(dr(my.Resources.DbNoUse)) Then
                remodeCd = dr(my.Resources.DbNoUse)
            End If

            ' When the company row is marked in use, remodeCd fixes the choice and gbx_use is
            ' disabled so it cannot be changed; pnl_rewrite is moved to pnl_msg's top so it takes
            ' the hidden panel's place.
            If isUse = True Then

                If remodeCd = "3y3n2gmt4dlw6dn1" Or remodeCd = "5r3z7hdv8mb5" Then
                    Me.rbtn_use.Checked = True
                    lbl_rewrite_msg.Text = my.Resources.rewrite_use_msg
                Else
                    Me.rbtn_not_use.Checked = True
                    lbl_rewrite_msg.Text = my.Resources.rewrite_not_use_msg
                End If

                '表示設定
                gbx_use.Enabled = False
                pnl_rewrite.Top = pnl_msg.Top
                pnl_rewrite.Visible = True
                pnl_msg.Visible = False
            Else

                '表示設定
                pnl_rewrite.Visible = False
                pnl_msg.Visible = True
                'ラベル
                lbl_msg2.Text = my.Resources.SpecEtcPointNotUse3
            End If

        Else

            '表示設定
            pnl_rewrite.Visible = False
            pnl_msg.Visible = True
            'ラベル
            lbl_msg2.Text = my.Resources.SpecEtcPointNotUse
        End If
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        EraseNotice()

        '処理確認
        If MessageBox.Show(my.Resources.SpecEtcPointSet, my.Resources.ConfTitle,
                                           YesNo, MessageBoxIcon.Information, Button2) = Windows.Forms.DialogResult.Yes Then

            Using con As New SqlConnection(DbConfig.con)
                Dim com As SqlCommand = con.CreateCommand
                con.Open()
                ' The update runs in one transaction; on failure it is rolled back, the message is
                ' shown and the sub exits before DialogResult is set, so the dialog stays open.
                com.Transaction = con.BeginTransaction

                Try
                    ' Writes 1 when rbtn_use is checked and 0 otherwise.
                    com.CommandText = my.Resources.Update & DbConfig.mst_spec_accnt_setting & my.Resources.SetKBNCOD & If(rbtn_use.Checked, 1, 0) & my.Resources.SqlEnd
                    com.ExecuteNonQuery()

                    com.Transaction.Commit()
                Catch ex As Exception
                    com.Transaction.Rollback()
                    MessageBox.Show(ex.Message)
                    Exit Sub
                Finally
                    con.Close()
                End Try
            End Using

            ' Setting DialogResult closes a modally shown form and returns OK to the caller.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub


    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Both CheckedChanged handlers fire when the selection moves, so each acts only for the button
    ''' that became checked.
    ''' </summary>
    Private Sub rbtn_use_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_use.CheckedChanged
        If rbtn_use.Checked Then
            pnl_msg.Enabled = True
        End If
    End Sub

    Private Sub rbtn_not_use_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_not_use.CheckedChanged
        If rbtn_not_use.Checked Then
            pnl_msg.Enabled = False
        End If
    End Sub
End Class
