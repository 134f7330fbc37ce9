' DialogPvntFilaMonth: the SQL, column names and texts it uses (the hidden table W.ap), the connection, and the month
' check boxes' handler that shows the next month.
Partial Public Class DialogPvntFilaMonth

    'SQL・列名・文言 (W.ap)
    Private Shared ReadOnly qrystr As String = W.ap.FilaMonth_qrystr()
    Private Shared ReadOnly CHECK_UPDT_TXT As String = W.ap.FilaMonth_CHECK_UPDT_TXT()
    Private Shared ReadOnly NOTIFICATION As String = W.ap.FilaMonth_NOTIFICATION()
    Private Shared ReadOnly updtqrystr As String = W.ap.FilaMonth_updtqrystr()
    Private Shared ReadOnly jan As String = W.ap.FilaMonth_jan()
    Private Shared ReadOnly feb As String = W.ap.FilaMonth_feb()
    Private Shared ReadOnly mac As String = W.ap.FilaMonth_mac()
    Private Shared ReadOnly apr As String = W.ap.FilaMonth_apr()
    Private Shared ReadOnly may As String = W.ap.FilaMonth_may()
    Private Shared ReadOnly jun As String = W.ap.FilaMonth_jun()
    Private Shared ReadOnly jul As String = W.ap.FilaMonth_jul()
    Private Shared ReadOnly aug As String = W.ap.FilaMonth_aug()
    Private Shared ReadOnly sep As String = W.ap.FilaMonth_sep()
    Private Shared ReadOnly oct As String = W.ap.FilaMonth_oct()
    Private Shared ReadOnly nov As String = W.ap.FilaMonth_nov()
    Private Shared ReadOnly dece As String = W.ap.FilaMonth_dece()
    Private Shared ReadOnly SQL_equ_apst As String = W.ap.FilaMonth_SQL_equ_apst()
    Private Shared ReadOnly Flag_On As String = W.ap.FilaMonth_Flag_On()
    Private Shared ReadOnly Flag_off As String = W.ap.FilaMonth_Flag_off()
    Private Shared ReadOnly SQL_UPDATE As String = W.ap.FilaMonth_SQL_UPDATE()
    Private Shared ReadOnly usrsql_01 As String = W.ap.FilaMonth_usrsql_01()
    Private Shared ReadOnly usrsql_02 As String = W.ap.FilaMonth_usrsql_02()
    Private Shared ReadOnly usrsql_03 As String = W.ap.FilaMonth_usrsql_03()
    Private Shared ReadOnly usrsql_04 As String = W.ap.FilaMonth_usrsql_04()
    Private Shared ReadOnly usrsql_05 As String = W.ap.FilaMonth_usrsql_05()
    Private Shared ReadOnly usrsql_06 As String = W.ap.FilaMonth_usrsql_06()
    Private Shared ReadOnly usrsql_07 As String = W.ap.FilaMonth_usrsql_07()
    Private Shared ReadOnly usrsql_08 As String = W.ap.FilaMonth_usrsql_08()
    Private Shared ReadOnly usrsql_09 As String = W.ap.FilaMonth_usrsql_09()
    Private Shared ReadOnly usrsql_10 As String = W.ap.FilaMonth_usrsql_10()
    Private Shared ReadOnly usrsql_11 As String = W.ap.FilaMonth_usrsql_11()
    Private Shared ReadOnly usrsql_12 As String = W.ap.FilaMonth_usrsql_12()

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    Private Shared ReadOnly Property Df As String
        Get
            Return W.ad.W
        End Get
    End Property

    ''' <summary>
    ''' 月のチェックが変更された: 今月の次から見て最初にチェックされた月を次回として表示する
    ''' </summary>
    Private Sub cbx_month_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim boxes As CheckBox() = {cbx_month_1, cbx_month_2, cbx_month_3, cbx_month_4, cbx_month_5, cbx_month_6, _
                                   cbx_month_7, cbx_month_8, cbx_month_9, cbx_month_10, cbx_month_11, cbx_month_12}
        Dim thisMonth As New Date(Today.Year, Today.Month, 1)
        lbl_next_date.Text = ""
        For n As Integer = 1 To 12
            Dim d As Date = thisMonth.AddMonths(n)
            If boxes(d.Month - 1).Checked Then
                lbl_next_date.Text = d.ToString("yyyy/MM")
                Exit For
            End If
        Next
    End Sub

End Class
