Namespace Global.W
    Partial Friend Class W

        ''' <summary>
        ''' 製品の種類を取得する (GetProductType と同じ)
        ''' </summary>
        Friend Shared Function bcd() As ProductType
            Return GetProductType()
        End Function

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub SelectText(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub ENTER_KeyDown_EventHandler(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

    End Class
End Namespace
