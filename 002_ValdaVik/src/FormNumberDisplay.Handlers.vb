' FormNumberDisplay: the friend list button and the port number buttons.
Partial Public Class FormNumberDisplay

    ''' <summary>
    ''' フレンド一覧を開く
    ''' </summary>
    Private Sub btn_friend_db_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_friend_db.Click
        ' Using disposes the friend list form after ShowDialog returns, however it was closed.
        Using form_new As New FormFriend
            form_new.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' ポート番号を選び、その欄に表示する
    ''' </summary>
    Private Sub btn_port_no_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_port_no.Click, btn_aloha_port1.Click, btn_aloha_port2.Click
        ' The three buttons share this handler: lbl_port_no1 is the target unless the sender is an
        ' aloha port button.
        Dim lbl_port_no As Label = lbl_port_no1
        If sender Is btn_aloha_port1 Then
            lbl_port_no = lbl_aloha_port_no1
        ElseIf sender Is btn_aloha_port2 Then
            lbl_port_no = lbl_aloha_port_no2
        End If

        Using dialog As New DialogPortNoSetting(lbl_port_no.Text)
            ' The label is overwritten only on OK; any other result keeps its text.
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lbl_port_no.Text = dialog.port_no_select
            End If
        End Using
    End Sub

End Class
