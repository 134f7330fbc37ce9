''' <summary>What the job tests share: private calls, a screen's controls and buttons, test rows in and values read back.</summary>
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
End Module
