' DialogRyokinPrintSetting: its filter holder Num

Partial Class DialogRyokinPrintSetting
    Private NotInheritable Class Num
        Friend Shared ReadOnly Property right_str As String
            Get
                ' Ends at the equals sign, so a type id must be appended, e.g. "TYPE_ID = 3".
                Return "TYPE_ID = "
            End Get
        End Property
    End Class
End Class

