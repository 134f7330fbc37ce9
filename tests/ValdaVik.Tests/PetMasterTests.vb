''' <summary>
''' The pet masters FormMain opens (issue 13). Their tables' columns are named only by hidden text
''' (W.ap), so the stand-in holds no such tables and each screen stops at its first read.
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
    Public Sub PetCommon_StopsAtItsFirstMaster()
        Dim shown As Boolean
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormPetCommon)("btn_Pet2_Click", "btn_cancel", shown)
        Assert.True(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.Contains("MST_PET_DIETARY", ex.Message)
        Assert.Contains("FormPetCommon.FormPetCommon_Load", ex.StackTrace)
    End Sub
End Class
