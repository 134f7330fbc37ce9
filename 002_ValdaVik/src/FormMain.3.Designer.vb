Partial Class FormMain
    Inherits System.Windows.Forms.Form

End Class
