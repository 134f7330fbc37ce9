' Partial Windows Forms class declaring a nested three-state Result enumeration.
Partial Public Class FormRyokin
    Inherits Form

    ''' <summary>
    ''' Members take default integer values: OK is 0, Suspend 1, Cancel 2.
    ''' </summary>
    Enum Result
        OK
        Suspend
        Cancel
    End Enum

End Class
