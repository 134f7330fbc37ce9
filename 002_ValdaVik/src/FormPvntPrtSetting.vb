''' <summary>
''' Acts as a menu form whose buttons each open a modal dialog owned by this form. Every handler
''' first clears MainForm's notice, and only a dialog closed with OK posts a new notice from the
''' resources. The print-style and kyoken dialogs also rebuild bunsho XML data on OK.
''' </summary>
Public Class FormPvntPrtSetting

    Private Sub FormPvntPrtSetting_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Moving focus to btn_dummy on first display keeps every action button from holding the
        ' initial focus.
        btn_dummy.Focus()
    End Sub

    Private Sub btn_prt_setting_Click(sender As Object, e As EventArgs) Handles btn_prt_setting.Click
        ' The old notice is cleared up front, so a cancelled dialog leaves no stale message
        ' behind.
        MainForm.EraseNotice()

        Using f As New DialogPvntPrtStyle
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Both the setting and position entries are rebuilt, and only on OK, so cancelling
                ' leaves them untouched.
                MainForm.buildBunshoXmls(bunsho.MST_PRT_SETTING)
                MainForm.buildBunshoXmls(bunsho.MST_PRT_POS)
                MainForm.ShowNotice(My.Resources.gjs, Me)
            End If
        End Using

    End Sub

    Private Sub btn_fila_co_Click(sender As Object, e As EventArgs) Handles btn_fila_co.Click

        MainForm.EraseNotice()

        Using dlg As New DialogPvntPrtFilaKensaCo
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                MainForm.ShowNotice(My.Resources.gjr, Me)
            End If
        End Using

    End Sub


    Private Sub btn_kyoken_co_Click(sender As Object, e As EventArgs) Handles btn_kyoken_co.Click
        MainForm.EraseNotice()

        Try
            Using dlg As New DialogPvntKyokenCo
                Dim r As DialogResult = dlg.ShowDialog(Me)
                ' Visibility is restored right after the dialog returns and again in Finally, so
                ' the form reappears even when the dialog throws.
                Me.Visible = True
                If r = Windows.Forms.DialogResult.OK Then
                    MainForm.buildBunshoXmls(bunsho.MST_PRT_SETTING)
                    MainForm.ShowNotice(My.Resources.gjq, Me)
                End If
            End Using
        Catch ex As Exception
            ' The error is only shown, not rethrown, so the handler returns normally.
            MessageBox.Show(ex.Message)
        Finally
            Me.Visible = True
        End Try

    End Sub

    Private Sub btn_neko_co_Click(sender As Object, e As EventArgs) Handles btn_neko_co.Click
        MainForm.EraseNotice()

        Using dlg As New DialogPvntNekoKensaCo
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                MainForm.ShowNotice(My.Resources.gjp, Me)
            End If
        End Using

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        MainForm.EraseNotice()
        Me.Close()
    End Sub

    Private Sub btn_abt_co_Click(sender As Object, e As EventArgs) Handles btn_abt_co.Click
        MainForm.EraseNotice()

        Using dlg As New DialogPvntPrtAntibodyTestCo
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                MainForm.ShowNotice(My.Resources.gjo, Me)
            End If
        End Using
    End Sub
End Class
