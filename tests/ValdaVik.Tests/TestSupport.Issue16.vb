''' <summary>What the lab, DM, insurance and print tests share: calling handlers, driving dialogs.</summary>
Public NotInheritable Class L16

    ''' <summary>Calls a private handler (sender, e) or method with the given arguments.</summary>
    Public Shared Function CallWith(target As Object, name As String, ParamArray args As Object()) As Object
        Dim flags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public
        Dim m = target.GetType().GetMethods(flags).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Return m.Invoke(target, args)
    End Function

    ''' <summary>
    ''' Drives the modal forms the code opens: a form of a type given an action gets that action once it shows;
    ''' any other modal form (message boxes) is answered from Answers (else closed) and its texts recorded.
    ''' After the time limit every form still open is closed.
    ''' </summary>
    Public NotInheritable Class ModalDriver
        Implements IDisposable

        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Private ReadOnly actions As New Dictionary(Of String, Action(Of Form))
        Private ReadOnly seen As New List(Of Form)
        Private ReadOnly deadline As Date
        Public ReadOnly Answers As New Queue(Of DialogResult)
        Public ReadOnly Messages As New List(Of String)
        Public ReadOnly Driven As New List(Of String)
        Public ReadOnly Errors As New List(Of Exception)

        Public Sub New(Optional seconds As Integer = 30)
            deadline = Date.Now.AddSeconds(seconds)
            AddHandler timer.Tick, AddressOf OnTick
            timer.Start()
        End Sub

        Public Function [On](typeName As String, act As Action(Of Form)) As ModalDriver
            actions(typeName) = act
            Return Me
        End Function

        Public Function Answer(ParamArray results As DialogResult()) As ModalDriver
            For Each r In results
                Answers.Enqueue(r)
            Next
            Return Me
        End Function

        Private Sub OnTick(sender As Object, e As EventArgs)
            Dim late As Boolean = Date.Now > deadline
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If late AndAlso f.Visible Then
                    f.Close()
                    Continue For
                End If
                If Not f.Visible OrElse seen.Contains(f) Then Continue For
                Dim act As Action(Of Form) = Nothing
                If actions.TryGetValue(f.GetType().Name, act) Then
                    seen.Add(f)
                    Driven.Add(f.GetType().Name)
                    ' Posted, so that the tick returns first and the timer goes on serving the modal forms the action opens.
                    f.BeginInvoke(New MethodInvoker(Sub()
                                                        Try
                                                            act(f)
                                                        Catch ex As Exception
                                                            Errors.Add(ex)
                                                            If f.Modal AndAlso Not f.IsDisposed Then f.Close()
                                                        End Try
                                                    End Sub))
                ElseIf f.Modal Then
                    seen.Add(f)
                    Messages.Add(TextOf(f))
                    If Answers.Count > 0 Then
                        f.DialogResult = Answers.Dequeue()
                    Else
                        f.Close()
                    End If
                End If
            Next
        End Sub

        Private Shared Function TextOf(f As Form) As String
            Dim parts As New List(Of String) From {f.GetType().Name, f.Text}
            For Each fld In f.GetType().GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                If fld.FieldType Is GetType(String) Then parts.Add(CStr(fld.GetValue(f)))
            Next
            Return String.Join("|", parts.Where(Function(p) Not String.IsNullOrEmpty(p)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class
End Class
