' DialogCustTypeNextReason: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class DialogCustTypeNextReason


    ''' <summary>
    ''' 一覧から消えた顧客類別を削除するSQL (IDのリストが空なら空文字)
    ''' </summary>
    Private Function CreateDeleteForCustType(ByVal ids As List(Of Integer)) As String
        If ids.Count = 0 Then Return ""
        Return "DELETE FROM " & ad.MST_CUSTTYPE & " WHERE " & My.Resources.ap.cnd & " IN (" & String.Join(",", ids) & ");"
    End Function

    ''' <summary>
    ''' 一覧に残った顧客類別を今の値で更新するSQL
    ''' </summary>
    Private Function CreateUpdateForCustType(ByVal ids As List(Of Integer)) As String
        Dim sb As New Text.StringBuilder()
        For Each id As Integer In ids
            Dim row As DataRow = ms_custtype.Select(String.Concat(My.Resources.ap.jyg, id))(0)
            sb.Append("UPDATE " & ad.MST_CUSTTYPE & " SET ")
            sb.Append(My.Resources.ap.cne & " = N'" & CType(row.Item(My.Resources.ap.cne), String).Replace("'", "''") & "'")
            sb.Append(", " & My.Resources.ap.cnf & " = " & If(CType(row.Item(My.Resources.ap.cnf), Boolean), 1, 0))
            sb.Append(", " & My.Resources.ap.cmw & " = " & CType(row.Item(My.Resources.ap.cmw), Integer))
            sb.Append(", " & My.Resources.ap.cng & " = " & CType(row.Item(My.Resources.ap.cng), Integer))
            sb.Append(" WHERE " & My.Resources.ap.cnd & " = " & id & ";")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 一覧から消えた次回理由を削除するSQL (IDのリストが空なら空文字)
    ''' </summary>
    Private Function CreateDeleteForNextReason(ByVal ids As List(Of Integer)) As String
        If ids.Count = 0 Then Return ""
        Return "DELETE FROM " & ad.MST_NEXT_REASON & " WHERE " & My.Resources.ap.cmn & " IN (" & String.Join(",", ids) & ");"
    End Function

    ''' <summary>
    ''' 一覧に残った次回理由を今の値で更新するSQL
    ''' </summary>
    Private Function CreateUpdateForNextReason(ByVal ids As List(Of Integer)) As String
        Dim sb As New Text.StringBuilder()
        For Each id As Integer In ids
            Dim row As DataRow = ms_next_reason.Select(String.Concat(My.Resources.ap.jxx, id))(0)
            sb.Append("UPDATE " & ad.MST_NEXT_REASON & " SET ")
            sb.Append(My.Resources.ap.cmo & " = N'" & CType(row.Item(My.Resources.ap.cmo), String).Replace("'", "''") & "'")
            sb.Append(", " & My.Resources.ap.cmp & " = " & CType(row.Item(My.Resources.ap.cmp), Integer))
            sb.Append(" WHERE " & My.Resources.ap.cmn & " = " & id & ";")
        Next
        Return sb.ToString
    End Function

End Class
