' DialogEkartePrescriptionAddEdit: the OK button (writes the entry to the prescription master's row) and the fee
' number's name and price.
Partial Public Class DialogEkartePrescriptionAddEdit

    ''' <summary>
    ''' 確定：入力内容を処方マスタの行に反映する (追加時は新しい行を加える)
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' The number is the prefix label followed by the trimmed suffix text. For example, prefix
        ' "1234" and suffix " 05 " give "123405".
        Dim psno As String = lbl_ps_no_prefix.Text & mf_txbx_get_String(tbx_ps_no_suffix)

        '処方番号の重複チェック (編集中の行は除く)
        lbl_warn_dupe.Visible = False
        ' This scan is linear over the whole master. It stops at the first clash, shows the
        ' warning and writes nothing, so the dialog stays open for correction.
        For Each row As DataRow In prescription_master.Rows
            ' The edited row is skipped, so saving it under its own unchanged number passes.
            ' Deleted rows are skipped because reading their current values throws.
            If row IsNot row_edit AndAlso row.RowState <> DataRowState.Deleted AndAlso mf_pxRow_get_String(row, NMEPP.PS_NO) = psno Then
                lbl_warn_dupe.Visible = True
                Exit Sub
            End If
        Next

        'Load の逆：引用符は二重にして格納する
        Dim dr As DataRow = If(row_edit, prescription_master.NewRow())
        dr(NMEPP.PS_NO.name) = psno
        dr(NMEPP.MEDICINE_CODE.name) = mf_txbx_get_String(tbx_medicine_code)
        dr(NMEPP.JUCHUMEISAI_NUMBER.name) = mf_txbx_get_String(tbx_jan_code)
        dr(NMEPP.MEDICINE_NAME.name) = tbx_medicine_name.Text.Replace("'", "''")
        dr(NMEPP.MEDICINE_TYPE.name) = tbx_medicine_type.Text.Replace("'", "''")
        dr(NMEPP.EFFICACY_TYPE.name) = tbx_efficacy_type.Text.Replace("'", "''")
        dr(NMEPP.TREAT_METHOD.name) = tbx_method.Text.Replace("'", "''")
        dr(NMEPP.TREAT_PART.name) = tbx_target.Text.Replace("'", "''")
        dr(NMEPP.TREAT_EFFECT.name) = tbx_efficacy.Text.Replace("'", "''")
        dr(NMEPP.ADMIN_AMOUNT.name) = tbx_admin_dose.Text.Replace("'", "''")
        ' An empty DB number is stored as DBNull rather than as an empty string.
        dr(NMEPP.DB_NO.name) = If(tbx_db_no.Text = "", CObj(DBNull.Value), tbx_db_no.Text.Replace("'", "''"))
        dr(NMEPP.URL.name) = tbx_url.Text.Replace("'", "''")
        ' The fee number is the only free-text field stored without quote doubling. Empty becomes
        ' DBNull.
        dr(NMEPP.TOKUREI_RYOUKIN_NO.name) = If(tbx_ryokin_no.Text = "", CObj(DBNull.Value), tbx_ryokin_no.Text)
        ' Only a new row is added. An edited row already belongs to the table, so the assignments
        ' above changed it in place.
        If row_edit Is Nothing Then
            prescription_master.Rows.Add(dr)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' 料金番号が変わったら料金項目の名称と金額を表示する
    ''' </summary>
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs) Handles tbx_ryokin_no.TextChanged
        ' The labels are cleared first, so a non-numeric or unknown number never leaves the
        ' previous fee's name and price showing.
        set_lbl_ryokin_value()
        If Not IsNumeric(tbx_ryokin_no.Text) Then Exit Sub
        Try
            Dim dt As New DataTable
            Using sda As New SqlClient.SqlDataAdapter(Global.W.ClsConst.SELECT_ & Global.W.ClsConst.MST_RYOKIN & " WHERE ryokin_no = @no", Global.W.ClsConst.CONN_STR_1)
                sda.SelectCommand.Parameters.AddWithValue("@no", tbx_ryokin_no.Text)
                sda.Fill(dt)
            End Using
            ' With no matching row, the labels stay empty. Any failure is swallowed, and labels
            ' keep whatever was set before it.
            If dt.Rows.Count > 0 Then
                lbl_ryokin_name.Text = CStr(dt.Rows(0)("ryokin_name"))
                lbl_ryokin_price.Text = CStr(dt.Rows(0)("unitprice"))
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
