Namespace Global.W
    Partial Friend Module WNames
        Public Sub TextBoxByteSizeLimit(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.TextBoxByteSizeLimit(sender, e)
        End Sub
        Public Sub ati(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.ati(sender, e)
        End Sub
        Public Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String) As System.Windows.Forms.DialogResult
            Return W.不發出聲音作業完成並顯示要顯示的訊息視窗(text)
        End Function
        Public Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return W.不發出聲音作業完成並顯示要顯示的訊息視窗(text, caption, buttons, icon)
        End Function
        Public ReadOnly Property cn As String
            Get
                Return ad.W
            End Get
        End Property
        Public ReadOnly Property MST_TABOO As String
            Get
                Return ad.MST_TABOO
            End Get
        End Property
    End Module
End Namespace
