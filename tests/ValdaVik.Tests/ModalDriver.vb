''' <summary>
''' Drives the modal forms the code under test opens: a form of a registered type gets its action
''' (fill it, press its button), every other modal form (message boxes) is answered with the next
''' answer in line, or with the default answer.
''' </summary>
Public NotInheritable Class ModalDriver
    Implements IDisposable

    Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 100}
    Private ReadOnly actions As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private ReadOnly handled As New List(Of Form)

    ''' <summary>The answer for a message box when no queued answer is left.</summary>
    Public Property DefaultAnswer As DialogResult = DialogResult.Cancel

    ''' <summary>Each modal form seen, in order (type names).</summary>
    Public ReadOnly Property Seen As New List(Of String)

    Private ReadOnly before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()

    Public Sub New(ParamArray queued As DialogResult())
        For Each answer In queued
            answers.Enqueue(answer)
        Next
        AddHandler timer.Tick, AddressOf OnTick
        timer.Start()
    End Sub

    Public Sub [On](Of T As Form)(act As Action(Of T))
        actions(GetType(T)) = Sub(f) act(DirectCast(f, T))
    End Sub

    ''' <summary>The message boxes seen (modal forms without an action).</summary>
    Public ReadOnly Property Boxes As Integer

    Private ReadOnly pending As New List(Of Form)

    Private Sub OnTick(sender As Object, e As EventArgs)
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
        For Each f As Form In open.Where(Function(x) Not handled.Contains(x))
            handled.Add(f)
            Seen.Add(f.GetType().Name)
            If actions.ContainsKey(f.GetType()) Then
                pending.Add(f)
            Else
                _Boxes += 1
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DefaultAnswer)
            End If
        Next
        ' A form's action runs once it is the top modal form (its Load and the boxes Load opened
        ' are done); it is posted, so the tick returns and keeps answering the boxes it opens.
        For Each f As Form In pending.ToList()
            If open.LastOrDefault() Is f Then
                pending.Remove(f)
                Dim act As Action(Of Form) = actions(f.GetType())
                Dim target As Form = f
                f.BeginInvoke(New MethodInvoker(Sub() act(target)))
            End If
        Next
    End Sub

    ''' <summary>Stops, and disposes the forms left open by a screen that failed while shown.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not before.Contains(x)).ToList()
            f.Dispose()
        Next
        ' Under Mono a modal loop that an exception left (Load failing inside ShowDialog) leaves its end
        ' behind, and the next ShowDialog would end on it at once: run empty modal loops until one waits.
        For i As Integer = 1 To 5
            Using f As New Form With {.ShowInTaskbar = False}, t As New System.Windows.Forms.Timer With {.Interval = 200}
                AddHandler t.Tick, Sub() f.Close()
                Dim started As Date = Date.Now
                t.Start()
                f.ShowDialog()
                If (Date.Now - started).TotalMilliseconds >= 150 Then Exit For
            End Using
        Next
    End Sub
End Class
