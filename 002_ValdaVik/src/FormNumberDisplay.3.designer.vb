Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

End Class
