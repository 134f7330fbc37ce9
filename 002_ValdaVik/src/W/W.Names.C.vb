Namespace Global.W
    Partial Friend Module WNames
        Public Sub ReLoadTables(tblname As String)
            W.ReLoadTables(tblname)
        End Sub
        Public Sub ath(sender As Object, e As System.EventArgs)
            W.ath(sender, e)
        End Sub
        ' メイン DB の接続文字列 (W.ad.W)
        Public ReadOnly Property DB_ConnectString As String
            Get
                Return ad.W
            End Get
        End Property
    End Module
End Namespace
