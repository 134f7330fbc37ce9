Namespace Global.W
    Partial Friend Module WNames
        Public Sub SelectAllText_EnterClick(sender As Object, e As System.EventArgs)
            W.SelectAllText_EnterClick(sender, e)
        End Sub
        Public Sub KeyPress_JanStexCheck(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            W.KeyPress_JanStexCheck(sender, e)
        End Sub
        ' メイン DB の接続文字列 (W.ad.W)
        Public ReadOnly Property DB As String
            Get
                Return ad.W
            End Get
        End Property
        Public ReadOnly Property MST_BLOOD_EXAM_EVAL As String
            Get
                Return ad.MST_BLOOD_EXAM_EVAL
            End Get
        End Property
        Public ReadOnly Property MST_BLOOD_EXAM_FINDING As String
            Get
                Return ad.MST_BLOOD_EXAM_FINDING
            End Get
        End Property
        ' 患者テーブル (診療側、検査評価の既定値は PTID -9999 の行)
        Public Const SYS_PATIENTS As String = "SYS_PATIENTS"
    End Module
End Namespace
