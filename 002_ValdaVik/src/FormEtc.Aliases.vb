' FormEtc: W.CommonModule's master reload and the table W.ClsConst.MST_DEAD_LOST under the names its pieces use.
Partial Class FormEtc


    Private NotInheritable Class PCK7control
        Friend NotInheritable Class FormConfig
            Inherits Global.W.CommonModule
            ''' <summary>
            ''' マスタ更新後の再読込 (DeleteMstFile と同じ)
            ''' </summary>
            Friend Shared Sub AddTxGoDgv(ByVal tblname As String)
                DeleteMstFile(tblname)
            End Sub
        End Class
        Friend NotInheritable Class ScrTxGoDgv
            Friend Shared ReadOnly Property MST_DEAD_LOST() As String
                Get
                    Return Global.W.ClsConst.MST_DEAD_LOST
                End Get
            End Property
        End Class
    End Class

End Class
