' DialogPvntPrtAntibodyTestCo: the comment table and W.CommonModule's grid and notice helpers under the names its
' pieces use.
Partial Public Class DialogPvntPrtAntibodyTestCo

    ''' <summary>
    ''' 抗体検査コメントのテーブル
    ''' </summary>
    Private Const TestCoTable As String = "MST_PVNT_PRT_ABT_CO"

    ''' <summary>
    ''' 共通処理 (W.CommonModule) の別名
    ''' </summary>
    Private NotInheritable Class UiUtil
        Friend Shared Sub SetC1FlexGridBase(ByVal flex As C1.Win.C1FlexGrid.C1FlexGrid)
            W.CommonModule.SetC1FlexGridBase(flex)
        End Sub
        Friend Shared Sub SetC1RowGlyph(ByVal flex As C1.Win.C1FlexGrid.C1FlexGrid)
            W.CommonModule.SetC1RowGlyph(flex)
        End Sub
        Friend Shared Sub SelectNearRow(ByVal idx As Integer, ByVal flex As C1.Win.C1FlexGrid.C1FlexGrid)
            W.CommonModule.SelectNearRow(idx, flex)
        End Sub
        Friend Shared Sub EraseNotice()
            W.CommonModule.EraseNotice()
        End Sub
        Friend Shared Sub ShowNotice(ByVal msg As String, ByVal parent As Form)
            W.CommonModule.ShowNotice(msg, parent)
        End Sub
    End Class

End Class
