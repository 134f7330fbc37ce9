' DialogPvntKyokenPostPoneAddEdit: the texts and column names its pieces use.
Partial Public Class DialogPvntKyokenPostPoneAddEdit

    ''' <summary>
    ''' 文字列・列名
    ''' </summary>
    Private NotInheritable Class common_const
        ''' <summary>
        ''' Caption pairs: msg_info_tsuika goes with new_ok for adding, and msg_info_henkou goes
        ''' with update_ok for changing.
        ''' </summary>
        Friend Shared ReadOnly msg_info_tsuika As String = "延期理由の追加"
        Friend Shared ReadOnly new_ok As String = "追加"
        Friend Shared ReadOnly msg_info_henkou As String = "延期理由の変更"
        Friend Shared ReadOnly update_ok As String = "変更"
        ''' <summary>
        ''' Column names of the reason rows.
        ''' </summary>
        Friend Shared ReadOnly printdecide_mm_reason As String = "reason"
        Friend Shared ReadOnly printdecide_no As String = "reason_no"
        Friend Shared ReadOnly list_num As String = "list_num"
    End Class

End Class
