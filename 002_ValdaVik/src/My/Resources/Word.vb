' My.Resources.Word: the words FormUserFlag's captions use.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Word
        ''' <summary>
        ''' "OK" and "Cancel" are caption words, kept as properties so the button text changes in
        ''' one place.
        ''' </summary>
        Friend Shared ReadOnly Property str_ok() As String
            Get
                Return "OK"
            End Get
        End Property
        Friend Shared ReadOnly Property str_cancel() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        Friend Shared ReadOnly Property str_name() As String
            Get
                Return "名称"
            End Get
        End Property
        Friend Shared ReadOnly Property str_use() As String
            Get
                Return "使用する"
            End Get
        End Property
        ''' <summary>
        ''' The text asks for a name of 20 characters or fewer. This property only holds the
        ''' wording; it checks no length.
        ''' </summary>
        Friend Shared ReadOnly Property str_alert_max20length() As String
            Get
                Return "※名称は20文字以内で入力してください。"
            End Get
        End Property
    End Class
End Namespace
