' DialogPvntKyokenProductName: the connection, the table prefix and the messages its pieces use.
Partial Public Class DialogPvntKyokenProductName

    ''' <summary>
    ''' 接続先 (W.ClsConst.CONN_STR_1) とテーブル名の前に付ける文字列 (既定のスキーマなので空)
    ''' </summary>
    Private NotInheritable Class cDB
        ''' <summary>
        ''' Shared, so every instance connects through W.ClsConst.CONN_STR_1.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectStr As String
            Get
                Return W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Const DBPrefix As String = ""
    End Class

    ''' <summary>
    ''' メッセージ
    ''' </summary>
    Private NotInheritable Class fMessage
        Friend NotInheritable Class cMsg
            ''' <summary>
            ''' Q_K_ entries are message bodies and Q_T_ entries are their box titles; the I_ and E_
            ''' entries follow the same K/T split.
            ''' </summary>
            Friend Shared ReadOnly Q_K_Commit As String = "製品名の一覧を保存します。よろしいですか？"
            Friend Shared ReadOnly Q_T_Commit As String = "保存の確認"
            Friend Shared ReadOnly Q_K_Cancel As String = "変更を保存せずに閉じます。よろしいですか？"
            Friend Shared ReadOnly Q_T_Confirmation As String = "確認"
            Friend Shared ReadOnly I_K_Insert As String = "製品名を追加しました。"
            Friend Shared ReadOnly I_K_Update As String = "製品名を変更しました。"
            Friend Shared ReadOnly I_K_Delete As String = "製品名を削除しました。"
            ''' <summary>
            ''' E_K_SelGrid is for editing and E_K_SelGrid1 is for deleting, when no row is
            ''' selected.
            ''' </summary>
            Friend Shared ReadOnly E_K_SelGrid As String = "編集する製品名を選択してください。"
            Friend Shared ReadOnly E_K_SelGrid1 As String = "削除する製品名を選択してください。"
            Friend Shared ReadOnly E_T_Confirmation As String = "確認"
            Friend Shared ReadOnly E_T_Selection As String = "選択"
        End Class
    End Class

    ''' <summary>
    ''' 削除確認のメッセージ ({0} は製品名)
    ''' </summary>
    Private NotInheritable Class msg
        ''' <summary>
        ''' {0} is a String.Format placeholder for the product name, for example
        ''' String.Format(Q_K_DELETE, name).
        ''' </summary>
        Friend Shared ReadOnly Q_K_DELETE As String = "製品名「{0}」を削除します。よろしいですか？"
        Friend Shared ReadOnly Q_T_DELETE As String = "削除の確認"
    End Class

End Class
