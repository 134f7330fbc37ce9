' DialogPvntFilaKensaCoAddEdit: the texts and column names its pieces use.
Partial Public Class DialogPvntFilaKensaCoAddEdit

    ''' <summary>
    ''' 文言と列名
    ''' </summary>
    Private NotInheritable Class Consts
        Friend NotInheritable Class Caption
            ''' <summary>
            ''' Window texts for the new-entry and edit cases, plus the text 変更.
            ''' </summary>
            Friend Shared ReadOnly 不良検査会社追加 As String = "検査会社の新規登録"
            Friend Shared ReadOnly 不良検査会社編集 As String = "検査会社の編集"
            Friend Shared ReadOnly 上書き As String = "変更"
        End Class
        Friend NotInheritable Class DB
            ''' <summary>
            ''' Database column names: kensa_name and kensa_comment are grouped here, and line_no
            ''' and disp_no sit in a separate class.
            ''' </summary>
            Friend NotInheritable Class 不良検査会社
                Friend Shared ReadOnly 名称 As String = "kensa_name"
                Friend Shared ReadOnly コメント As String = "kensa_comment"
            End Class
            Friend NotInheritable Class 比較無視フィールド
                Friend Shared ReadOnly DB操作 As String = "line_no"
                Friend Shared ReadOnly 管理値 As String = "disp_no"
            End Class
        End Class
    End Class

End Class
