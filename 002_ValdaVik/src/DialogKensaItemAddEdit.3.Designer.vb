Partial Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

End Class
