' FormNumberDisplay: the release of COM objects its closing calls (the screen holds none).
Partial Public Class FormNumberDisplay

    ''' <summary>
    ''' 画面で使った COM オブジェクトを解放する (この画面は COM オブジェクトを持たない)
    ''' </summary>
    Private Sub Release_Com()
    End Sub

End Class
