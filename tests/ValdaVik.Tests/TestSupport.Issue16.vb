''' <summary>What the lab, DM, insurance and print tests share: calling handlers.</summary>
Public NotInheritable Class L16

    ''' <summary>Calls a private handler (sender, e) or method with the given arguments.</summary>
    Public Shared Function CallWith(target As Object, name As String, ParamArray args As Object()) As Object
        Dim flags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public
        Dim m = target.GetType().GetMethods(flags).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Return m.Invoke(target, args)
    End Function
End Class
