' DialogPvntKyokenPostPoneAddEdit: the texts its pieces use (the hidden table W.ap).
Partial Public Class DialogPvntKyokenPostPoneAddEdit

    ''' <summary>
    ''' 文字列 (W.ap)
    ''' </summary>
    Private NotInheritable Class common_const
        Friend Shared ReadOnly msg_info_tsuika As String = W.ap.common_const_msg_info_tsuika()
        Friend Shared ReadOnly new_ok As String = W.ap.common_const_new_ok()
        Friend Shared ReadOnly msg_info_henkou As String = W.ap.common_const_msg_info_henkou()
        Friend Shared ReadOnly update_ok As String = W.ap.common_const_update_ok()
        Friend Shared ReadOnly printdecide_mm_reason As String = W.ap.common_const_printdecide_mm_reason()
        Friend Shared ReadOnly printdecide_no As String = W.ap.common_const_printdecide_no()
        Friend Shared ReadOnly list_num As String = W.ap.common_const_list_num()
    End Class

End Class
