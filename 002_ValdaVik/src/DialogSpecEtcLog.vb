' Reads one flag from the database when the dialog loads and shows it as a pair of radio buttons;
' any read error shows "not use". On OK, after a Yes/No confirmation, the chosen value is written
' back as 1 or 0 and the change is logged through InsertSettingLog. The dialog then closes with
' OK. If the write fails, the error is shown and the dialog stays open. The radio buttons also
' enable or disable pnl_msg.
Imports System.Data.SqlClient

Public Class DialogSpecEtcLog

Private Sub DialogSpecEtcLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Call DBConnectClear()

            Using con As SqlConnection = New SqlConnection(tClass_SQLServerInfo.ConnectionString)

                con.Open()

                '-- SQL文の設定
                Dim com As SqlCommand = con.CreateCommand()
                com.CommandText = "Select" & MST_SPEC_ACCNT_SETTING & pub_spec_code

                ' CBool converts the scalar result, so 1 gives True and 0 gives False; a value it
                ' cannot convert throws and lands in the Catch below.
                If CBool(com.ExecuteScalar()) Then
                    rbtn_use.Checked = True
                Else
                    rbtn_not_use.Checked = True
                End If

            End Using

        Catch ex As Exception

            ' Any failure while connecting or reading leaves the dialog showing "not use".
            rbtn_not_use.Checked = True

            Exit Sub

        End Try

End Sub

Private Sub DialogSpecEtcLog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        btn_dummy.Focus()

End Sub

Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        EraseNotice()

        ' The default button is Button2 (No), so pressing Enter declines the save.
        If MessageBox.Show(Msg050n, uMSG0002, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try

                Using con As SqlConnection = New SqlConnection(tClass_SQLServerInfo.ConnectionString)

                    con.Open()

                    '-- SQL文の設定
                    Dim com01 As SqlCommand = con.CreateCommand()
                    ' The flag is written as 1 when rbtn_use is checked and 0 otherwise.
                    com01.CommandText = "Update" & MST_SPEC_ACCNT_SETTING & "PE_MULTI_USE_FLG" & If(rbtn_use.Checked, 1, 0) & pub_spec_code

                    '-- SQL文を実行する
                    com01.ExecuteNonQuery()

                End Using

            Catch ex As Exception

                MessageBox.Show(ex.Message)

                ' Leaving here skips the log entry and leaves DialogResult unset, so the dialog
                ' stays open.
                Exit Sub

            End Try

            ' Logging runs only after the update succeeded.
            InsertSettingLog(rbtn_use.Checked)

            '-- 最後に画面を閉じる
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

End Sub

Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

End Sub

Private Sub rbtn_use_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_use.CheckedChanged

        ' CheckedChanged fires for the button losing its check as well as the one gaining it; only
        ' the newly checked one acts, so pnl_msg follows the current selection.
        If DirectCast(sender, RadioButton).Checked Then

            pnl_msg.Enabled = True

        End If

End Sub

Private Sub rbtn_not_use_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_not_use.CheckedChanged

        If DirectCast(sender, RadioButton).Checked Then

            pnl_msg.Enabled = False

        End If

End Sub

End Class
