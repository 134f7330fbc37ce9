' SU: the helper class W.W under another name (Null / 空文字の変換).
Partial Friend Class SU
    Inherits Global.W.W
End Class
