' Defines the outcomes this form reports: commit, suspend or cancel.
Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    Public Enum Result
        Commit
        Suspend
        Cancel
    End Enum

End Class
