' My.btn: the OK button's captions for adding and editing (DialogBloodEvalAddEdit).
Namespace Global.ValdaVik.My
    Partial Friend Class btn
        Friend Shared ReadOnly Property edit() As String
            Get
                Return "変更"
            End Get
        End Property
        Friend Shared ReadOnly Property ok() As String
            Get
                Return "登録"
            End Get
        End Property
    End Class
End Namespace
