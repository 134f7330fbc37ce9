''' <summary>
''' Drives the screens the job tests open the way a user does: a step per
''' screen type runs once that screen is shown (the screens are modal, so the steps run from a timer
''' inside their message loops); message boxes are answered in order from Answers (then closed) and
''' their texts kept; errors and a time limit close what is left open.
''' </summary>
Public NotInheritable Class ScreenDriver
    Implements IDisposable

    Public ReadOnly Steps As New Dictionary(Of Type, Action(Of Form))
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Errors As New List(Of Exception)
    Public ReadOnly Seen As New List(Of Form)
    ''' <summary>The screens a step ran on (type names), in order.</summary>
    Public ReadOnly Driven As New List(Of String)

    Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 100}
    Private deadline As Date

    Public Sub New()
        AddHandler timer.Tick, AddressOf OnTick
    End Sub

    ''' <summary>Drives at once, for code a test calls itself (not through Run), up to the time limit.</summary>
    Public Sub New(seconds As Integer)
        Me.New()
        deadline = Date.Now.AddSeconds(seconds)
        timer.Start()
    End Sub

    Public Function [On](Of T As Form)(stepOn As Action(Of T)) As ScreenDriver
        Steps(GetType(T)) = Sub(f) stepOn(DirectCast(f, T))
        Return Me
    End Function

    ''' <summary>Runs the opener (e.g. FormMain's button handler), which returns when its screen closes.</summary>
    Public Sub Run(opener As Action, Optional seconds As Integer = 30)
        deadline = Date.Now.AddSeconds(seconds)
        timer.Start()
        AddHandler Application.ThreadException, AddressOf OnThreadException
        Try
            opener()
        Catch ex As Exception
            Errors.Add(ex)
        Finally
            RemoveHandler Application.ThreadException, AddressOf OnThreadException
            timer.Stop()
        End Try
    End Sub

    ''' <summary>Opens FormMain's handler for a button, as a click on it does.</summary>
    Public Sub RunHandler(main As ValdaVik.FormMain, handler As String, Optional seconds As Integer = 30)
        Run(Sub() main.GetType().GetMethod(handler, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty}), seconds)
    End Sub

    Private Sub OnThreadException(sender As Object, e As System.Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        Dim late As Boolean = Date.Now > deadline
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse (Seen.Contains(f) AndAlso Not late) Then Continue For
            If late Then
                f.Close()
                Continue For
            End If
            Dim stepOn As Action(Of Form) = Nothing
            If Steps.TryGetValue(f.GetType(), stepOn) Then
                Seen.Add(f)
                Driven.Add(f.GetType().Name)
                ' Posted, not run here: a step that opens a modal screen must not hold the tick.
                Dim screen As Form = f
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        stepOn(screen)
                                                    Catch ex As Exception
                                                        Errors.Add(ex)
                                                        If screen.Modal AndAlso Not screen.IsDisposed Then screen.Close()
                                                    End Try
                                                End Sub))
            ElseIf f.Modal Then
                Seen.Add(f)
                Messages.Add(TextOf(f))
                If Answers.Count > 0 Then
                    f.DialogResult = Answers.Dequeue()
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>The caption and every text a message box holds.</summary>
    Private Shared Function TextOf(f As Form) As String
        Dim parts As New List(Of String) From {f.GetType().Name, f.Text}
        For Each field In f.GetType().GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
            If field.FieldType Is GetType(String) Then parts.Add(CStr(field.GetValue(f)))
        Next
        Return String.Join("|", parts.Where(Function(p) Not String.IsNullOrEmpty(p)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
    ''' <summary>
    ''' Opens a screen through FormMain's handler, leaves it with its own button once shown, and
    ''' gives back what went wrong on the way (shown tells whether the screen came up at all).
    ''' </summary>
    Public Shared Function OpenAndLeave(Of T As Form)(handler As String, leave As String, ByRef shown As Boolean) As List(Of Exception)
        Dim came As Boolean = False
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of T)(Sub(f)
                           came = True
                           Press(f, leave)
                       End Sub)
            d.RunHandler(main, handler)
            shown = came
            Return d.Errors
        End Using
    End Function

    ''' <summary>The exception itself, or the one a reflection call wrapped.</summary>
    Public Shared Function Cause(ex As Exception) As Exception
        Return If(TypeOf ex Is System.Reflection.TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
    End Function

    ''' <summary>Runs a screen's click handler itself, for a button the screen keeps hidden.</summary>
    Public Shared Sub Handler(target As Object, name As String)
        target.GetType().GetMethod(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public).Invoke(target, {target, EventArgs.Empty})
    End Sub
End Class
