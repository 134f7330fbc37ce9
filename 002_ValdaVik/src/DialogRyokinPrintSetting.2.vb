' DialogRyokinPrintSetting: its filter holder Num (hidden table W.ap)

Partial Class DialogRyokinPrintSetting
    Private NotInheritable Class Num
        Friend Shared ReadOnly Property right_str As String
            Get
                Return Global.W.ap.right_str
            End Get
        End Property
    End Class
End Class

