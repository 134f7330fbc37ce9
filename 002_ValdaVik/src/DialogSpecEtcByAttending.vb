''' <summary>
''' 担当医別明細の使用設定 (MST_SPEC_ACCNT_SETTING の spec_accnt_new1)
''' </summary>
Public Class DialogSpecEtcByAttending

Private Sub DialogSpecEtcByAttending_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Using con As SqlClient.SqlConnection = New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)

                con.Open()

                '-- SQL文の設定
                Dim com As SqlClient.SqlCommand = con.CreateCommand()
                ' With no WHERE clause, ExecuteScalar takes the first column of the first row
                ' returned.
                com.CommandText = "SELECT " & W.CommonModule.COL_SPEC_ACCNT_NEW1 & " FROM " & MST_SPEC_ACCNT_SETTING

                ' 1 checks use and 0 not use; no rows returns Nothing, which CBool reads as False,
                ' while a DBNull value throws and lands in the Catch.
                If CBool(com.ExecuteScalar()) Then
                    rbtn_use.Checked = True
                Else
                    rbtn_not_use.Checked = True
                End If

            End Using

        Catch ex As Exception

            ' Any failure, from connecting to converting, quietly shows not use.
            rbtn_not_use.Checked = True

        End Try

End Sub

Private Sub DialogSpecEtcByAttending_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Shown runs after Load, once the form first appears, and moves focus to btn_dummy.
        btn_dummy.Focus()

End Sub

Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        EraseNotice()

        ' The default button is No, so pressing Enter on the prompt saves nothing.
        If MessageBox.Show(Me.Text & "を登録します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Try

                Using con As SqlClient.SqlConnection = New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)

                    con.Open()

                    '-- SQL文の設定
                    Dim com01 As SqlClient.SqlCommand = con.CreateCommand()
                    ' Without a WHERE clause the UPDATE writes the value into every row of the
                    ' table.
                    com01.CommandText = "UPDATE " & MST_SPEC_ACCNT_SETTING & " SET " & W.CommonModule.COL_SPEC_ACCNT_NEW1 & " = @use"
                    ' Stored as 1 or 0, which the Load query turns back into a Boolean with CBool.
                    com01.Parameters.AddWithValue("@use", If(rbtn_use.Checked, 1, 0))

                    '-- SQL文を実行する
                    com01.ExecuteNonQuery()

                End Using

            Catch ex As Exception

                ' On failure the dialog stays open with DialogResult unset, so the user can retry
                ' or cancel.
                MessageBox.Show(ex.Message)
                Exit Sub

            End Try

            '-- 最後に画面を閉じる
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

End Sub

Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

End Sub

End Class
