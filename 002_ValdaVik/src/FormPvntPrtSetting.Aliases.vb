' FormPvntPrtSetting: W.CommonModule's notices and master reload and the print setting tables (W.ad) under the names its pieces
' use.
Partial Public Class FormPvntPrtSetting

    ''' <summary>
    ''' 共通処理 (W.CommonModule) の別名
    ''' </summary>
    Private NotInheritable Class MainForm
        Friend Shared Sub EraseNotice()
            W.CommonModule.EraseNotice()
        End Sub
        Friend Shared Sub ShowNotice(msg As String, parent As Form)
            W.CommonModule.ShowNotice(msg, parent)
        End Sub
        ''' <summary>
        ''' 保存したマスタの読み込みし直し
        ''' </summary>
        Friend Shared Sub buildBunshoXmls(tblname As String)
            W.CommonModule.DeleteMstFile(tblname)
        End Sub
    End Class

    ''' <summary>
    ''' 定数 (W.ad) の別名
    ''' </summary>
    Private NotInheritable Class bunsho
        Friend Shared ReadOnly Property MST_PRT_SETTING As String
            Get
                Return W.ClsConst.MST_PRT_SETTING
            End Get
        End Property
        Friend Shared ReadOnly Property MST_PRT_POS As String
            Get
                Return W.ClsConst.MST_PRT_POS
            End Get
        End Property
    End Class

End Class
