Partial Class DialogKensaDel

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly MESSAGE_001 As String = CStr(Global.W.ap.MESSAGE_001)
    ''' <summary>
    ''' Read once, when the class is first initialized.
    ''' </summary>
    Private Shared ReadOnly MESSAGE_002 As String = CStr(Global.W.ap.MESSAGE_002)

End Class
