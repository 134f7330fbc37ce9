Partial Class DialogDmCoAddEdit

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly conSysName As String = CStr(Global.W.ap.conSysName)
    Private Shared ReadOnly conBtnNameAdd As String = CStr(Global.W.ap.conBtnNameAdd)
    Private Shared ReadOnly conBtnNameEdit As String = CStr(Global.W.ap.conBtnNameEdit)
    Private Shared ReadOnly conDbDmcoSeqName As String = CStr(Global.W.ap.conDbDmcoSeqName)
    Private Shared ReadOnly conDbDmcoTypeName As String = CStr(Global.W.ap.conDbDmcoTypeName)
    Private Shared ReadOnly conDbDmcoTitleName As String = CStr(Global.W.ap.conDbDmcoTitleName)
    Private Shared ReadOnly conDbDmcoTextHeaderName As String = CStr(Global.W.ap.conDbDmcoTextHeaderName)
    Private Shared ReadOnly conDbDmcoTextCommentName As String = CStr(Global.W.ap.conDbDmcoTextCommentName)

End Class
