''' <summary>
''' The start of ValdaVik: the application class, the registration check and the table
''' maintenance, against the SQL Server stand-in. The registration stays missing throughout.
''' </summary>
Public Class StartTests
    Implements IClassFixture(Of SqlServerFixture)

    Private Const DatabaseName As String = "Clinic"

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
        Using form As New ValdaVik.FormMain, boxes As New MessageBoxCloser
            Dim ret As Boolean = CBool(CallPrivate(form, "LoginDisp"))
            Assert.False(ret)
            Assert.Equal(1, boxes.Count)
        End Using
        Assert.Equal(0L, Count("MST_SYSTEM"))
    End Sub

    <Fact>
    Public Sub TableMaintenance_RunsUpToItsHiddenText()
        Using form As New ValdaVik.FormMain, boxes As New MessageBoxCloser
            CallPrivate(form, "TableMaintenance")
            ' The reserve label step's SQL is hidden (W.ap), so the step fails there, and
            ' TableMaintenance shows its single message and stops.
            Assert.Equal(1, boxes.Count)
        End Using
        Assert.Equal(0L, Count("MST_RESERVE_LABEL"))
    End Sub

    Private Shared Function CallPrivate(target As Object, name As String) As Object
        Return target.GetType().GetMethod(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(target, Nothing)
    End Function

    ''' <summary>Reads a table's row count back through SqlClient.</summary>
    Private Shared Function Count(table As String) As Long
        Using cn As New SqlClient.SqlConnection(Peaks.Common64.Connection.GetConnectionString(DatabaseName, ""))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM " & table, cn)
                Return CLng(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>Closes each message box the code under test opens and counts them.</summary>
    Private NotInheritable Class MessageBoxCloser
        Implements IDisposable

        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 100}
        Private ReadOnly closed As New List(Of Form)

        Public Sub New()
            AddHandler timer.Tick, AddressOf OnTick
            timer.Start()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return closed.Count
            End Get
        End Property

        Private Sub OnTick(sender As Object, e As EventArgs)
            For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not closed.Contains(f)).ToList()
                closed.Add(box)
                box.Close()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class

End Class
