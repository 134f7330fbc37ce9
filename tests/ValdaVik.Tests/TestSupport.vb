''' <summary>What the job tests share: private calls, row counts read back, closing the message boxes.</summary>
Public Module TestSupport
    Private Const DatabaseName As String = "Clinic"

    Public Function CallPrivate(target As Object, name As String) As Object
        Return target.GetType().GetMethod(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(target, Nothing)
    End Function

    ''' <summary>Reads a table's row count back through SqlClient.</summary>
    Public Function Count(table As String) As Long
        Using cn As New SqlClient.SqlConnection(Peaks.Common64.Connection.GetConnectionString(DatabaseName, ""))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand("SELECT COUNT(*) FROM " & table, cn)
                Return CLng(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>Closes each message box the code under test opens and counts them.</summary>
    Public NotInheritable Class MessageBoxCloser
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
End Module
