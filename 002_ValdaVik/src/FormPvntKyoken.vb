' Provides a set of buttons that each open one modal dialog. When that dialog returns OK, the
' button calls DeleteMstFile with its own ClsConst key and then ShowNotice with its own ap value
' and this form. The close button calls EraseNotice before closing the form.
Imports W

Public Class FormPvntKyoken
    Private Sub FormKaigoJisseki_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Moving focus to btn_dummy when the form first appears keeps the initial focus off the
        ' action buttons.
        btn_dummy.Focus()
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        ' EraseNotice runs before Close, while the form is still open.
        Call EraseNotice()
        Me.Close()
    End Sub

    Private Sub btn_hc_Click(sender As System.Object, e As System.EventArgs) Handles btn_hc.Click

        ' Using disposes the dialog after ShowDialog returns, whatever result it gives.
        Using frm As New DialogPvntKyoken
            ' Only OK reaches DeleteMstFile and ShowNotice.
            If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Call DeleteMstFile(ClsConst.MST_PVNT_HEALTH_CENTER)
                Call ShowNotice(ap.gmi, Me)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Each handler pairs one dialog with one ClsConst key and one ap value, so a change to one
    ''' part of a pair must keep the other in step.
    ''' </summary>
    Private Sub btn_postpone_reason_Click(sender As System.Object, e As System.EventArgs) Handles btn_postpone_reason.Click

        Using frm As New DialogPvntKyokenPostpone
            If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Call DeleteMstFile(ClsConst.MST_PVNT_POSTPONE_REASON)
                Call ShowNotice(ap.gmh, Me)
            End If
        End Using
    End Sub

    Private Sub btn_product_name_Click(sender As System.Object, e As System.EventArgs) Handles btn_product_name.Click

        Using frm As New DialogPvntKyokenProductName
            If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Call DeleteMstFile(ClsConst.MST_PVNT_PRODUCT_NAME)
                Call ShowNotice(ap.gmg, Me)
            End If
        End Using
    End Sub

    Private Sub btn_manufacturer_Click(sender As System.Object, e As System.EventArgs) Handles btn_manufacturer.Click

        Using frm As New DialogPvntKyokenManufacturer
            If frm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Call DeleteMstFile(ClsConst.MST_PVNT_PRODUCT_MANUFACTURER)
                Call ShowNotice(ap.gmf, Me)
            End If
        End Using
    End Sub
End Class
