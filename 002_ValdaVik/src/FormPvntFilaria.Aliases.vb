' FormPvntFilaria: the notice texts its pieces use.
Partial Public Class FormPvntFilaria

    ''' <summary>
    ''' 通知の文言
    ''' </summary>
    Private NotInheritable Class MsgStrings
        Friend Shared ReadOnly NOTICE_INPUTTED As String = "フィラリアの設定を登録しました。"
        Friend Shared ReadOnly NOTICE_INPUTTED_MONTHLY_SETTING As String = "フィラリアの推奨月を登録しました。"
    End Class

End Class
