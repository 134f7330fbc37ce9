''' <summary>
''' Settings menu that opens customer-master dialogs modally; each button clears the notice area
''' first, and only when a dialog returns OK does it pass the edited master table keys to Refreshad,
''' then show the matching notice.
''' </summary>
Public Class FormCustSetting

    ''' <summary>
    ''' Handles Shown rather than Load, so focus moves to btn_dummy once the form is visible.
    ''' </summary>
    Private Sub FormCustSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.btn_dummy.Focus()
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_dm_userdef_Click(sender As Object, e As EventArgs) Handles btn_dm_userdef.Click
        '内部解説
        'MtTable内の以下テーブルの更新が対象
        'ClsConst.MST_DM_USERDEF ：DM（ユーザー定義）マスター
        W.CommonModule.EraseNotice() 'お知らせ初期化
        Dim form As New DialogCustDmUserDef
        Dim result As DialogResult = form.ShowDialog(Me)
        ' A dialog closed from ShowDialog is not disposed automatically, so it is disposed here
        ' after its result is saved.
        form.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            W.CommonModule.Refreshad(W.ClsConst.MST_DM_USERDEF)
            W.CommonModule.ShowNotice(Notices.cnsv_DM_USERDEF, Me)
        End If
    End Sub

    Private Sub btn_custtype_nextreason_Click(sender As Object, e As EventArgs) Handles btn_custtype_nextreason.Click
        '内部解説
        'MtTable内の以下テーブルの更新が対象
        'ClsConst.MST_CUSTTYPE ：顧客タイプマスター(V6互換)
        'ClsConst.MST_NEXT_REASON ：次回アクションマスター(V6互換)
        W.CommonModule.EraseNotice() 'お知らせ初期化
        Dim form As New DialogCustTypeNextReason
        Dim result As DialogResult = form.ShowDialog(Me)
        form.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            W.CommonModule.Refreshad(W.ClsConst.MST_CUSTTYPE)
            ' This dialog edits two masters, so both are refreshed before the single notice.
            W.CommonModule.Refreshad(W.ClsConst.MST_NEXT_REASON)
            W.CommonModule.ShowNotice(Notices.cnsv_GROUP_CUSTTYPE_NEXTREASON, Me)
        End If
    End Sub
End Class
