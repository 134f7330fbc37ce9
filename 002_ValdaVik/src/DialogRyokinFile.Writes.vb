Partial Public Class DialogRyokinFile

    ''' <summary>インポートを実行したかどうか (is_imported)</summary>
    Friend ReadOnly Property is_import_ok As Boolean
        Get
            ' Read-only to callers; nothing in this property changes is_imported, so the caller
            ' sees only what the class last stored.
            Return is_imported
        End Get
    End Property

    ''' <summary>取り込んだ料金データ (m_newData)</summary>
    Friend ReadOnly Property dt_materials_ok As DataTable
        Get
            Return m_newData
        End Get
    End Property

    ''' <summary>新規取り込み</summary>
    Private Function insertData(ByVal rows As DataRow()) As Boolean
        ' The rows pass through unchanged and the result is exactly what subImportNewSelection
        ' returns; the two wrappers below do the same for the other import modes.
        Return subImportNewSelection(rows)
    End Function

    ''' <summary>データを変更せず、元のデータも保持して取り込み</summary>
    Private Function updateDataNotBlank(ByVal rows As DataRow()) As Boolean
        Return subImportLeaveOrg(rows)
    End Function

    ''' <summary>データを上書きして取り込み</summary>
    Private Function updateData(ByVal rows As DataRow()) As Boolean
        Return SubImportOverride(rows)
    End Function

    ''' <summary>
    ''' 読込データの先頭行が見出し行であるか確認する。見出し行でない場合は先頭行のキー区分を返す。
    ''' </summary>
    Private Function getDefaultOrgCode(ByVal tbl As DataTable, ByRef defaultOrgCode As String) As Boolean
        ' On an empty table the ByRef argument is left untouched, so the caller keeps its previous
        ' value.
        If tbl.Rows.Count = 0 Then
            Return False
        End If
        ' Convert.ToString turns a DBNull or Nothing first cell into an empty string instead of
        ' throwing.
        defaultOrgCode = Convert.ToString(tbl.Rows(0).Item(0))
        ' The key is handed back in both cases: a first cell equal to HEADER_KEY_KBN gives True,
        ' and any other value gives False with that value in defaultOrgCode.
        Return defaultOrgCode = HEADER_KEY_KBN
    End Function

    ''' <summary>
    ''' 取り込む行すべてにキー区分があるか確認する。
    ''' </summary>
    Private Function getDefaultOrgCode(ByVal rows As DataRow(), ByVal keyColumn As String) As Boolean
        For Each row As DataRow In rows
            ' Blank and DBNull cells both convert to "", so either fails the check at once, while
            ' a cell of spaces passes; an empty array returns True.
            If Convert.ToString(row.Item(keyColumn)) = "" Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' 指定列の値が重複していないか確認する。重複がある場合はその値を表示して False を返す。
    ''' </summary>
    Private Function subCheckDuplicateData(ByVal rows As DataRow(), ByVal colName As String) As Boolean
        ' The default comparer is case-sensitive, so "a" and "A" differ, while two DBNull cells
        ' both become "" and count as a duplicate.
        Dim seen As New HashSet(Of String)
        For Each row As DataRow In rows
            Dim key As String = Convert.ToString(row.Item(colName))
            ' Add returns False on the second sighting, so only the first repeated value is
            ' reported, e.g. "code : 101".
            If Not seen.Add(key) Then
                MessageBox.Show(colName & " : " & key, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>文字列のバイト数 (Shift_JIS)</summary>
    Private Function cfGetByteLength(ByVal value As String) As Integer
        Return W.CommonModule.GetLenBByTextBox(value)
    End Function

    ''' <summary>
    ''' 料金データをCSVファイルに書き出す (1行目は列名)
    ''' </summary>
    Private Function UnderhandWriteSTFile(ByVal filename As String, ByVal dt As DataTable) As Boolean
        Try
            ' Passing False overwrites an existing file rather than appending, and Using closes it
            ' even when a write throws.
            Using sw As New IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                sw.WriteLine(String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) CsvField(c.ColumnName))))
                For Each row As DataRow In dt.Rows
                    ' Convert.ToString formats numbers and dates with the current culture and
                    ' writes DBNull as an empty field.
                    sw.WriteLine(String.Join(",", row.ItemArray.Select(Function(o) CsvField(Convert.ToString(o)))))
                Next
            End Using
            Return True
        Catch ex As Exception
            ' Any failure from opening to writing gives False; an overwritten file may keep only
            ' the lines written before the error.
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Quotes a field only when it holds a comma, double quote, CR or LF, doubling inner quotes:
    ''' a"b,c becomes "a""b,c".
    ''' </summary>
    Private Shared Function CsvField(ByVal value As String) As String
        If value.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & value.Replace("""", """""") & """"
        End If
        Return value
    End Function

    ''' <summary>
    ''' 料金データをエクセルファイルに書き出す (1行目は列名)
    ''' </summary>
    Private Function UnderhandWriteSTFileXLS(ByVal filename As String, ByVal dt As DataTable) As Boolean
        Try
            Dim book As New C1.C1Excel.C1XLBook
            Dim sheet As C1.C1Excel.XLSheet = book.Sheets(0)
            For c As Integer = 0 To dt.Columns.Count - 1
                sheet(0, c).Value = dt.Columns(c).ColumnName
            Next
            For r As Integer = 0 To dt.Rows.Count - 1
                For c As Integer = 0 To dt.Columns.Count - 1
                    ' DBNull cells stay empty; other cells receive the value object itself, not
                    ' its text as in the CSV writer.
                    If Not IsDBNull(dt.Rows(r).Item(c)) Then
                        sheet(r + 1, c).Value = dt.Rows(r).Item(c)
                    End If
                Next
            Next
            ' Nothing reaches the file until Save, so an exception while filling the sheet writes
            ' nothing.
            book.Save(filename)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

End Class
