''' <summary>
''' ワクチン接種フォーム
''' </summary>
Public Class FormPvntVaccine

    ''' <summary>
    ''' Runs when the form is first displayed and moves focus to btn_dummy, so none of the action
    ''' buttons starts with focus.
    ''' </summary>
    Private Sub FormPvntVaccine_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    Private Sub btn_vac_pvnt_Click(sender As Object, e As EventArgs) Handles btn_vac_pvnt.Click
        ' A new dialog is created on each click, and the notice is shown only when it returns OK.
        If (New DialogPvntVaccine).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(W.ap.fwb(), Me)
        End If

    End Sub

    Private Sub btn_vac_check_Click(sender As Object, e As EventArgs) Handles btn_vac_check.Click
        If (New DialogPvntAntibodyExam).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' These four master files are deleted only after an OK result, and all of them before
            ' the notice appears.
            W.CommonModule.DeleteMstFile(W.ad.ce)
            W.CommonModule.DeleteMstFile(W.ad.a)
            W.CommonModule.DeleteMstFile(W.ad.F)
            W.CommonModule.DeleteMstFile(W.ad.s)

            W.CommonModule.ShowNotice(W.ap.fwa(), Me)
        End If

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
