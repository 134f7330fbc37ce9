Partial Class DialogKensaItemSelect

    Private Const QT_CHANGE As String = "'"
    Private Const CHANGED_QT As String = "''"
    Private Const LIKE1 As String = " LIKE '"
    Private Const LIKE2 As String = "'"

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly KENSA_CODE As String = CStr(Global.W.ap.KENSA_CODE)
    Private Shared ReadOnly K_CATEGORY As String = CStr(Global.W.ap.K_CATEGORY)
    Private Shared ReadOnly K_KANA_NAME As String = CStr(Global.W.ap.K_KANA_NAME)
    Private Shared ReadOnly K_KANA_NAME_SEARCH As String = CStr(Global.W.ap.K_KANA_NAME_SEARCH)
    Private Shared ReadOnly K_NAME As String = CStr(Global.W.ap.K_NAME)
    Private Shared ReadOnly K_UNIT As String = CStr(Global.W.ap.K_UNIT)
    Private Shared ReadOnly T_OTHER As String = CStr(Global.W.ap.T_OTHER)
    Private Shared ReadOnly T_PRESSURE_L As String = CStr(Global.W.ap.T_PRESSURE_L)
    Private Shared ReadOnly T_PRESSURE_R As String = CStr(Global.W.ap.T_PRESSURE_R)
    Private Shared ReadOnly T_PULSE_L As String = CStr(Global.W.ap.T_PULSE_L)
    Private Shared ReadOnly T_PULSE_R As String = CStr(Global.W.ap.T_PULSE_R)
    Private Shared ReadOnly T_SIGNAL As String = CStr(Global.W.ap.T_SIGNAL)

End Class
