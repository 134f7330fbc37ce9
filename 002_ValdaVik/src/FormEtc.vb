''' <summary>
''' その他の設定画面
''' </summary>
Public Class FormEtc

#Region "フォーム動作処理"
    ''' <summary>
    ''' 初期表示時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormEtc_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '初期フォーカス位置のセット
        btn_dummy.Focus()
    End Sub
#End Region

#Region "通知表示"
    ''' <summary>
    ''' 通知の消去
    ''' </summary>
    ''' <remarks>             
    '''             …判定失格設定へ遷移するときに呼ばれます。
    ''' </remarks>
    Private Sub btn_dead_disp_Click(sender As Object, e As EventArgs) Handles btn_dead_disp.Click
        '通知の消去
        PCK7control.FormConfig.EraseNotice()
        '判定失格設定画面の表示
        If New DialogEtcDeadDisp().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '保存に成功したら通知を行う
            PCK7control.FormConfig.AddTxGoDgv(PCK7control.ScrTxGoDgv.MST_DEAD_LOST)
            ' Only reached when the dialog returns OK, after the change is queued for transfer. A
            ' cancel leaves the notice that was erased above cleared, so no stale message stays on
            ' screen.
            PCK7control.FormConfig.ShowNotice(My.Resources.STR_CONF_STATUS_COMPLETE, Me)
        End If
    End Sub

    ''' <summary>
    ''' 通知の消去
    ''' </summary>
    ''' <remarks>             
    '''             …オプション(ステータス)設定へ遷移するときに呼ばれます。
    ''' </remarks>
    Private Sub btn_option_Click(sender As Object, e As EventArgs) Handles btn_option.Click
        '通知の消去
        PCK7control.FormConfig.EraseNotice()
        'オプション(ステータス)設定画面の表示
        If New DialogEtcOption().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '保存に成功したら通知を行う
            PCK7control.FormConfig.ShowNotice(My.Resources.STR_CONF_OPTION_COMPLETE, Me)
        End If
    End Sub

    ''' <summary>
    ''' 通知の消去
    ''' </summary>
    ''' <remarks>             
    '''             …元号設定へ遷移するときに呼ばれます。
    ''' </remarks>
    Private Sub btn_era_Click(sender As Object, e As EventArgs) Handles btn_era.Click
        '通知の消去
        PCK7control.FormConfig.EraseNotice()
        '元号設定
        If New DialogEtcEra().ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '保存に成功したら通知を行う
            PCK7control.FormConfig.ShowNotice(My.Resources.STR_CONF_ERA_COMPLETE, Me)
        End If
    End Sub

#End Region

#Region "フォーム終了処理"
    ''' <summary>
    ''' 画面を閉じる
    ''' </summary>
    ''' <remarks>             
    '''             …閉じるボタンのクリックイベントです。
    ''' </remarks>
    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        ' ControlBox is False, so the window has no title-bar close button, and this button is the
        ' only close control on it. Removing this handler or the button would leave the user no
        ' on-screen way to dismiss the window.
        Me.Close()
    End Sub

#End Region


End Class
