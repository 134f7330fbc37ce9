' Builds SQL text for the exam-item tables and saves the user's choice of items in one
' transaction. BuildTmpExamItemInsertSql turns each row of a DataTable into an INSERT into the
' temporary exam-item table, and it quotes every text value through EscapeSqlText. SaveExamItems
' has SplitExamItemCodes sort every master item code into a selected list or a not-selected list
' by looking the code up in blood_exam_item. It then runs the not-use, use and order statements,
' in that order, on one connection and commits only when none of them throws.
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FormKensaItems
    Inherits Form

    ''' <summary>
    ''' Returns one INSERT statement per row, each ended by CRLF, all joined in one string; an empty
    ''' table gives an empty string. CODE, NAME_LONG, UNIT and ITEM_ORDER are converted directly, so
    ''' a DBNull in any of them makes CInt or CStr throw and no SQL is returned.
    ''' </summary>
    Private Function BuildTmpExamItemInsertSql(ByVal items As DataTable) As String
        Dim sql As New StringBuilder
        For Each row As DataRow In items.Rows
            Dim code As Integer = CInt(row.Item(ColumnName.CODE))
            Dim nameLong As String = CStr(row.Item(ColumnName.NAME_LONG))
            ' DBNull is mapped to "" so that the value can be quoted like any other text; the
            ' column then receives an empty string, not NULL.
            Dim fromValue As String =
                If(IsDBNull(row.Item(ColumnName.FROM_VALUE)), "", CStr(row.Item(ColumnName.FROM_VALUE)))
            Dim toValue As String =
                If(IsDBNull(row.Item(ColumnName.TO_VALUE)), "", CStr(row.Item(ColumnName.TO_VALUE)))
            Dim unit As String = CStr(row.Item(ColumnName.UNIT))
            Dim memo1 As String =
                If(IsDBNull(row.Item(ColumnName.MEMO_1)), "", CStr(row.Item(ColumnName.MEMO_1)))
            Dim memo2 As String =
                If(IsDBNull(row.Item(ColumnName.MEMO_2)), "", CStr(row.Item(ColumnName.MEMO_2)))
            Dim memo3 As String =
                If(IsDBNull(row.Item(ColumnName.MEMO_3)), "", CStr(row.Item(ColumnName.MEMO_3)))
            Dim odsKensaItem As String =
                If(IsDBNull(row.Item(ColumnName.ODS_KENSA_ITEM)), "", CStr(row.Item(ColumnName.ODS_KENSA_ITEM)))
            Dim binYouketsu As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_YOUKETSU)), "", CStr(row.Item(ColumnName.BINARY_YOUKETSU)))
            Dim binNyoutanpaku As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOUTANPAKU)), "", CStr(row.Item(ColumnName.BINARY_NYOUTANPAKU)))
            Dim binNyoutou As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOUTOU)), "", CStr(row.Item(ColumnName.BINARY_NYOUTOU)))
            Dim binGansekibai As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_GANSEKIBAI)), "", CStr(row.Item(ColumnName.BINARY_GANSEKIBAI)))
            Dim binChuuYuhakukutai As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_CHUU_YUHAKUKUTAI)), "", CStr(row.Item(ColumnName.BINARY_CHUU_YUHAKUKUTAI)))
            Dim binSennyouYuhakukutai As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_SENNYOU_YUHAKUKUTAI)), "", CStr(row.Item(ColumnName.BINARY_SENNYOU_YUHAKUKUTAI)))
            Dim binNyouTaban As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOU_TABAN)), "", CStr(row.Item(ColumnName.BINARY_NYOU_TABAN)))
            Dim binNyouDenpaku As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOU_DENPAKU)), "", CStr(row.Item(ColumnName.BINARY_NYOU_DENPAKU)))
            Dim binTonyou As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_TONYOU)), "", CStr(row.Item(ColumnName.BINARY_TONYOU)))
            Dim binTodenpaku As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_TODENPAKU)), "", CStr(row.Item(ColumnName.BINARY_TODENPAKU)))
            Dim binNyouGpt As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOU_GPT)), "", CStr(row.Item(ColumnName.BINARY_NYOU_GPT)))
            Dim binNyouGot As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_NYOU_GOT)), "", CStr(row.Item(ColumnName.BINARY_NYOU_GOT)))
            Dim binCrp As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_CRP)), "", CStr(row.Item(ColumnName.BINARY_CRP)))
            Dim binHba1c As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_HBA1C)), "", CStr(row.Item(ColumnName.BINARY_HBA1C)))
            Dim binKrea As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_KREA)), "", CStr(row.Item(ColumnName.BINARY_KREA)))
            Dim binEgfr As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_EGFR)), "", CStr(row.Item(ColumnName.BINARY_EGFR)))
            Dim binAcr As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_ACR)), "", CStr(row.Item(ColumnName.BINARY_ACR)))
            Dim binYouketsuToutanpaku As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_YOUKETSUTOUTANPAKU)), "", CStr(row.Item(ColumnName.BINARY_YOUKETSUTOUTANPAKU)))
            Dim binTg As String =
                If(IsDBNull(row.Item(ColumnName.BINARY_TG)), "", CStr(row.Item(ColumnName.BINARY_TG)))
            ' ITEM_ORDER is written unquoted as a number, like CODE.
            Dim itemOrder As Integer = CInt(row.Item(ColumnName.ITEM_ORDER))

            ' The column list here and the VALUES list below must stay in the same order: code,
            ' unit, from value, long name, to value, the ODS item, the nineteen BINARY columns,
            ' the three memos, then item order. A new column has to be added at the same position
            ' in both lists, or values land in the wrong columns.
            sql.Append("INSERT INTO " & TableName.TMP_BLOOD_EXAM_ITEM)
            sql.Append(" (")
            sql.Append(ColumnName.CODE)
            sql.Append(FullColumnName.UNIT)
            sql.Append(FullColumnName.FROM_VALUE)
            sql.Append(FullColumnName.NAME_LONG)
            sql.Append(FullColumnName.TO_VALUE)
            sql.Append(", " & ColumnName.ODS_KENSA_ITEM)
            sql.Append(", " & ColumnName.BINARY_YOUKETSU)
            sql.Append(", " & ColumnName.BINARY_NYOUTANPAKU)
            sql.Append(", " & ColumnName.BINARY_NYOUTOU)
            sql.Append(", " & ColumnName.BINARY_GANSEKIBAI)
            sql.Append(", " & ColumnName.BINARY_CHUU_YUHAKUKUTAI)
            sql.Append(", " & ColumnName.BINARY_SENNYOU_YUHAKUKUTAI)
            sql.Append(", " & ColumnName.BINARY_NYOU_TABAN)
            sql.Append(", " & ColumnName.BINARY_NYOU_DENPAKU)
            sql.Append(", " & ColumnName.BINARY_TONYOU)
            sql.Append(", " & ColumnName.BINARY_TODENPAKU)
            sql.Append(", " & ColumnName.BINARY_NYOU_GPT)
            sql.Append(", " & ColumnName.BINARY_NYOU_GOT)
            sql.Append(", " & ColumnName.BINARY_CRP)
            sql.Append(", " & ColumnName.BINARY_HBA1C)
            sql.Append(", " & ColumnName.BINARY_KREA)
            sql.Append(", " & ColumnName.BINARY_EGFR)
            sql.Append(", " & ColumnName.BINARY_ACR)
            sql.Append(", " & ColumnName.BINARY_YOUKETSUTOUTANPAKU)
            sql.Append(", " & ColumnName.BINARY_TG)
            sql.Append(FullColumnName.MEMO_1)
            sql.Append(FullColumnName.MEMO_2)
            sql.Append(FullColumnName.MEMO_3)
            sql.Append(", " & ColumnName.ITEM_ORDER)
            sql.Append(") VALUES (")
            ' CODE and ITEM_ORDER are appended as bare integers; every other value is escaped and
            ' then wrapped in single quotes.
            sql.Append(code)
            sql.Append(", '" & EscapeSqlText(unit) & "'")
            sql.Append(", '" & EscapeSqlText(fromValue) & "'")
            sql.Append(", '" & EscapeSqlText(nameLong) & "'")
            sql.Append(", '" & EscapeSqlText(toValue) & "'")
            sql.Append(", '" & EscapeSqlText(odsKensaItem) & "'")
            sql.Append(", '" & EscapeSqlText(binYouketsu) & "'")
            sql.Append(", '" & EscapeSqlText(binNyoutanpaku) & "'")
            sql.Append(", '" & EscapeSqlText(binNyoutou) & "'")
            sql.Append(", '" & EscapeSqlText(binGansekibai) & "'")
            sql.Append(", '" & EscapeSqlText(binChuuYuhakukutai) & "'")
            sql.Append(", '" & EscapeSqlText(binSennyouYuhakukutai) & "'")
            sql.Append(", '" & EscapeSqlText(binNyouTaban) & "'")
            sql.Append(", '" & EscapeSqlText(binNyouDenpaku) & "'")
            sql.Append(", '" & EscapeSqlText(binTonyou) & "'")
            sql.Append(", '" & EscapeSqlText(binTodenpaku) & "'")
            sql.Append(", '" & EscapeSqlText(binNyouGpt) & "'")
            sql.Append(", '" & EscapeSqlText(binNyouGot) & "'")
            sql.Append(", '" & EscapeSqlText(binCrp) & "'")
            sql.Append(", '" & EscapeSqlText(binHba1c) & "'")
            sql.Append(", '" & EscapeSqlText(binKrea) & "'")
            sql.Append(", '" & EscapeSqlText(binEgfr) & "'")
            sql.Append(", '" & EscapeSqlText(binAcr) & "'")
            sql.Append(", '" & EscapeSqlText(binYouketsuToutanpaku) & "'")
            sql.Append(", '" & EscapeSqlText(binTg) & "'")
            sql.Append(", '" & EscapeSqlText(memo1) & "'")
            sql.Append(", '" & EscapeSqlText(memo2) & "'")
            sql.Append(", '" & EscapeSqlText(memo3) & "'")
            sql.Append(", " & itemOrder)
            ' CRLF separates the statements, so the whole batch can run as one command text.
            sql.Append(")" & vbCrLf)
        Next
        Return sql.ToString()
    End Function

    ''' <summary>
    ''' Doubles each single quote so that the text stays inside its quoted literal: it's becomes
    ''' it''s, which SQL Server reads back as it's. Nothing is returned unchanged, and VB string
    ''' concatenation then treats it as an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True when all steps have committed and False after a rollback; the exception text is
    ''' shown in a message box and is not rethrown.
    ''' </summary>
    Private Function SaveExamItems() As Boolean
        Dim ret As Boolean = False
        Dim dtMstBlood As New DataTable
        Dim notSelectedCodes, selectedCodes As List(Of Integer)
        Using sqlAdapter As New SqlDataAdapter("SELECT * FROM " & TableName.MST_BLOOD_EXAM_ITEM, ClsConst.CONN_STR_1)
            sqlAdapter.Fill(dtMstBlood)
        End Using

        notSelectedCodes = New List(Of Integer)
        selectedCodes = New List(Of Integer)
        ' Every master code goes into exactly one of the two lists, depending on whether blood_exam_item
        ' holds a row with that code.
        SplitExamItemCodes(blood_exam_item, selectedCodes, notSelectedCodes)

        ' All three steps share one connection and one transaction, so either every change is kept
        ' or none is.
        Using sqlConnect As New SqlConnection(ClsConst.CONN_STR_1)
            Dim sqlCommand As SqlCommand = sqlConnect.CreateCommand()
            sqlConnect.Open()
            sqlCommand.Transaction = sqlConnect.BeginTransaction()
            Try
                ' Each helper gets the command and a code list and returns the text to run; an
                ' empty string means that step has nothing to do, and ExecuteNonQuery is skipped
                ' for it.
                sqlCommand.CommandText = SetNotUseSql(sqlCommand, notSelectedCodes)
                If sqlCommand.CommandText <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If
                sqlCommand.CommandText = SetUseSql(sqlCommand, selectedCodes)
                If sqlCommand.CommandText <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If
                ' Item order is written last, after both flag steps, from the rows of
                ' blood_exam_item.
                sqlCommand.CommandText = UpdateOrderSql(sqlCommand, blood_exam_item.Select(ColumnName.ITEM_ID))
                If sqlCommand.CommandText <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If
                sqlCommand.Transaction.Commit()
                ret = True
            Catch ex As Exception
                ' An exception from any of the three steps lands here, and the rollback also
                ' undoes any earlier step that already ran.
                sqlCommand.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                ret = False
            End Try
            sqlConnect.Close()
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' Reads the master table again and adds every master code to exactly one of the two lists
    ''' passed in. The lists are appended to and not cleared, so callers pass fresh lists. A code
    ''' that appears in selectedItems but not in the master table goes into neither list.
    ''' </summary>
    Private Sub SplitExamItemCodes(ByVal selectedItems As DataTable,
                                   ByRef selectedCodes As List(Of Integer), ByRef notSelectedCodes As List(Of Integer))
        Dim dtMstBlood As New DataTable
        Using sqlAdapter As New SqlDataAdapter("SELECT * FROM " & TableName.MST_BLOOD_EXAM_ITEM, ClsConst.CONN_STR_1)
            sqlAdapter.Fill(dtMstBlood)
        End Using

        For Each r As DataRow In dtMstBlood.Rows
            Dim code As Integer = CInt(r.Item(ColumnName.CODE))

            ' The filter is built as text, for example "CODE = 12" when the column name is CODE.
            ' With master codes 1, 2 and 3 and only code 2 in selectedItems, selectedCodes becomes
            ' [2] and notSelectedCodes becomes [1, 3]. A code that appears twice in the master
            ' table is added twice.
            If selectedItems.Select(ColumnName.CODE & " = " & code).Length <> 0 Then
                selectedCodes.Add(code)
            Else
                notSelectedCodes.Add(code)
            End If
        Next
    End Sub

End Class
