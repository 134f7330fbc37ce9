Partial Class FormBloodPrtSetting

    ''' <summary>
    ''' 接続文字列 (W.ClsConst.CONN_STR_1)
    ''' </summary>
    Private Shared ReadOnly Property W As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

End Class
