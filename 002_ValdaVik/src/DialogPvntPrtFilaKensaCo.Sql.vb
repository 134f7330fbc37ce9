' DialogPvntPrtFilaKensaCo: the SQL that writes the heartworm test comments back (delete the rows gone, write back
' the rest), values as parameters.
Imports System.Data.SqlClient

Partial Public Class DialogPvntPrtFilaKensaCo

    ''' <summary>
    ''' 削除・更新する行の値をパラメータとして加える (@d0…, @u0_…)
    ''' </summary>
    Private Sub AddMasterParameters(ByVal cmd As SqlCommand, _
        ByVal delete_lineno_array As System.Collections.Generic.List(Of Integer), _
        ByVal update_lineno_array As System.Collections.Generic.List(Of Integer))

        ' Each delete value is named @d plus its list index, the same names createMasterDelete
        ' writes, so both must be given the same list in the same order.
        For i As Integer = 0 To delete_lineno_array.Count - 1
            cmd.Parameters.AddWithValue("@d" & i, delete_lineno_array(i))
        Next
        For i As Integer = 0 To update_lineno_array.Count - 1
            ' The row is found by a filter made of ap.jfk and the number, so number 5 gives ap.jfk
            ' & "5"; the first match is used, and no match makes (0) throw.
            Dim row As DataRow = result_DataTable.Select(ap.jfk & update_lineno_array(i))(0)
            Dim p As String = "@u" & i & "_"
            cmd.Parameters.AddWithValue(p & "no", update_lineno_array(i))
            cmd.Parameters.AddWithValue(p & "item", CType(row(ap.ixw), String))
            cmd.Parameters.AddWithValue(p & "name", CType(row(ap.egy), String))
            cmd.Parameters.AddWithValue(p & "disp", CType(row(ap.ixx), Integer))
        Next

    End Sub

    ''' <summary>
    ''' マスタ削除SQL生成 (画面から削除された行。値は @d0…)
    ''' </summary>
    Private Function createMasterDelete(ByVal delete_lineno_array As System.Collections.Generic.List(Of Integer)) As String

        ' An empty list gives an empty string rather than an IN () with nothing inside it.
        If delete_lineno_array.Count = 0 Then
            Return ""
        End If

        Dim sql As New System.Text.StringBuilder
        sql.Append("DELETE FROM " & ClsConst.MST_PVNT_PRT_FILA_KENSA_CO & " WHERE " & ap.ixv & " IN (")
        For i As Integer = 0 To delete_lineno_array.Count - 1
            ' Three numbers give IN (@d0, @d1, @d2) once the closing parenthesis is added.
            sql.Append(If(i = 0, "", ", ") & "@d" & i)
        Next
        sql.Append(");")

        Return sql.ToString

    End Function

    ''' <summary>
    ''' 登録済みの行を書き戻すSQL生成 (値は @u0_…)
    ''' </summary>
    Private Function createMasterInsert(ByVal update_lineno_array As System.Collections.Generic.List(Of Integer)) As String

        Dim sql As New System.Text.StringBuilder

        ' One UPDATE per number, each ended by a semicolon and keyed on ap.ixv, using the @u{i}_
        ' names AddMasterParameters adds; an empty list gives an empty string.
        For i As Integer = 0 To update_lineno_array.Count - 1
            Dim p As String = "@u" & i & "_"
            sql.Append("UPDATE " & ClsConst.MST_PVNT_PRT_FILA_KENSA_CO & " SET ")
            sql.Append(ap.ixw & " = " & p & "item, ")
            sql.Append(ap.egy & " = " & p & "name, ")
            sql.Append(ap.ixx & " = " & p & "disp")
            sql.Append(" WHERE " & ap.ixv & " = " & p & "no;")
        Next

        Return sql.ToString

    End Function

End Class
