''' <summary>
''' The start of ValdaVik: the application class, the registration check and the table
''' maintenance, against the SQL Server stand-in. The registration stays missing throughout.
''' </summary>
Public Class StartTests
    Implements IClassFixture(Of SqlServerFixture)

    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub Start_MakesFormMainTheMainForm()
        Dim appType As Type = GetType(ValdaVik.FormMain).Assembly.GetType("ValdaVik.My.MyApplication", True)
        Dim app As Object = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim mainForm As Object = appType.GetProperty("MainForm", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public).GetValue(app)
        Assert.IsType(Of ValdaVik.FormMain)(mainForm)
        DirectCast(mainForm, Form).Dispose()
    End Sub

    <Fact>
    Public Sub LoginDisp_RefusesWithoutRegistration()
        Using form As New ValdaVik.FormMain, boxes As New ModalDriver
            Dim ret As Boolean = CBool(CallPrivate(form, "LoginDisp"))
            Assert.False(ret)
            Assert.Equal(1, boxes.Boxes)
        End Using
        Assert.Equal(0L, Count("MST_SYSTEM"))
    End Sub

    <Fact>
    Public Sub TableMaintenance_RunsUpToItsHiddenText()
        Using form As New ValdaVik.FormMain, boxes As New ModalDriver
            CallPrivate(form, "TableMaintenance")
            ' The reserve label step's SQL is hidden (W.ap), so the step fails there, and
            ' TableMaintenance shows its single message and stops.
            Assert.Equal(1, boxes.Boxes)
        End Using
        Assert.Equal(0L, Count("MST_RESERVE_LABEL"))
    End Sub
End Class
