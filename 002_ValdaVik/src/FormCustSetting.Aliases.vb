' FormCustSetting: the notices its pieces show.
Partial Class FormCustSetting

    ''' <summary>
    ''' Each property returns one fixed completion message. As members of a private nested class,
    ''' they can be reached only from FormCustSetting's own parts.
    ''' </summary>
    Private NotInheritable Class Notices
        Friend Shared ReadOnly Property cnsv_DM_USERDEF() As String
            Get
                Return "DM（ユーザー定義）を更新しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property cnsv_GROUP_CUSTTYPE_NEXTREASON() As String
            Get
                Return "顧客タイプ・次回アクションを更新しました。"
            End Get
        End Property
    End Class
End Class
