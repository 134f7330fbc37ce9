Partial Public Class DialogPvntKyokenProductName

    ''' <summary>
    ''' 接続先 (W.ad.W) とテーブル名の前に付ける文字列 (既定のスキーマなので空)
    ''' </summary>
    Private NotInheritable Class cDB
        Friend Shared ReadOnly Property ConnectStr As String
            Get
                Return W.ad.W
            End Get
        End Property
        Friend Const DBPrefix As String = ""
    End Class

    ''' <summary>
    ''' メッセージ (W.ap)
    ''' </summary>
    Private NotInheritable Class fMessage
        Friend NotInheritable Class cMsg
            Friend Shared ReadOnly Q_K_Commit As String = W.ap.fMessage_Q_K_Commit()
            Friend Shared ReadOnly Q_T_Commit As String = W.ap.fMessage_Q_T_Commit()
            Friend Shared ReadOnly Q_K_Cancel As String = W.ap.fMessage_Q_K_Cancel()
            Friend Shared ReadOnly Q_T_Confirmation As String = W.ap.fMessage_Q_T_Confirmation()
            Friend Shared ReadOnly I_K_Insert As String = W.ap.fMessage_I_K_Insert()
            Friend Shared ReadOnly I_K_Update As String = W.ap.fMessage_I_K_Update()
            Friend Shared ReadOnly I_K_Delete As String = W.ap.fMessage_I_K_Delete()
            Friend Shared ReadOnly E_K_SelGrid As String = W.ap.fMessage_E_K_SelGrid()
            Friend Shared ReadOnly E_K_SelGrid1 As String = W.ap.fMessage_E_K_SelGrid1()
            Friend Shared ReadOnly E_T_Confirmation As String = W.ap.fMessage_E_T_Confirmation()
            Friend Shared ReadOnly E_T_Selection As String = W.ap.fMessage_E_T_Selection()
        End Class
    End Class

    ''' <summary>
    ''' 削除確認のメッセージ (W.ap)
    ''' </summary>
    Private NotInheritable Class msg
        Friend Shared ReadOnly Q_K_DELETE As String = W.ap.msg_Q_K_DELETE()
        Friend Shared ReadOnly Q_T_DELETE As String = W.ap.msg_Q_T_DELETE()
    End Class

End Class
