' DialogPvntVacChk: the column names, texts and table names it uses (the hidden table W.ap), the connection, the fee
' number's handler and the OK step.
Partial Public Class DialogPvntVacChk

    '列名・文言・テーブル名 (W.ap)
    Private Shared ReadOnly C_CLM_NAME_VACCD As String = W.ap.VacChk_C_CLM_NAME_VACCD()
    Private Shared ReadOnly C_CLM_NAME_VAC_CHK_STATUS As String = W.ap.VacChk_C_CLM_NAME_VAC_CHK_STATUS()
    Private Shared ReadOnly C_CLM_NAME_VAC_KB As String = W.ap.VacChk_C_CLM_NAME_VAC_KB()
    Private Shared ReadOnly C_CLM_NAME_VAC_NM As String = W.ap.VacChk_C_CLM_NAME_VAC_NM()
    Private Shared ReadOnly C_CLM_NAME_VAC_STATUS As String = W.ap.VacChk_C_CLM_NAME_VAC_STATUS()
    Private Shared ReadOnly C_CLM_NAME_VAC_TATE_GATE As String = W.ap.VacChk_C_CLM_NAME_VAC_TATE_GATE()
    Private Shared ReadOnly C_CLM_NAME_VAC_YOKO_GATE As String = W.ap.VacChk_C_CLM_NAME_VAC_YOKO_GATE()
    Private Shared ReadOnly DB_PCKMST As String = W.ap.VacChk_DB_PCKMST()
    Private Shared ReadOnly DB_PCKPROC As String = W.ap.VacChk_DB_PCKPROC()
    Private Shared ReadOnly M0001 As String = W.ap.VacChk_M0001()

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    Private Shared ReadOnly Property DB_APP As String
        Get
            Return W.ad.W
        End Get
    End Property

    '******************************************************************************
    '　機能：料金番号が変更された際に料金名と金額を表示する
    '　戻値：なし
    '******************************************************************************
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs)
        Call reset_ryokin_val()
        Call W.W.SetRyokinLabels(tbx_ryokin_no.Text, lbl_ryokin_name, lbl_ryokin_price)
    End Sub

    '******************************************************************************
    '　機能：OK処理 (保存できたら閉じる)
    '　戻値：なし
    '******************************************************************************
    Private Sub OkProcess()
        Call EraseNotice()
        If DoSaveValue() Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
