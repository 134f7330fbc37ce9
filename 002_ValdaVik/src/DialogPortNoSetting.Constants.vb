' DialogPortNoSetting: the name of the grid style that greys out the ports that cannot be used.
Partial Public Class DialogPortNoSetting

    ' cs: グリッドのスタイル名
    Private NotInheritable Class cs
        ''' <summary>使用できない行を灰色で描くスタイルの名前</summary>
        Friend Const DefAppStyle As String = "DefAppStyle"
    End Class

End Class
