' DialogPvntVacChk: the column names, texts and table names it uses, the connection, the fee
' number's handler and the OK step.
Partial Public Class DialogPvntVacChk

    '列名・文言・テーブル名
    Private Shared ReadOnly C_CLM_NAME_VACCD As String = "vac_cd"
    Private Shared ReadOnly C_CLM_NAME_VAC_CHK_STATUS As String = "vac_chk_status"
    Private Shared ReadOnly C_CLM_NAME_VAC_KB As String = "vac_kb"
    Private Shared ReadOnly C_CLM_NAME_VAC_NM As String = "vac_nm"
    Private Shared ReadOnly C_CLM_NAME_VAC_STATUS As String = "vac_status"
    Private Shared ReadOnly C_CLM_NAME_VAC_TATE_GATE As String = "tate_gate"
    Private Shared ReadOnly C_CLM_NAME_VAC_YOKO_GATE As String = "yoko_gate"
    Private Shared ReadOnly DB_PCKMST As String = "PCKMST"
    Private Shared ReadOnly DB_PCKPROC As String = "PCKPROC"
    Private Shared ReadOnly M0001 As String = "行を選択してください。"

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    Private Shared ReadOnly Property DB_APP As String
        Get
            ' Read from W.ClsConst on each access.
            Return W.ClsConst.CONN_STR_1
        End Get
    End Property

    '******************************************************************************
    '　機能：料金番号が変更された際に料金名と金額を表示する
    '　戻値：なし
    '******************************************************************************
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs)
        ' reset_ryokin_val runs first, then W.CommonModule.SetRyokinLabels is given the typed
        ' number together with the name and price labels.
        Call reset_ryokin_val()
        Call W.CommonModule.SetRyokinLabels(tbx_ryokin_no.Text, lbl_ryokin_name, lbl_ryokin_price)
    End Sub

    '******************************************************************************
    '　機能：OK処理 (保存できたら閉じる)
    '　戻値：なし
    '******************************************************************************
    Private Sub OkProcess()
        ' The notice is erased before saving; DialogResult is set only when DoSaveValue returns
        ' True, so after a failed save a modal dialog stays open.
        Call EraseNotice()
        If DoSaveValue() Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
