Partial Class DialogKensaUser

    Private Shared ReadOnly Property DB_Req As String
        Get
            Return Global.W.ad.W
        End Get
    End Property

    ' 文字列リソース (W.ap)
    Private Shared ReadOnly ATTENTION_CMN_TOUROKU As String = CStr(Global.W.ap.ATTENTION_CMN_TOUROKU)
    Private Shared ReadOnly COLMUN_KIND2_NAME1 As String = CStr(Global.W.ap.COLMUN_KIND2_NAME1)
    Private Shared ReadOnly TITLE_CMN_CONFIRM As String = CStr(Global.W.ap.TITLE_CMN_CONFIRM)

    ''' <summary>
    ''' 名前の入力を MaxLength (Shift_JIS のバイト数) までにする
    ''' </summary>
    Private Sub M(sender As Object, e As KeyPressEventArgs)
        Global.W.W.TextBoxByteSizeLimit(sender, e)
    End Sub

End Class
