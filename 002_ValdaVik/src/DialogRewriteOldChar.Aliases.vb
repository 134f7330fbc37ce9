' DialogRewriteOldChar: W.W's helpers and the hidden table W.ap under the names its pieces use.
Partial Public Class DialogRewriteOldChar

    ''' <summary>共通処理 (W.W)</summary>
    Private NotInheritable Class s
        Inherits Global.W.W
    End Class

    ' fields: 文字列リソース (W.ap) の別名
    Private NotInheritable Class fields
        Friend Shared ReadOnly Property old_char As String
            Get
                Return Global.W.ap.old_char
            End Get
        End Property
    End Class

End Class
