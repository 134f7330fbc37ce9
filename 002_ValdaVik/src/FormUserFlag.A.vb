' FormUserFlag: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class FormUserFlag

    Private NotInheritable Class ResFormUserFlagCommon
        Friend Shared ReadOnly Property UpdateStrPre() As String
            Get
                Return Global.W.ap.UpdateStrPre()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrMid() As String
            Get
                Return Global.W.ap.UpdateStrMid()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrIsUse1() As String
            Get
                Return Global.W.ap.UpdateStrIsUse1()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrIsUse2() As String
            Get
                Return Global.W.ap.UpdateStrIsUse2()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrName1() As String
            Get
                Return Global.W.ap.UpdateStrName1()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrValueEnd() As String
            Get
                Return Global.W.ap.UpdateStrValueEnd()
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrName2() As String
            Get
                Return Global.W.ap.UpdateStrName2()
            End Get
        End Property
    End Class

    Private NotInheritable Class Word
        Friend Shared ReadOnly Property col_is_use1() As String
            Get
                Return Global.W.ap.col_is_use1()
            End Get
        End Property
        Friend Shared ReadOnly Property col_is_use2() As String
            Get
                Return Global.W.ap.col_is_use2()
            End Get
        End Property
        Friend Shared ReadOnly Property col_name1() As String
            Get
                Return Global.W.ap.col_name1()
            End Get
        End Property
        Friend Shared ReadOnly Property col_name2() As String
            Get
                Return Global.W.ap.col_name2()
            End Get
        End Property
        Friend Shared ReadOnly Property str_confirm() As String
            Get
                Return Global.W.ap.str_confirm()
            End Get
        End Property
    End Class

    Private NotInheritable Class ResFormUserFlag
        Friend Shared ReadOnly Property Msg1() As String
            Get
                Return Global.W.ap.Msg1()
            End Get
        End Property
    End Class

    Private NotInheritable Class ResFormCommon
        Friend Shared ReadOnly Property SelectStrPre() As String
            Get
                Return Global.W.ap.SelectStrPre()
            End Get
        End Property
    End Class

    Private NotInheritable Class Def
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_USER_FLAG() As String
            Get
                Return Global.W.ad.MST_USER_FLAG
            End Get
        End Property
    End Class

End Class
