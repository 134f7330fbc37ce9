Partial Class DialogSpecEtcTax

    ''' <summary>
    ''' 税率が空の間は登録できない
    ''' </summary>
    Private Sub tbx_tax_rate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only an empty box disables OK; a box holding just spaces still enables it.
        Me.btn_ok.Enabled = (Me.tbx_tax_rate.Text <> "")
    End Sub

End Class
