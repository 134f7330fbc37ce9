''' <summary>
''' The pet masters FormMain opens. Pet kinds: their tables' columns are named only by hidden text
''' (W.ap), so the stand-in holds no such tables and the screen stops at its first read.
''' </summary>
Public Class PetMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub PetKind_StopsAtItsFirstMaster()
        Dim shown As Boolean
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormPetKind)("btn_Pet1_Click", "btn_cancel", shown)
        Assert.True(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.Contains("no such table", ex.Message)
        Assert.Contains("FormPetKind.FormPetKind_Load", ex.StackTrace)
    End Sub

    <Fact>
    Public Sub PetCommon_SavesTheListsAfterADelete_AddStopsAtItsDialogsHiddenColumn()
        Sql("DELETE FROM MST_PET_DIETARY")
        Sql("INSERT INTO MST_PET_DIETARY (cmn_dietary, cmn_disp_order) VALUES (N'缶詰', 1), (N'ドライフード', 2)")
        Sql("DELETE FROM MST_PET_FEEDLOT")
        Sql("INSERT INTO MST_PET_FEEDLOT (cmn_feedlot, cmn_disp_order) VALUES (N'療法食', 1)")
        Sql("DELETE FROM MST_PET_LIKEFOOD")
        Dim listed As Integer
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogPetCommonAddEdit)(Sub(f)
                                                          Member(Of TextBox)(f, "tbx_name").Text = "手作り食"
                                                          Press(f, "btn_ok")
                                                      End Sub)
            d.On(Of ValdaVik.FormPetCommon)(Sub(f)
                                                 Dim dietary = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_dietary")
                                                 listed = dietary.Rows.Count - dietary.Rows.Fixed
                                                 Press(f, "btn_dietary_add")
                                                 ' The only feed cannot be deleted: a message, nothing removed.
                                                 Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_feedlot").Row = 1
                                                 Press(f, "btn_feedlot_delete")
                                                 dietary.Row = dietary.FindRow("缶詰", 0, 1, True, True, False)
                                                 d.Answers.Enqueue(DialogResult.OK)
                                                 Press(f, "btn_dietary_delete")
                                                 d.Answers.Enqueue(DialogResult.Yes)
                                                 Press(f, "btn_ok")
                                                 result = f.DialogResult
                                             End Sub)
            d.RunHandler(main, "btn_Pet2_Click")
            ' The add dialog names the new row's columns by hidden text (My.Resources.JP).
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("DialogPetCommonAddEdit.btn_OK_Click", ex.StackTrace)
            Assert.Contains(d.Messages, Function(m) m.Contains("最後の1件の飼料は削除できません。"))
        End Using
        Assert.Equal(2, listed)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal({"ドライフード|1"}, RowTexts("SELECT cmn_dietary, cmn_disp_order FROM MST_PET_DIETARY"))
        Assert.Equal({"療法食|1"}, RowTexts("SELECT cmn_feedlot, cmn_disp_order FROM MST_PET_FEEDLOT"))
    End Sub
End Class
