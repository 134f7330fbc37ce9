' Acts as a menu form that opens three modal print-setting dialogs and reports each save with a
' notice. Only the print-style dialog also deletes two master files on OK. Each dialog is created
' fresh per click and owned by this form.
Imports C1.C1Excel
Public Class FormSpecPrtSetting

    Private Sub VC_Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Moves initial focus onto the dummy button so that no action button starts focused.
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' 印刷設定入力ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_prt_setting_Click(sender As Object, e As EventArgs) Handles btn_prt_setting.Click
        If (New DialogSpecPrtStyle).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Runs only when the style dialog returns OK; cancelling leaves both master files
            ' untouched.
            CommonModule.DeleteMstFile(ClsConst.MST_PRT_SETTING)
            CommonModule.DeleteMstFile(ClsConst.MST_PRT_POS)
            CommonModule.ShowNotice(C_MSG_NO.SAVED, Me)
        End If

    End Sub

    ''' <summary>
    ''' 特殊・その他設定入力ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_spec_co_Click(sender As Object, e As EventArgs) Handles btn_spec_co.Click
        If (New DialogSpecPrtSpecCo).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Shows a different message number from the print-style save.
            CommonModule.ShowNotice(C_MSG_NO.SAVED_ALSO_GERM, Me)
        End If

    End Sub

    ''' <summary>
    ''' 領収書但し書き入力ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_receipt_proviso_Click(sender As Object, e As EventArgs) Handles btn_receipt_proviso.Click
        If (New DialogSpecPrtRcptProviso).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Shows another message number, specific to the receipt proviso save.
            CommonModule.ShowNotice(C_MSG_NO.SAVED_ALSO_RECEIPT, Me)
        End If

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
