''' <summary>
''' Opens either of two modal dialogs, DialogReserveLabel or DialogReserveDates, from its buttons
''' and shows a notice only when the chosen dialog returns OK.
''' </summary>
Public Class FormReserve

    Private Sub FormReserve_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'выводим фокус на скрытую кнопку
        btn_dummy.Focus()
    End Sub

    Private Sub btn_reserve_label_Click(sender As Object, e As EventArgs) Handles btn_reserve_label.Click
        ' Using disposes the dialog after ShowDialog returns, because a form shown modally is
        ' hidden rather than disposed when it closes.
        Using frm As New DialogReserveLabel
            ' Any result other than OK, such as Cancel, shows no notice.
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ShowNotice(Labels.DialogReserve.RESERVE_LABEL_ADDED, Me)
            End If
        End Using
    End Sub

    Private Sub btn_reserve_dates_Click(sender As Object, e As EventArgs) Handles btn_reserve_dates.Click
        Using frm As New DialogReserveDates
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ShowNotice(Labels.DialogReserve.RESERVE_DATES_ADDED, Me)
            End If
        End Using
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
