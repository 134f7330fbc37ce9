Partial Public Class DialogInsPlan

    ''' <summary>
    ''' 編集する行の値を画面に表示する
    ''' </summary>
    Private Sub DialogInsPlan_Load(sender As Object, e As System.EventArgs)

        初期設定()

        ' IsNumeric is False for DBNull or non-numeric text, so those values become 0.
        Dim ins_no As Integer = If(IsNumeric(m_row_edit("Ins_No")), CInt(m_row_edit("Ins_No")), 0)
        ' Ins_No is one-based. With 5 items, Ins_No 3 selects index 2, while 0 or 6 gives -1 and
        ' nothing is selected.
        cbbx_ryokin_ins_no.SelectedIndex = If(ins_no >= 1 AndAlso ins_no <= cbbx_ryokin_ins_no.Items.Count, ins_no - 1, -1)

        ' Only the plan name is checked for DBNull before display.
        tbx_plan_name.Text = If(IsDBNull(m_row_edit("Ins_Plan_Name")), "", CStr(m_row_edit("Ins_Plan_Name")))
        ' The limit and rate columns go straight through CStr, so they must hold values.
        tbx_limit_visit.Text = CStr(m_row_edit("Limit_Visit"))
        tbx_limit_hosp.Text = CStr(m_row_edit("Limit_Hosp"))
        tbx_limit_op.Text = CStr(m_row_edit("Limit_Op"))
        tbx_limit_day.Text = CStr(m_row_edit("Limit_Day"))
        tbx_limit_total.Text = CStr(m_row_edit("Limit_Total"))
        tbx_coverage_rate.Text = CStr(m_row_edit("Reimbu_Rate"))

    End Sub

End Class
