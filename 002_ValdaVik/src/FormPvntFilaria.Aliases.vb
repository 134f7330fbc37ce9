' FormPvntFilaria: the notice texts its pieces use (the hidden table W.ap).
Partial Public Class FormPvntFilaria

    ''' <summary>
    ''' 通知の文言 (W.ap)
    ''' </summary>
    Private NotInheritable Class MsgStrings
        Friend Shared ReadOnly NOTICE_INPUTTED As String = W.ap.MsgStrings_NOTICE_INPUTTED()
        Friend Shared ReadOnly NOTICE_INPUTTED_MONTHLY_SETTING As String = W.ap.MsgStrings_NOTICE_INPUTTED_MONTHLY_SETTING()
    End Class

End Class
