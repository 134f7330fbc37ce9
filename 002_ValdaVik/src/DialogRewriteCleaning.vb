' Dialog that runs a card cleaning through the shared object w and swaps the cleaning and cancel
' buttons in one spot while it runs. Cancel only sets w.RWCancel, and closing the form calls
' w.CRWTerminate when DLLActiveFlag is set.
Imports System.Windows.Forms


Public Class DialogRewriteCleaning

    Private Sub DialogCleaning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lbl_msg.Text = msgTbl.getMsg(StationControl.AppName & ".CleaningExplanation")
        ' Cancel is placed exactly where the cleaning button is, so the click handler shows just
        ' one of them at a time.
        btn_cancel.Location = btn_cleaning.Location

    End Sub

    Private Sub DialogRewriteCleaning_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If w.DLLActiveFlag Then
            w.CRWTerminate()
            w.DLLActiveFlag = False
        End If
    End Sub

    Private Sub btn_cleaning_Click(sender As System.Object, e As System.EventArgs) Handles btn_cleaning.Click
        btn_cleaning.Visible = False
        btn_cancel.Visible = True

        ' The buttons are swapped back only after this call returns.
        w.setCardCleaningReWriteABS(lbl_msg, btn_cancel, Me.btn_close)

        btn_cleaning.Visible = True
        btn_cancel.Visible = False

    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        w.RWCancel = True
    End Sub

    Private Sub DialogRewriteCleaning_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        btn_dummy.Focus()
    End Sub
End Class
