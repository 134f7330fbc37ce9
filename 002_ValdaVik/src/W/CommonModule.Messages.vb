' W.CommonModule: the message boxes and notices the screens call.
Namespace Global.W
    Partial Friend Class CommonModule

        ''' <summary>
        ''' メッセージを表示する (音を鳴らさない: アイコンなしの MessageBox)
        ''' </summary>
        Friend Shared Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String) As DialogResult
            ' MessageBox.Show with text alone gives an OK button, an empty caption and no icon.
            Return MessageBox.Show(text)
        End Function

        Friend Shared Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' Whatever icon is passed is shown, the same as a plain MessageBox call.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' 複数のラベルを点滅させる
        ''' </summary>
        Public Shared Sub BlinkLabel(lbls As List(Of System.Windows.Forms.Label))
            ' The list becomes an array for the ParamArray overload, so all the labels blink
            ' together. The UI thread is blocked for about 600 ms, even for an empty list.
            BlinkLabel(lbls.ToArray())
        End Sub

        ''' <summary>
        ''' データ更新の失敗を知らせる
        ''' </summary>
        Friend Shared Sub EventChangedData(msg As String)
            ' The dialog result is ignored. The caller continues only after the user presses OK.
            System.Windows.Forms.MessageBox.Show(msg, "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Sub

    End Class
End Namespace
