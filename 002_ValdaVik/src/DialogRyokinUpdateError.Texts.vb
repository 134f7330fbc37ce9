' DialogRyokinUpdateError: its message holder 主要インポートクラス (hidden table W.ap)

Partial Class DialogRyokinUpdateError
    ''' <summary>
    ''' Each property forwards the same-named member of W.ap, so the texts live there and this class
    ''' adds nothing to them.
    ''' </summary>
    Private NotInheritable Class 主要インポートクラス
        Friend Shared ReadOnly Property 括弧右 As String
            Get
                Return Global.W.ap.括弧右
            End Get
        End Property
        Friend Shared ReadOnly Property 料金適用テキスト As String
            Get
                Return Global.W.ap.料金適用テキスト
            End Get
        End Property
        ''' <summary>
        ''' The numbered variants are separate W.ap members, not built from 料金適用テキスト.
        ''' </summary>
        Friend Shared ReadOnly Property 料金適用テキストその2 As String
            Get
                Return Global.W.ap.料金適用テキストその2
            End Get
        End Property
        Friend Shared ReadOnly Property 料金適用テキストその3 As String
            Get
                Return Global.W.ap.料金適用テキストその3
            End Get
        End Property
        Friend Shared ReadOnly Property 料金適用テキスト廃止時の料金 As String
            Get
                Return Global.W.ap.料金適用テキスト廃止時の料金
            End Get
        End Property
    End Class
End Class

