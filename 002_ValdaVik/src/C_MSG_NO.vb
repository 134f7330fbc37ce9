' C_MSG_NO: notices of FormSpecPrtSetting.

Friend NotInheritable Class C_MSG_NO
    ''' <summary>
    ''' Each getter returns a fixed literal, so the three messages are built anew on each read and
    ''' nothing is cached.
    ''' </summary>
    Friend Shared ReadOnly Property SAVED As String
        Get
            Return "保存しました。"
        End Get
    End Property
    ''' <summary>
    ''' The three messages share SAVED's text and differ only in the bracketed note added after it.
    ''' </summary>
    Friend Shared ReadOnly Property SAVED_ALSO_GERM As String
        Get
            Return "保存しました。(細菌検査の設定にも反映しました)"
        End Get
    End Property
    Friend Shared ReadOnly Property SAVED_ALSO_RECEIPT As String
        Get
            Return "保存しました。(領収書の設定にも反映しました)"
        End Get
    End Property
End Class

