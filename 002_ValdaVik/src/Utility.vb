' Utility: the helper class W.W under another name; it inherits every W.W helper.
Partial Friend Class Utility
    Inherits Global.W.W
End Class
