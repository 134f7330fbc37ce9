' C_MSG_NO: notices of FormSpecPrtSetting: the hidden table W.ap under another name

Friend NotInheritable Class C_MSG_NO
    Friend Shared ReadOnly Property SAVED As String
        Get
            Return Global.W.ap.SAVED
        End Get
    End Property
    Friend Shared ReadOnly Property SAVED_ALSO_GERM As String
        Get
            Return Global.W.ap.SAVED_ALSO_GERM
        End Get
    End Property
    Friend Shared ReadOnly Property SAVED_ALSO_RECEIPT As String
        Get
            Return Global.W.ap.SAVED_ALSO_RECEIPT
        End Get
    End Property
End Class

