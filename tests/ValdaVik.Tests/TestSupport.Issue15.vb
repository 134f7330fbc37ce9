''' <summary>What the fee master tests add: driving a dialog once it shows, answering message boxes.</summary>
Public Module TestSupportIssue15

    ''' <summary>Exceptions met while driving the forms (from the drivers and Application.ThreadException).</summary>
    Public ReadOnly Errors As New List(Of Exception)
    Private ReadOnly Drivers As New List(Of System.Windows.Forms.Timer)

    ''' <summary>Throws the first exception met while driving the forms, if any.</summary>
    Public Sub CheckErrors()
        For Each pending In Drivers.ToList()
            pending.Dispose()
        Next
        Drivers.Clear()
        If Errors.Count = 0 Then Return
        Dim first As Exception = Errors(0)
        Errors.Clear()
        Throw New Exception("while driving the forms: " & first.ToString(), first)
    End Sub

    ''' <summary>Runs the action on the first visible form of type T, once, from a timer of its own
    ''' (so a dialog opened inside the action gets its own driver).</summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Drivers.Add(timer)
        AddHandler timer.Tick,
            Sub(sender, e)
                Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                If form Is Nothing Then Return
                timer.Stop()
                timer.Dispose()
                Drivers.Remove(timer)
                Try
                    action(form)
                Catch ex As Exception
                    Errors.Add(ex)
                    form.Close()
                End Try
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers each message box with Yes (or OK where it has no Yes) and keeps its text.</summary>
    Public NotInheritable Class MessageBoxAnswerer
        Implements IDisposable

        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Public ReadOnly Texts As New List(Of String)
        Public Answer As DialogResult = DialogResult.Yes

        Public Sub New()
            AddHandler timer.Tick, AddressOf OnTick
            AddHandler Application.ThreadException, AddressOf OnThreadException
            timer.Start()
        End Sub

        Private ReadOnly started As DateTime = DateTime.Now

        Private Sub OnTick(sender As Object, e As EventArgs)
            If (DateTime.Now - started).TotalSeconds > 60 Then
                ' A watchdog: a dialog nobody drove would hang the run.
                For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    Errors.Add(New TimeoutException(open.GetType().Name & " was left open"))
                    open.Close()
                Next
            End If
            For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.GetType().Name = "MessageBoxForm").ToList()
                Dim buttons As String() = box.Controls.OfType(Of Button)().Select(Function(b) b.Text).ToArray()
                Texts.Add(String.Join(" ", box.Controls.OfType(Of Control)().Where(Function(c) Not TypeOf c Is Button).Select(Function(c) c.Text)))
                If Answer = DialogResult.Yes AndAlso Not buttons.Contains("Yes") Then
                    box.DialogResult = DialogResult.OK
                ElseIf Answer = DialogResult.No AndAlso Not buttons.Contains("No") Then
                    box.DialogResult = DialogResult.Cancel
                Else
                    box.DialogResult = Answer
                End If
            Next
        End Sub

        Private Sub OnThreadException(sender As Object, e As System.Threading.ThreadExceptionEventArgs)
            Errors.Add(e.Exception)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Texts.Count
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
            RemoveHandler Application.ThreadException, AddressOf OnThreadException
        End Sub
    End Class

    ''' <summary>Reads one table back (test check).</summary>
    Public Function Rows(sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlClient.SqlDataAdapter(sql, Peaks.Common64.Connection.GetConnectionString("Clinic", ""))
            da.Fill(dt)
        End Using
        Return dt
    End Function
End Module
