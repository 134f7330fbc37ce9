' FormPvntNomi: the SQL that writes the flea and tick items back (delete the items gone, write back the rest),
' values as parameters.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Text

Partial Public Class FormPvntNomi

    ''' <summary>
    ''' 削除・更新する名目の値をパラメータとして加える (@d0…, @u0_…)
    ''' </summary>
    Private Sub AddKeyParameters(ByVal cmd As SqlCommand, ByVal deletedKeys As List(Of Integer), ByVal existingKeys As List(Of Integer))
        ' The index i is the only link between these names and the SQL builders, so both key lists
        ' must be passed here in the same order as to MakeSqlForDeletedKeys and
        ' MakeSqlForExistingKeys.
        For i As Integer = 0 To deletedKeys.Count - 1
            cmd.Parameters.AddWithValue("@d" & i, deletedKeys(i))
        Next
        For i As Integer = 0 To existingKeys.Count - 1
            ' Takes the first row matching the filter built from the key; if no row matches,
            ' indexing (0) throws.
            Dim nomiRow As DataRow = dtNomi.Select(W.ap.gle() & existingKeys(i))(0)
            Dim tekiyou As Object = nomiRow.Item(W.ap.bfz())
            Dim p As String = "@u" & i & "_"
            cmd.Parameters.AddWithValue(p & "key", existingKeys(i))
            cmd.Parameters.AddWithValue(p & "name", CStr(nomiRow.Item(W.ap.gkw())))
            cmd.Parameters.AddWithValue(p & "kind", CStr(nomiRow.Item(W.ap.gkx())))
            ' The Boolean cell is sent as 1 or 0.
            cmd.Parameters.AddWithValue(p & "visible", If(CBool(nomiRow.Item(W.ap.gky())), 1, 0))
            cmd.Parameters.AddWithValue(p & "sort", CInt(nomiRow.Item(W.ap.gkz())))
            ' A null cell stays DBNull; otherwise the text is parsed with the invariant culture,
            ' so "1.5" becomes 1.5 and Float also accepts an exponent such as "1E2", giving 100.
            cmd.Parameters.AddWithValue(p & "tekiyou", If(IsDBNull(tekiyou), CObj(DBNull.Value), CObj(Decimal.Parse(CStr(tekiyou), NumberStyles.Float, CultureInfo.InvariantCulture))))
        Next
    End Sub

    ''' <summary>
    ''' 画面から削除された名目をマスターから消すSQL (値は AddKeyParameters の @d0…)
    ''' </summary>
    Private Function MakeSqlForDeletedKeys(ByVal deletedKeys As List(Of Integer)) As String
        ' An empty list returns "" because "IN ()" is not valid SQL.
        If deletedKeys.Count = 0 Then
            Return ""
        End If
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM " & W.ClsConst.MST_PVNT_NOMI & " WHERE " & W.ap.gll() & " IN (")
        For i As Integer = 0 To deletedKeys.Count - 1
            ' With three keys this builds "IN (@d0, @d1, @d2);".
            sb.Append(If(i = 0, "", ", ") & "@d" & i)
        Next
        sb.Append(");")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 画面に残っている名目をマスターに書き戻すSQL (値は AddKeyParameters の @u0_…)
    ''' </summary>
    Private Function MakeSqlForExistingKeys(ByVal existingKeys As List(Of Integer)) As String
        Dim sb As New StringBuilder
        ' Each key produces its own UPDATE ending in ";", so the result is one batch; an empty
        ' list returns "".
        For i As Integer = 0 To existingKeys.Count - 1
            Dim p As String = "@u" & i & "_"
            sb.Append("UPDATE " & W.ClsConst.MST_PVNT_NOMI & " SET ")
            sb.Append(W.ap.gkw() & " = " & p & "name, ")
            sb.Append(W.ap.gkx() & " = " & p & "kind, ")
            sb.Append(W.ap.gky() & " = " & p & "visible, ")
            sb.Append(W.ap.gkz() & " = " & p & "sort, ")
            sb.Append(W.ap.bfz() & " = " & p & "tekiyou")
            ' For i = 1 this ends "WHERE <key column> = @u1_key;", matching the parameter that
            ' AddKeyParameters adds.
            sb.Append(" WHERE " & W.ap.gll() & " = " & p & "key;")
        Next
        Return sb.ToString
    End Function

End Class
