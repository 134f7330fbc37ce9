' DialogPvntKyokenCo: the table name (W.ad) under the name its pieces use.
Partial Public Class DialogPvntKyokenCo

    ''' <summary>
    ''' テーブル名 (W.ad) の別名
    ''' </summary>
    Private NotInheritable Class DB
        Friend Shared ReadOnly Property MST_PRT_SETTING As String
            Get
                Return Global.W.ClsConst.MST_PRT_SETTING
            End Get
        End Property
    End Class

End Class
