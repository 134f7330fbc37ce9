' WW: the helper class W.W under another name.
Partial Friend Class WW
    Inherits Global.W.W
End Class
