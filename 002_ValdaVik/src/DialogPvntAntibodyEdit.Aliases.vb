' DialogPvntAntibodyEdit: the column names and texts its pieces use (the hidden table W.ap).
Partial Public Class DialogPvntAntibodyEdit

    '文言 (W.ap)
    Private Shared ReadOnly msg_err_openform As String = W.ap.AbtEdit_msg_err_openform()

    ''' <summary>
    ''' 列名・文言 (W.ap)
    ''' </summary>
    Private NotInheritable Class AbtMasterInfo
        Friend Shared ReadOnly name As String = W.ap.AbtMasterInfo_name()
    End Class

    ''' <summary>
    ''' 列名・文言 (W.ap)
    ''' </summary>
    Private NotInheritable Class AbtResult
        Friend Shared ReadOnly lowhigh As String = W.ap.AbtResult_lowhigh()
        Friend Shared ReadOnly midlimit As String = W.ap.AbtResult_midlimit()
        Friend Shared ReadOnly high As String = W.ap.AbtResult_high()
    End Class

    ''' <summary>
    ''' 列名・文言 (W.ap)
    ''' </summary>
    Private NotInheritable Class AbtUnitEntryDataTable
        Friend Shared ReadOnly result As String = W.ap.AbtUnitEntryDataTable_result()
        Friend Shared ReadOnly val_low As String = W.ap.AbtUnitEntryDataTable_val_low()
        Friend Shared ReadOnly val_high As String = W.ap.AbtUnitEntryDataTable_val_high()
        Friend Shared ReadOnly lowjudge As String = W.ap.AbtUnitEntryDataTable_lowjudge()
        Friend Shared ReadOnly color As String = W.ap.AbtUnitEntryDataTable_color()
        Friend Shared ReadOnly comment As String = W.ap.AbtUnitEntryDataTable_comment()
    End Class

End Class
