''' <summary>
''' Window whose buttons open modal dosing-input dialogs and post a notice through W only when a
''' dialog returns OK; closing erases the notice first.
''' </summary>
Public Class FormPvntFilaria
    Private Sub FormPvntFilaria_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus goes to btn_dummy once shown, so no real button starts focused.
        btn_dummy.Focus()
    End Sub


    ''この画面を閉じるボタン'' 
    Private Sub Btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        W.EraseNotice()
        Me.Close()
    End Sub

    ''投与（事前選択）ボタン''
    Private Sub Btn_drug_Click(sender As Object, e As EventArgs) Handles btn_drug.Click
        ' No EraseNotice here, so a cancelled dialog leaves any earlier notice showing.
        If New DialogPvntFilaria().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then W.ShowNotice(MsgStrings.NOTICE_INPUTTED, Me)    '情報表示メソッド
    End Sub

    ''投与（一括入力）ボタン''
    Private Sub btn_recmd_month_Click(sender As Object, e As EventArgs) Handles btn_recmd_month.Click
        W.EraseNotice()
        ' The notice is cleared beforehand, so Cancel leaves none.
        If New DialogPvntFilaMonth().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.ShowNotice(MsgStrings.NOTICE_INPUTTED_MONTHLY_SETTING, Me)    '情報表示メソッド
        End If
    End Sub
End Class
