' DialogRewriteOldChar: W.CommonModule's helpers and the old character's column name under the names its pieces use.
Partial Public Class DialogRewriteOldChar

    ''' <summary>共通処理 (W.CommonModule)</summary>
    Private NotInheritable Class s
        Inherits Global.W.CommonModule
    End Class

    ' fields: 旧文字の列名
    Private NotInheritable Class fields
        Friend Shared ReadOnly Property old_char As String
            Get
                Return "old_char"
            End Get
        End Property
    End Class

End Class
