Partial Class FormBloodPrtSetting

    ''' <summary>
    ''' 接続文字列 (W.ad.W)
    ''' </summary>
    Private Shared ReadOnly Property W As String
        Get
            Return Global.W.ad.W
        End Get
    End Property

End Class
