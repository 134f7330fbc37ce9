Namespace Global.W
    ' AnicomDbStruc: ペット保険のテーブル名 (W.ad) の別名
    Friend NotInheritable Class AnicomDbStruc
        ''' <summary>
        ''' Each getter reads ClsConst on every access; this class stores no table names of its own.
        ''' </summary>
        Friend Shared ReadOnly Property MST_INS As String
            Get
                Return ClsConst.MST_INS
            End Get
        End Property
        Friend Shared ReadOnly Property MST_INS_PLAN As String
            Get
                Return ClsConst.MST_INS_PLAN
            End Get
        End Property
    End Class

    ' AnicomMsg: the notices FormIns shows after registering a plan.
    Friend NotInheritable Class AnicomMsg
        ''' <summary>
        ''' Three fixed literals with no placeholders, so the notice never includes plan or pet
        ''' details, and wording changes are made only in these getters.
        ''' </summary>
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_DOG_AND_CAT() As String
            Get
                Return "犬・猫の保険プランを登録しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_IPET() As String
            Get
                Return "ipetの保険プランを登録しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_PET_AND_FAMILY() As String
            Get
                Return "ペット&ファミリーの保険プランを登録しました。"
            End Get
        End Property
    End Class
End Namespace
