' DialogPvntAntibodyEdit: the column names and texts its pieces use.
Partial Public Class DialogPvntAntibodyEdit

    '文言
    Private Shared ReadOnly msg_err_openform As String = "画面を開けませんでした。"

    ''' <summary>
    ''' 列名・文言
    ''' </summary>
    Private NotInheritable Class AbtMasterInfo
        ''' <summary>
        ''' The name field maps to the ITEM_NAME column.
        ''' </summary>
        Friend Shared ReadOnly name As String = "ITEM_NAME"
    End Class

    ''' <summary>
    ''' 列名・文言
    ''' </summary>
    Private NotInheritable Class AbtResult
        ''' <summary>
        ''' Display labels for the three result levels: low value, middle value and high value.
        ''' </summary>
        Friend Shared ReadOnly lowhigh As String = "低値"
        Friend Shared ReadOnly midlimit As String = "中間値"
        Friend Shared ReadOnly high As String = "高値"
    End Class

    ''' <summary>
    ''' 列名・文言
    ''' </summary>
    Private NotInheritable Class AbtUnitEntryDataTable
        ''' <summary>
        ''' Result columns. val_low and val_high map to VALUE1 and VALUE2, and lowjudge maps to
        ''' HANTEI_FLAG1; no name for a second flag column is given here.
        ''' </summary>
        Friend Shared ReadOnly result As String = "RESULT"
        Friend Shared ReadOnly val_low As String = "VALUE1"
        Friend Shared ReadOnly val_high As String = "VALUE2"
        Friend Shared ReadOnly lowjudge As String = "HANTEI_FLAG1"
        Friend Shared ReadOnly color As String = "COLOR"
        Friend Shared ReadOnly comment As String = "COMMENT"
    End Class

End Class
