Partial Class DialogDmCoAddEdit

    ' 文字列と列名
    Private Shared ReadOnly conSysName As String = "DMコメント設定"
    ''' <summary>
    ''' Button captions, the first for add mode and the second for edit mode.
    ''' </summary>
    Private Shared ReadOnly conBtnNameAdd As String = "登録"
    Private Shared ReadOnly conBtnNameEdit As String = "変更"
    ''' <summary>
    ''' Column names are literal strings here, so a renamed database column must be renamed in these
    ''' constants too.
    ''' </summary>
    Private Shared ReadOnly conDbDmcoSeqName As String = "ID"
    Private Shared ReadOnly conDbDmcoTypeName As String = "TYPE"
    Private Shared ReadOnly conDbDmcoTitleName As String = "TITLE"
    Private Shared ReadOnly conDbDmcoTextHeaderName As String = "TEXT_HEADER"
    Private Shared ReadOnly conDbDmcoTextCommentName As String = "TEXT_COMMENT"

End Class
