' frmReWriteABS: the screen's states and the fixed print text used when debugging.
Partial Public Class frmReWriteABS

    '画面の状態
    Private Const STS_INFO As String = "INFO"
    Private Const STS_PREPARING As String = "PREPARING"
    Private Const STS_ERR_END As String = "ERR_END"
    Private Const STS_WARNING As String = "WARNING"

    'デバッグ時の固定印字
    Private Const STR_SKIP_BROADCDNO As String = "BROADCARDNO"

End Class
