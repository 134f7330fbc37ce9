' Test fixture: starts the SQL Server stand-in (stubs/SqlServer) with a fresh data folder for each test class,
' points SQLSERVER at it (read by the Peaks.Common64 stand-in) and stops it when the test class is done.
' The port, free when the first class starts, stays the same for the whole run, because the program builds its
' connection string once (W.ClsConst) and keeps it.
Public NotInheritable Class SqlServerFixture
    Implements IDisposable

    Private ReadOnly server As System.Diagnostics.Process
    Private Shared runPort As Integer

    Public ReadOnly Property Root As String
    Public ReadOnly Property DataDir As String
    Public ReadOnly Property Port As Integer

    Public Sub New()
        Dim dir = New System.IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do While dir IsNot Nothing AndAlso Not System.IO.File.Exists(System.IO.Path.Combine(dir.FullName, "VetClinic.slnx"))
            dir = dir.Parent
        Loop
        If dir Is Nothing Then Throw New InvalidOperationException("VetClinic.slnx not found")
        Root = dir.FullName
        Dim dll As String = Nothing
        For Each config In {"Debug", "Release"}
            Dim candidate = System.IO.Path.Combine(Root, "stubs", "SqlServer", "bin", config, "net10.0", "SqlServer.dll")
            If dll Is Nothing AndAlso System.IO.File.Exists(candidate) Then dll = candidate
        Next
        If dll Is Nothing Then Throw New System.IO.FileNotFoundException("stubs/SqlServer is not built")
        If runPort = 0 Then
            Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
            probe.Start()
            runPort = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
            probe.Stop()
        End If
        Port = runPort
        DataDir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "sqlserver-" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(DataDir)
        Dim info As New System.Diagnostics.ProcessStartInfo("dotnet",
            $"""{dll}"" --port {Port} --data ""{DataDir}"" --schema ""{System.IO.Path.Combine(Root, "db")}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True}
        server = System.Diagnostics.Process.Start(info)
        Dim line As String
        Do
            line = server.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.StartsWith("listening")
        If line Is Nothing Then Throw New InvalidOperationException("the SQL Server stand-in did not start")
        Environment.SetEnvironmentVariable("SQLSERVER", $"Data Source=127.0.0.1,{Port};User ID=clinic;Password=clinic")
    End Sub

    Public Function ConnectionString(dbName As String) As String
        Return $"Data Source=127.0.0.1,{Port};Initial Catalog={dbName};User ID=clinic;Password=clinic"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlClient.SqlConnection.ClearAllPools()
        Try
            server.Kill()
            server.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        Try
            System.IO.Directory.Delete(DataDir, True)
        Catch ex As System.IO.IOException
        End Try
    End Sub
End Class
