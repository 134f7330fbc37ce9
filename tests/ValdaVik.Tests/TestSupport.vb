''' <summary>What the job tests share: private calls, a screen's controls and buttons, test rows in and values read back,
''' driving a dialog once it shows and answering message boxes.</summary>
Public Module TestSupport
    Private Const DatabaseName As String = "Clinic"

    Public Function CallPrivate(target As Object, name As String) As Object
        Return target.GetType().GetMethod(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(target, Nothing)
    End Function

    ''' <summary>Reads a table's row count back through SqlClient.</summary>
    Public Function Count(table As String) As Long
        Return CLng(Value("SELECT COUNT(*) FROM " & table))
    End Function

    ''' <summary>Runs plain SQL with @p0, @p1 … on the Clinic database (the rows a test starts from).</summary>
    Public Sub Sql(text As String, ParamArray values As Object())
        Using cn As New SqlClient.SqlConnection(Peaks.Common64.Connection.GetConnectionString(DatabaseName, ""))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(text, cn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Reads one value back.</summary>
    Public Function Value(text As String) As Object
        Using cn As New SqlClient.SqlConnection(Peaks.Common64.Connection.GetConnectionString(DatabaseName, ""))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(text, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Each row a query returns, its values joined by "|".</summary>
    Public Function RowTexts(text As String) As String()
        Return Rows(text).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>A private or friend field of a screen (its controls are Friend WithEvents properties).</summary>
    Public Function Member(Of T)(target As Object, name As String) As T
        Dim flags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public
        Dim p = target.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return DirectCast(p.GetValue(target), T)
        Dim ty As Type = target.GetType()
        Do While ty IsNot Nothing
            Dim f = ty.GetField(name, flags)
            If f IsNot Nothing Then Return DirectCast(f.GetValue(target), T)
            f = ty.GetField("_" & name, flags)
            If f IsNot Nothing Then Return DirectCast(f.GetValue(target), T)
            ty = ty.BaseType
        Loop
        Throw New MissingMemberException(target.GetType().Name, name)
    End Function

    ''' <summary>Presses a screen's button as a click does.</summary>
    Public Sub Press(target As Object, name As String)
        Member(Of Button)(target, name).PerformClick()
    End Sub

    ''' <summary>Calls a private handler (sender, e) or method with the given arguments.</summary>
    Public Function CallWith(target As Object, name As String, ParamArray args As Object()) As Object
        Dim flags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public
        Dim m = target.GetType().GetMethods(flags).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Return m.Invoke(target, args)
    End Function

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

''' <summary>Calls a form's event handlers and protected event raisers by name.</summary>
Public NotInheritable Class FormEvents
    Private Const Flags As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public

    ''' <summary>Runs handler(sender, EventArgs.Empty) as the designer's wiring would; returns what it throws.</summary>
    Public Shared Function Click(target As Object, handler As String, Optional sender As Object = Nothing) As Exception
        Return Invoke(target, target.GetType().GetMethod(handler, Flags), {sender, EventArgs.Empty})
    End Function

    ''' <summary>Raises Load (OnLoad) as Show would; returns what its handlers throw.</summary>
    Public Shared Function Load(form As Form) As Exception
        Return Raise(form, "OnLoad")
    End Function

    ''' <summary>Raises an event through its protected raiser (OnLoad, OnShown ...); returns what its handlers throw.</summary>
    Public Shared Function Raise(form As Form, raiser As String) As Exception
        Return Invoke(form, GetType(Form).GetMethod(raiser, Flags), {EventArgs.Empty})
    End Function

    Private Shared Function Invoke(target As Object, m As System.Reflection.MethodInfo, args As Object()) As Exception
        Try
            m.Invoke(target, args)
            Return Nothing
        Catch ex As System.Reflection.TargetInvocationException
            Return ex.InnerException
        End Try
    End Function
End Class
