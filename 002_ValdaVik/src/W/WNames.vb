Namespace Global.W
    ' The callers name CommonModule's helpers, the main connection and some table names also as W.Name: this module
    ' makes those names reach W.CommonModule and W.ad.
    Friend Module WNames
        Public Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form)
            CommonModule.ShowNotice(msg, parent)
        End Sub
        Public Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form, time_fadein As Integer, time_fadeout As Integer, time_disp As Integer)
            CommonModule.ShowNotice(msg, parent, time_fadein, time_fadeout, time_disp)
        End Sub
        Public Sub EraseNotice()
            CommonModule.EraseNotice()
        End Sub
        Public Sub ChangeControlBackColor_Enter(sender As Object, e As System.EventArgs)
            CommonModule.ChangeControlBackColor_Enter(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_Leave(sender As Object, e As System.EventArgs)
            CommonModule.ChangeControlBackColor_Leave(sender, e)
        End Sub
        Public Sub TextBoxTextChangedCheck(sender As Object, e As System.EventArgs)
            CommonModule.TextBoxTextChangedCheck(sender, e)
        End Sub
        Public Sub InputControlNumeric(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.InputControlNumeric(sender, e)
        End Sub
        Public Sub SetC1FlexGridBase(ByRef flex As C1.Win.C1FlexGrid.C1FlexGrid)
            CommonModule.SetC1FlexGridBase(flex)
        End Sub
        Public Sub SetC1RowGlyph(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            CommonModule.SetC1RowGlyph(c1fg)
        End Sub
        Public Sub SelectNearRow(idx As Integer, c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            CommonModule.SelectNearRow(idx, c1fg)
        End Sub
        Public Function GetRegValue_System(valueName As String, defaultValue As String) As String
            Return CommonModule.GetRegValue_System(valueName, defaultValue)
        End Function
        Public Function GetImageDataBytes(filepath As String) As Byte()
            Return CommonModule.GetImageDataBytes(filepath)
        End Function
        Public Function GetAvailableSerialPort() As List(Of String)
            Return CommonModule.GetAvailableSerialPort()
        End Function
        Public Sub TextBoxByteSizeLimit(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.TextBoxByteSizeLimit(sender, e)
        End Sub
        Public Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String) As System.Windows.Forms.DialogResult
            Return CommonModule.不發出聲音作業完成並顯示要顯示的訊息視窗(text)
        End Function
        Public Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return CommonModule.不發出聲音作業完成並顯示要顯示的訊息視窗(text, caption, buttons, icon)
        End Function
        Public ReadOnly Property cn As String
            Get
                Return ClsConst.CONN_STR_1
            End Get
        End Property
        Public ReadOnly Property MST_TABOO As String
            Get
                Return ClsConst.MST_TABOO
            End Get
        End Property
        Public Sub TextBoxEnter(sender As Object, e As System.EventArgs)
            CommonModule.TextBoxEnter(sender, e)
        End Sub
        Public Sub TextBoxEnterEvent(sender As Object, e As System.EventArgs)
            CommonModule.TextBoxEnterEvent(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_Enter_second(sender As Object, e As System.EventArgs)
            CommonModule.ChangeControlBackColor_Enter_second(sender, e)
        End Sub
        Public Sub InputControlKatakana(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.InputControlKatakana(sender, e)
        End Sub
        Public Sub CheckHalfTextWithCancel(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.CheckHalfTextWithCancel(sender, e)
        End Sub
        Public Sub ChangeControlBackColor_KeyPress_HanksuAlpah(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.ChangeControlBackColor_KeyPress_HanksuAlpah(sender, e)
        End Sub
        Public Sub ReLoadTables(tblname As String)
            CommonModule.ReLoadTables(tblname)
        End Sub
        ' メイン DB の接続文字列 (W.ClsConst.CONN_STR_1)
        Public ReadOnly Property DB_ConnectString As String
            Get
                Return ClsConst.CONN_STR_1
            End Get
        End Property
        Public Sub SelectAllText_EnterClick(sender As Object, e As System.EventArgs)
            CommonModule.SelectAllText_EnterClick(sender, e)
        End Sub
        Public Sub KeyPress_JanStexCheck(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            CommonModule.KeyPress_JanStexCheck(sender, e)
        End Sub
        ' メイン DB の接続文字列 (W.ClsConst.CONN_STR_1)
        Public ReadOnly Property DB As String
            Get
                Return ClsConst.CONN_STR_1
            End Get
        End Property
        Public ReadOnly Property MST_BLOOD_EXAM_EVAL As String
            Get
                Return ClsConst.MST_BLOOD_EXAM_EVAL
            End Get
        End Property
        Public ReadOnly Property MST_BLOOD_EXAM_FINDING As String
            Get
                Return ClsConst.MST_BLOOD_EXAM_FINDING
            End Get
        End Property
        ' 患者テーブル (診療側、検査評価の既定値は PTID -9999 の行)
        Public Const SYS_PATIENTS As String = "SYS_PATIENTS"
        Public Function bcd() As ad.ProductType
            Return CommonModule.bcd()
        End Function
        ''' <summary>
        ''' 通知を表示する。caption の画面が閉じるところなので、その呼び出し元の上に出す
        ''' </summary>
        Public Sub ShowNotice(msg As String, caption As String)
            For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                If f.Text = caption Then
                    CommonModule.ShowNotice(msg, If(f.Owner, f))
                    Exit Sub
                End If
            Next
        End Sub
    End Module
End Namespace
