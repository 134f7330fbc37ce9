Namespace Global.W
    ' AnicomDbStruc: ペット保険のテーブル名 (W.ad) の別名
    Friend NotInheritable Class AnicomDbStruc
        Friend Shared ReadOnly Property MST_INS As String
            Get
                Return ad.MST_INS
            End Get
        End Property
        Friend Shared ReadOnly Property MST_INS_PLAN As String
            Get
                Return ad.MST_INS_PLAN
            End Get
        End Property
    End Class

    ' AnicomMsg: the hidden string table W.ap under another name; each member reads W.ap's entry.
    Friend NotInheritable Class AnicomMsg
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_DOG_AND_CAT() As String
            Get
                Return ap.REGIST_COMPLETE_FOR_DOG_AND_CAT()
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_IPET() As String
            Get
                Return ap.REGIST_COMPLETE_FOR_IPET()
            End Get
        End Property
        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_PET_AND_FAMILY() As String
            Get
                Return ap.REGIST_COMPLETE_FOR_PET_AND_FAMILY()
            End Get
        End Property
    End Class
End Namespace
