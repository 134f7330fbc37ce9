' DialogPvntKyokenCo: the connection and the table name (W.ad) under the names its pieces use.
Partial Public Class DialogPvntKyokenCo

    ''' <summary>
    ''' 接続文字列とテーブル名 (W.ad) の別名
    ''' </summary>
    Private NotInheritable Class DB
        Friend Shared ReadOnly Property W As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PRT_SETTING As String
            Get
                Return Global.W.ClsConst.MST_PRT_SETTING
            End Get
        End Property
    End Class

End Class
