' DialogPvntFilaMonth: the SQL, column names and texts it uses, and the month
' check boxes' handler that shows the next month.
Partial Public Class DialogPvntFilaMonth

    'SQL・列名・文言
    Private Shared ReadOnly qrystr As String = "SELECT * FROM "
    ''' <summary>
    ''' Message text for the confirmation shown before the recommended months are saved.
    ''' </summary>
    Private Shared ReadOnly CHECK_UPDT_TXT As String = "フィラリアの推奨月を登録します。よろしいですか？"
    Private Shared ReadOnly NOTIFICATION As String = "確認"
    Private Shared ReadOnly updtqrystr As String = "UPDATE "
    ''' <summary>
    ''' Opens the SET clause, so it must come first; feb through dece each begin with a comma and
    ''' are appended after it in month order.
    ''' </summary>
    Private Shared ReadOnly jan As String = " SET month_01"
    Private Shared ReadOnly feb As String = ", month_02"
    Private Shared ReadOnly mac As String = ", month_03"
    Private Shared ReadOnly apr As String = ", month_04"
    Private Shared ReadOnly may As String = ", month_05"
    Private Shared ReadOnly jun As String = ", month_06"
    Private Shared ReadOnly jul As String = ", month_07"
    Private Shared ReadOnly aug As String = ", month_08"
    Private Shared ReadOnly sep As String = ", month_09"
    Private Shared ReadOnly oct As String = ", month_10"
    Private Shared ReadOnly nov As String = ", month_11"
    Private Shared ReadOnly dece As String = ", month_12"
    ''' <summary>
    ''' Placed after a month column and followed by Flag_On or Flag_off, this gives a quoted value,
    ''' for example month_03 = '1'.
    ''' </summary>
    Private Shared ReadOnly SQL_equ_apst As String = " = '"
    Private Shared ReadOnly Flag_On As String = "1'"
    Private Shared ReadOnly Flag_off As String = "0'"
    ''' <summary>
    ''' WHERE 1 = 1 matches every row, so the built UPDATE sets the month flags on all rows of the
    ''' table.
    ''' </summary>
    Private Shared ReadOnly SQL_UPDATE As String = " WHERE 1 = 1;"
    Private Shared ReadOnly usrsql_01 As String = "month_01"
    Private Shared ReadOnly usrsql_02 As String = "month_02"
    Private Shared ReadOnly usrsql_03 As String = "month_03"
    Private Shared ReadOnly usrsql_04 As String = "month_04"
    Private Shared ReadOnly usrsql_05 As String = "month_05"
    Private Shared ReadOnly usrsql_06 As String = "month_06"
    Private Shared ReadOnly usrsql_07 As String = "month_07"
    Private Shared ReadOnly usrsql_08 As String = "month_08"
    Private Shared ReadOnly usrsql_09 As String = "month_09"
    Private Shared ReadOnly usrsql_10 As String = "month_10"
    Private Shared ReadOnly usrsql_11 As String = "month_11"
    Private Shared ReadOnly usrsql_12 As String = "month_12"

    ''' <summary>
    ''' 月のチェックが変更された: 今月の次から見て最初にチェックされた月を次回として表示する
    ''' </summary>
    Private Sub cbx_month_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index 0 holds January, so a month number m maps to boxes(m - 1).
        Dim boxes As CheckBox() = {cbx_month_1, cbx_month_2, cbx_month_3, cbx_month_4, cbx_month_5, cbx_month_6, _
                                   cbx_month_7, cbx_month_8, cbx_month_9, cbx_month_10, cbx_month_11, cbx_month_12}
        ' Starting on day 1 keeps AddMonths from shifting the day at month ends.
        Dim thisMonth As New Date(Today.Year, Today.Month, 1)
        ' The label stays empty when no box is checked.
        lbl_next_date.Text = ""
        ' n runs from 1 to 12, so the current month is checked last, as the same month next year;
        ' for example, in November with only January checked the label shows January of next year.
        For n As Integer = 1 To 12
            Dim d As Date = thisMonth.AddMonths(n)
            If boxes(d.Month - 1).Checked Then
                lbl_next_date.Text = d.ToString("yyyy/MM")
                Exit For
            End If
        Next
    End Sub

End Class
