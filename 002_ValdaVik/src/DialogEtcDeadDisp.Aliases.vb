' DialogEtcDeadDisp: the names its pieces use: CommonFunc is W.CommonModule, DbCommon the connection W.ClsConst.CONN_STR_1 and the table
' W.ClsConst.MST_DEAD_LOST.
Partial Class DialogEtcDeadDisp


    Private NotInheritable Class CommonFunc
        Inherits Global.W.CommonModule
    End Class

    Private NotInheritable Class DbCommon
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_DEAD_LOST() As String
            Get
                Return Global.W.ClsConst.MST_DEAD_LOST
            End Get
        End Property
    End Class

End Class
