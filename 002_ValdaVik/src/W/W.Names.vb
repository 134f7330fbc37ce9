Namespace Global.W
    ' The callers name W.W's helpers also as W.Name: this module makes those names reach W.W.
    Friend Module WNames
        Public Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form)
            W.ShowNotice(msg, parent)
        End Sub
        Public Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form, time_fadein As Integer, time_fadeout As Integer, time_disp As Integer)
            W.ShowNotice(msg, parent, time_fadein, time_fadeout, time_disp)
        End Sub
        Public Sub EraseNotice()
            W.EraseNotice()
        End Sub
        Public Sub ChangeControlBackColor_Enter(sender As Object, e As System.EventArgs)
            W.ChangeControlBackColor_Enter(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_Leave(sender As Object, e As System.EventArgs)
            W.ChangeControlBackColor_Leave(sender, e)
        End Sub
        Public Sub TextBoxTextChangedCheck(sender As Object, e As System.EventArgs)
            W.TextBoxTextChangedCheck(sender, e)
        End Sub
        Public Sub InputControlNumeric(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.InputControlNumeric(sender, e)
        End Sub
        Public Sub SetC1FlexGridBase(ByRef flex As C1.Win.C1FlexGrid.C1FlexGrid)
            W.SetC1FlexGridBase(flex)
        End Sub
        Public Sub SetC1RowGlyph(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            W.SetC1RowGlyph(c1fg)
        End Sub
        Public Sub SelectNearRow(idx As Integer, c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            W.SelectNearRow(idx, c1fg)
        End Sub
        Public Sub ati(tblname As String)
            W.ati(tblname)
        End Sub
        Public Function GetRegValue_System(valueName As String, defaultValue As String) As String
            Return W.GetRegValue_System(valueName, defaultValue)
        End Function
        Public Function GetImageDataBytes(filepath As String) As Byte()
            Return W.GetImageDataBytes(filepath)
        End Function
        Public Function GetAvailableSerialPort() As List(Of String)
            Return W.GetAvailableSerialPort()
        End Function
    End Module
End Namespace
