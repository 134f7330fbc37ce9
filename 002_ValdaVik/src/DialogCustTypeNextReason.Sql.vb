' DialogCustTypeNextReason: the SQL that writes the customer types and next-visit reasons back (delete the rows gone
' from a list, update the rest), values as parameters; the column names are the hidden table W.ap.
Partial Class DialogCustTypeNextReason


    ''' <summary>
    ''' 一覧から消えた顧客類別を削除するSQL (IDのリストが空なら空文字)。値はパラメータで渡す
    ''' </summary>
    Private Function CreateDeleteForCustType(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        ' W.CommonModule.DeleteByIdsSql also builds the next-reason delete below; only the table
        ' and the key column differ.
        Return W.CommonModule.DeleteByIdsSql(cmd, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnd, ids)
    End Function

    ''' <summary>
    ''' 一覧に残った顧客類別を今の値で更新するSQL
    ''' </summary>
    Private Function CreateUpdateForCustType(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        ' Clearing removes parameters an earlier builder put on the same cmd, so each built SQL
        ' has to be executed before cmd is passed to the next builder.
        cmd.Parameters.Clear()
        Dim sb As New Text.StringBuilder()
        ' Each position i gets its own numbered parameters. For ids {4, 9} this builds one UPDATE
        ' using @name0 to @id0 and one using @name1 to @id1, each ending in ';'. An empty list
        ' yields no statements and no parameters.
        For i As Integer = 0 To ids.Count - 1
            ' Every id must have a row in ms_custtype under the jyg filter. An id with no row
            ' leaves Select empty, and (0) then throws.
            Dim row As DataRow = ms_custtype.Select(String.Concat(My.Resources.ap.jyg, ids(i)))(0)
            sb.Append("UPDATE " & ClsConst.MST_CUSTTYPE & " SET ")
            sb.Append(My.Resources.ap.cne & " = @name" & i)
            sb.Append(", " & My.Resources.ap.cnf & " = @border" & i)
            sb.Append(", " & My.Resources.ap.cmw & " = @color" & i)
            sb.Append(", " & My.Resources.ap.cng & " = @sort" & i)
            sb.Append(" WHERE " & My.Resources.ap.cnd & " = @id" & i & ";")
            cmd.Parameters.AddWithValue("@name" & i, CType(row.Item(My.Resources.ap.cne), String))
            ' The Boolean is sent as the integer 1 or 0.
            cmd.Parameters.AddWithValue("@border" & i, If(CType(row.Item(My.Resources.ap.cnf), Boolean), 1, 0))
            cmd.Parameters.AddWithValue("@color" & i, CType(row.Item(My.Resources.ap.cmw), Integer))
            cmd.Parameters.AddWithValue("@sort" & i, CType(row.Item(My.Resources.ap.cng), Integer))
            cmd.Parameters.AddWithValue("@id" & i, ids(i))
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 一覧から消えた次回理由を削除するSQL (IDのリストが空なら空文字)
    ''' </summary>
    Private Function CreateDeleteForNextReason(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        Return W.CommonModule.DeleteByIdsSql(cmd, ClsConst.MST_NEXT_REASON, My.Resources.ap.cmn, ids)
    End Function

    ''' <summary>
    ''' 一覧に残った次回理由を今の値で更新するSQL
    ''' </summary>
    Private Function CreateUpdateForNextReason(ByVal cmd As SqlClient.SqlCommand, ByVal ids As List(Of Integer)) As String
        ' Same pattern as the customer-type update, with three columns. The id is the key both in
        ' the Select filter and in the WHERE clause.
        cmd.Parameters.Clear()
        Dim sb As New Text.StringBuilder()
        For i As Integer = 0 To ids.Count - 1
            ' The same precondition holds here: each id needs a row in ms_next_reason.
            Dim row As DataRow = ms_next_reason.Select(String.Concat(My.Resources.ap.jxx, ids(i)))(0)
            sb.Append("UPDATE " & ClsConst.MST_NEXT_REASON & " SET ")
            sb.Append(My.Resources.ap.cmo & " = @name" & i)
            sb.Append(", " & My.Resources.ap.cmp & " = @sort" & i)
            sb.Append(" WHERE " & My.Resources.ap.cmn & " = @id" & i & ";")
            cmd.Parameters.AddWithValue("@name" & i, CType(row.Item(My.Resources.ap.cmo), String))
            cmd.Parameters.AddWithValue("@sort" & i, CType(row.Item(My.Resources.ap.cmp), Integer))
            cmd.Parameters.AddWithValue("@id" & i, ids(i))
        Next
        Return sb.ToString
    End Function

End Class
