Partial Class DialogKensaUser

    ''' <summary>
    ''' The getter reads Global.W.ClsConst.CONN_STR_1 on every access and keeps no copy in this
    ''' class.
    ''' </summary>
    Private Shared ReadOnly Property DB_Req As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ' 文字列と列名
    Private Shared ReadOnly ATTENTION_CMN_TOUROKU As String = "登録します。よろしいですか？"
    Private Shared ReadOnly COLMUN_KIND2_NAME1 As String = "pet_kind_name"
    Private Shared ReadOnly TITLE_CMN_CONFIRM As String = "確認"

End Class
