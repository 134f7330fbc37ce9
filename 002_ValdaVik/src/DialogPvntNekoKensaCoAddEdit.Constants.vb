' DialogPvntNekoKensaCoAddEdit: its captions and the MST_PVNT_PRT_NEKO_KENSA_CO columns.
Partial Public Class DialogPvntNekoKensaCoAddEdit

    '文言
    Private Shared ReadOnly Const_ShinkiTouroku As String = "一般名と検査項目の新規登録"
    Private Shared ReadOnly Const_Touroku As String = "登録"
    Private Shared ReadOnly Const_Henshu As String = "一般名と検査項目の編集"
    Private Shared ReadOnly Const_Henkou As String = "変更"

    'MST_PVNT_PRT_NEKO_KENSA_CO の列 (DialogPvntNekoKensaCo と同じ列)
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Id As String = "seq"
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Name As String = "general_name"
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Comment As String = "kensa_item_name"
    ''' <summary>
    ''' Same column as Lng_Pvnt_Neko_Kensa_Ti_Id, so seq serves both as the row key and as the
    ''' display order.
    ''' </summary>
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Display_Order As String = "seq"

End Class
