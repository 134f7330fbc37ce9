Partial Class FormDmLabel

    ''' <summary>
    ''' バーコード欄を、調整値 (mm) で指定された位置に置く
    ''' </summary>
    ''' <param name="rpt">タックシールのレポート</param>
    ''' <param name="pt">位置の調整値 (mm)</param>
    ''' <param name="param">タックシールの種類</param>
    Private Sub addBarcode(rpt As C1.C1Report.C1Report, pt As Point, param As TacksealType)
        Dim fld As C1.C1Report.Field = rpt.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.dvt)
        If fld Is Nothing Then
            Exit Sub
        End If
        fld.Left = Global.W.CommonModule.MmToTwips(pt.X)
        fld.Top = Global.W.CommonModule.MmToTwips(pt.Y)
    End Sub

End Class
