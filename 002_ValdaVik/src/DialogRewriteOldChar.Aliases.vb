' DialogRewriteOldChar: the old character's column name under the name its pieces use.
Partial Public Class DialogRewriteOldChar

    ' fields: 旧文字の列名
    Private NotInheritable Class fields
        Friend Shared ReadOnly Property old_char As String
            Get
                Return "old_char"
            End Get
        End Property
    End Class

End Class
