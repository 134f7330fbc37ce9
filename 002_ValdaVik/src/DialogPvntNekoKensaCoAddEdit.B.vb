Partial Public Class DialogPvntNekoKensaCoAddEdit

    '文言 (W.ap)
    Private Shared ReadOnly Const_ShinkiTouroku As String = W.ap.NekoKensaCo_Const_ShinkiTouroku()
    Private Shared ReadOnly Const_Touroku As String = W.ap.NekoKensaCo_Const_Touroku()
    Private Shared ReadOnly Const_Henshu As String = W.ap.NekoKensaCo_Const_Henshu()
    Private Shared ReadOnly Const_Henkou As String = W.ap.NekoKensaCo_Const_Henkou()

    'MST_PVNT_PRT_NEKO_KENSA_CO の列 (DialogPvntNekoKensaCo と同じ列)
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Id As String = W.ap.seq_()
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Name As String = W.ap.一般名()
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Comment As String = W.ap.検査項目名()
    Private Shared ReadOnly Lng_Pvnt_Neko_Kensa_Ti_Display_Order As String = W.ap.印字順()

End Class
