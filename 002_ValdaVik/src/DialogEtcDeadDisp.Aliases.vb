' DialogEtcDeadDisp: the names its pieces use: CommonFunc is W.CommonModule, DbCommon the connection W.ad.W and the table
' W.ad.MST_DEAD_LOST.
Partial Class DialogEtcDeadDisp


    Private NotInheritable Class CommonFunc
        Inherits Global.W.CommonModule
    End Class

    Private NotInheritable Class DbCommon
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_DEAD_LOST() As String
            Get
                Return Global.W.ad.MST_DEAD_LOST
            End Get
        End Property
    End Class

End Class
