' DialogPvntNekoKensaCo: the SQL that writes the cat test list back (delete the rows gone, insert the added ones),
' values as parameters.
Imports System.Data.SqlClient

Partial Public Class DialogPvntNekoKensaCo

    ''' <summary>
    ''' 削除・挿入する行の値をパラメータとして加える (@d0…, @n0_…)
    ''' </summary>
    Private Sub AddQueryParameters(ByVal sqlcmd As SqlCommand, ByVal delete_seqs As List(Of Integer), ByVal existing_seqs As List(Of Integer))
        For n As Integer = 0 To delete_seqs.Count - 1
            sqlcmd.Parameters.AddWithValue("@d" & n, delete_seqs(n))
        Next
        ' insert_query_ also calls GetNewRows. Both read dt sorted by the print-order column, so
        ' parameter @nN_ belongs to the Nth INSERT as long as dt does not change between the two
        ' calls.
        Dim new_rows As List(Of DataRow) = GetNewRows(existing_seqs)
        For n As Integer = 0 To new_rows.Count - 1
            Dim p As String = "@n" & n & "_"
            sqlcmd.Parameters.AddWithValue(p & "name", CStr(new_rows(n)(ap.一般名)))
            sqlcmd.Parameters.AddWithValue(p & "item", CStr(new_rows(n)(ap.検査項目名)))
            sqlcmd.Parameters.AddWithValue(p & "seq", CType(new_rows(n)(ap.印字順), Integer))
        Next
    End Sub

    ''' <summary>
    ''' マスタにまだない行 (追加した行)
    ''' </summary>
    Private Function GetNewRows(ByVal existing_seqs As List(Of Integer)) As List(Of DataRow)
        Dim new_rows As New List(Of DataRow)
        ' A Nothing filter returns every row, ordered by the print-order column.
        For Each dr As DataRow In Me.dt.Select(Nothing, ap.印字順)
            ' A row whose seq is not in existing_seqs counts as added on screen.
            If Not existing_seqs.Contains(CType(dr(ap.seq_), Integer)) Then
                new_rows.Add(dr)
            End If
        Next
        Return new_rows
    End Function

    ''' <summary>
    ''' 画面から削除された行を消すSQL (値は @d0…)
    ''' </summary>
    Private Function delete_query_(ByVal delete_seqs As List(Of Integer)) As String
        ' No deletions gives an empty string rather than an empty IN ().
        If delete_seqs.Count = 0 Then
            Return ""
        End If
        Dim query As New System.Text.StringBuilder
        query.Append("DELETE FROM " + ClsConst.MST_PVNT_PRT_NEKO_KENSA_CO + " WHERE " + ap.seq_ + " IN (")
        For n As Integer = 0 To delete_seqs.Count - 1
            ' For example, two seqs give IN (@d0, @d1);
            query.Append(If(n = 0, "", ", ") + "@d" + CStr(n))
        Next
        query.Append(");")
        Return query.ToString
    End Function

    ''' <summary>
    ''' 追加した行を挿入するSQL (値は @n0_…)
    ''' </summary>
    Private Function insert_query_(ByVal existing_seqs As List(Of Integer)) As String
        Dim query As New System.Text.StringBuilder
        ' The upper bound is evaluated once, when the loop starts; no new rows gives an empty
        ' string.
        For n As Integer = 0 To GetNewRows(existing_seqs).Count - 1
            Dim p As String = "@n" & n & "_"
            query.Append("INSERT INTO " + ClsConst.MST_PVNT_PRT_NEKO_KENSA_CO)
            query.Append(" (" + ap.一般名 + ", " + ap.検査項目名 + ", " + ap.印字順 + ")")
            ' The placeholder names must match those that AddQueryParameters adds.
            query.Append(" VALUES (" + p + "name, " + p + "item, " + p + "seq);")
        Next
        Return query.ToString
    End Function

End Class
