' DialogPvntFilaKensaCoAddEdit: the texts and column names its pieces use (the hidden table W.ap).
Partial Public Class DialogPvntFilaKensaCoAddEdit

    ''' <summary>
    ''' 文言と列名 (W.ap)
    ''' </summary>
    Private NotInheritable Class P
        Friend NotInheritable Class 错
            Friend Shared ReadOnly 不良検査会社追加 As String = W.ap.P_错_不良検査会社追加()
            Friend Shared ReadOnly 不良検査会社編集 As String = W.ap.P_错_不良検査会社編集()
            Friend Shared ReadOnly 上書き As String = W.ap.P_错_上書き()
        End Class
        Friend NotInheritable Class DB
            Friend NotInheritable Class 不良検査会社
                Friend Shared ReadOnly 名称 As String = W.ap.P_DB_不良検査会社_名称()
                Friend Shared ReadOnly コメント As String = W.ap.P_DB_不良検査会社_コメント()
            End Class
            Friend NotInheritable Class 比較無視フィールド
                Friend Shared ReadOnly DB操作 As String = W.ap.P_DB_比較無視フィールド_DB操作()
                Friend Shared ReadOnly 管理値 As String = W.ap.P_DB_比較無視フィールド_管理値()
            End Class
        End Class
    End Class

End Class
