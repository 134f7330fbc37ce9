Partial Public Class FormRyokin

    Partial Friend Class Calls

        ''' <summary>
        ''' One member each: show a message box, read a check box, convert, build a string, or
        ''' reach a DataTable's rows and columns. The numbered copies behave exactly like the first.
        ''' </summary>
        Friend Shared Function cdtg(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' MessageBox.Show blocks until the user closes the box, and the DialogResult it
            ' returns names the button pressed, so callers compare it with values such as
            ' DialogResult.Yes or DialogResult.OK.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Friend Shared Function cdth(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Friend Shared Function cdqq(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            ' defaultButton picks the button that has focus when the box opens. For example,
            ' MessageBoxDefaultButton.Button2 on a YesNo box means a stray Enter press answers No.
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Friend Shared Function ccmz(ByVal b As Object) As Boolean
            ' DirectCast throws InvalidCastException when the object is neither a CheckBox nor a
            ' subclass of it. A Nothing argument passes the cast and then fails with
            ' NullReferenceException when .Checked is read.
            Return DirectCast(b, CheckBox).Checked
        End Function
        Friend Shared Function ccni(ByVal b As Object) As Boolean
            Return DirectCast(b, CheckBox).Checked
        End Function
        Friend Shared Function ccow(ByVal b As Object) As Boolean
            Return DirectCast(b, CheckBox).Checked
        End Function
        Friend Shared Function ccox(ByVal b As Object) As Boolean
            Return DirectCast(b, CheckBox).Checked
        End Function
        Friend Shared Function ccoy(ByVal b As Object) As Boolean
            Return DirectCast(b, CheckBox).Checked
        End Function
        Friend Shared Function ccny(ByVal b As Object) As Boolean
            ' The same casting rules apply here, but the argument must be a RadioButton.
            Return DirectCast(b, RadioButton).Checked
        End Function
        Friend Shared Function ccob(ByVal b As Object) As Boolean
            Return DirectCast(b, RadioButton).Checked
        End Function
        Friend Shared Function ccna(ByVal b As Object) As String
            ' CStr of Nothing gives Nothing, while CStr of DBNull.Value throws
            ' InvalidCastException. A field value read straight from a DataRow therefore needs a
            ' DBNull check before it is passed in.
            Return CStr(b)
        End Function
        Friend Shared Function ccnb(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccnc(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccnd(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccne(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccnf(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccok(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccom(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccon(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccoo(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccop(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccoq(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccou(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccov(ByVal b As Object) As String
            Return CStr(b)
        End Function
        Friend Shared Function ccol(ByVal b As Object) As Boolean
            ' CBool maps any nonzero number to True and zero to False. Strings must be "True",
            ' "False" or numeric text, so CBool("0") is False. Any other text throws
            ' InvalidCastException.
            Return CBool(b)
        End Function
        Friend Shared Function cdrn(ByVal b As Integer) As String
            ' An Integer converts with no grouping separators, so 1200 becomes "1200" and -5
            ' becomes "-5".
            Return CStr(b)
        End Function
        Friend Shared Function cdmj(ByVal a As String, ByVal b As String) As String
            ' String.Concat treats a Nothing argument as an empty string, so cdmj(Nothing, "a")
            ' returns "a" and never throws.
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdmk(ByVal a As String, ByVal b As String) As String
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdml(ByVal a As String, ByVal b As String) As String
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdmm(ByVal a As String, ByVal b As String) As String
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdmn(ByVal a As String, ByVal b As String) As String
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdmo(ByVal a As String, ByVal b As String) As String
            Return String.Concat(a, b)
        End Function
        Friend Shared Function cdpd(ByVal a As String, ByVal b As String, ByVal c As String) As String
            ' Nothing arguments count as empty here as well, so the result is never Nothing.
            Return String.Concat(a, b, c)
        End Function
        Friend Shared Function cdpf(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return String.Concat(a, b, c)
        End Function
        Friend Shared Function cdne(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String) As String
            Return String.Concat(a, b, c, d)
        End Function
        Friend Shared Function cdnf(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String) As String
            Return String.Concat(a, b, c, d)
        End Function
        Friend Shared Function cdng(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String) As String
            Return String.Concat(a, b, c, d)
        End Function
        Friend Shared Function cdtv(ByVal format As String, ByVal a As String, ByVal b As String) As String
            ' {0} is replaced by a and {1} by b. A format that refers to {2} or has an unmatched
            ' brace throws FormatException.
            Return String.Format(format, a, b)
        End Function
        ''' <summary>
        ''' Five members are named Ћ: this function and, further down, overloads taking a
        ''' DataColumnCollection, a DataRowCollection with a key, a DataRowCollection with a row,
        ''' and the form with its print dialog. The compiler picks one by the argument types.
        ''' </summary>
        Friend Shared Function Ћ(ByVal format As String, ByVal a As String, ByVal b As String) As String
            Return String.Format(format, a, b)
        End Function
        Friend Shared Function cdkr(ByVal a As String, ByVal b As String, ByVal ignoreCase As Boolean) As Integer
            ' The comparison uses the current culture and returns a negative number, zero or a
            ' positive number. For example, cdkr("abc", "ABC", True) is 0, and a Nothing string
            ' sorts before any non-Nothing string.
            Return String.Compare(a, b, ignoreCase)
        End Function
        Friend Shared Function cdks(ByVal a As String, ByVal b As String, ByVal ignoreCase As Boolean) As Integer
            Return String.Compare(a, b, ignoreCase)
        End Function
        Friend Shared Function cdsq(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
            ' For example, cdsq("ABCDE", 1, 3) returns "BCD". If start + length runs past the end
            ' of s, Substring throws ArgumentOutOfRangeException instead of returning a shorter
            ' string.
            Return s.Substring(start, length)
        End Function
        Friend Shared Function cdsr(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
            Return s.Substring(start, length)
        End Function
        Friend Shared Function cdss(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
            Return s.Substring(start, length)
        End Function
        Friend Shared Function cdst(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
            Return s.Substring(start, length)
        End Function
        Friend Shared Function cdqf(ByVal typeName As String) As Type
            ' Type.GetType returns Nothing when the name cannot be resolved. A name without an
            ' assembly is looked up only in the calling assembly and mscorlib, so "System.String"
            ' resolves.
            Return Type.GetType(typeName)
        End Function
        Friend Shared Function cdqg(ByVal typeName As String) As Type
            Return Type.GetType(typeName)
        End Function
        Friend Shared Function cdqh(ByVal typeName As String) As Type
            Return Type.GetType(typeName)
        End Function
        Friend Shared Function ccng(ByVal b As Object) As DataRowCollection
            ' Rows is the table's own collection, so rows added or removed through it change the
            ' table itself.
            Return DirectCast(b, DataTable).Rows
        End Function
        Friend Shared Function ccnh(ByVal b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function
        Friend Shared Function ccoh(ByVal b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function
        Friend Shared Function ccoe(ByVal b As Object) As DataColumnCollection
            Return DirectCast(b, DataTable).Columns
        End Function
        Friend Shared Function ccof(ByVal b As Object) As DataColumnCollection
            Return DirectCast(b, DataTable).Columns
        End Function
        Friend Shared Function ccog(ByVal b As Object) As DataColumnCollection
            Return DirectCast(b, DataTable).Columns
        End Function
        Friend Shared Sub cdtt(ByVal cols As DataColumnCollection, ByVal name As String, ByVal type As Type)
            ' Add throws DuplicateNameException when the table already has a column with that
            ' name, so each column may be added only once when a table is built.
            cols.Add(name, type)
        End Sub
        Friend Shared Sub cdtu(ByVal cols As DataColumnCollection, ByVal name As String, ByVal type As Type)
            cols.Add(name, type)
        End Sub
        Friend Shared Sub Ћ(ByVal cols As DataColumnCollection, ByVal name As String, ByVal type As Type)
            cols.Add(name, type)
        End Sub
        Friend Shared Function Ћ(ByVal rows As DataRowCollection, ByVal key As String) As DataRow
            ' Find needs DataTable.PrimaryKey to be set, or it throws MissingPrimaryKeyException.
            ' When no row has that key value, it returns Nothing.
            Return rows.Find(key)
        End Function
        Friend Shared Sub Ћ(ByVal rows As DataRowCollection, ByVal row As DataRow)
            ' Remove takes the row out of the collection at once instead of marking it Deleted, so
            ' a later adapter update sees no deletion for it.
            rows.Remove(row)
        End Sub
        Friend Shared Function ccoi(ByVal rows As DataRowCollection) As System.Collections.IEnumerator
            ' Calls go in this order: ccoi once, then ccor before every ccoj. Changing the row
            ' collection during the walk makes the next MoveNext throw InvalidOperationException.
            Return rows.GetEnumerator()
        End Function
        Friend Shared Function ccor(ByVal en As System.Collections.IEnumerator) As Boolean
            ' MoveNext returns False after the last row, and Current is valid only after a call
            ' that returned True.
            Return en.MoveNext()
        End Function
        Friend Shared Function ccoj(ByVal en As System.Collections.IEnumerator) As DataRow
            Return DirectCast(en.Current, DataRow)
        End Function
        Friend Shared Sub ccos(ByVal b As IDisposable)
            b.Dispose()
        End Sub
        Friend Shared Function cdfh(ByVal row As DataRow, ByVal col As String) As Object
            ' An unknown column name throws ArgumentException, and a null field comes back as
            ' DBNull.Value, not Nothing.
            Return row(col)
        End Function
        Friend Shared Function cdfj(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Function cdfk(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Function cdfl(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Function cdfm(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Function cdfn(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Function cdfo(ByVal row As DataRow, ByVal col As String) As Object
            Return row(col)
        End Function
        Friend Shared Sub cdtm(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            ' A value the column's DataType cannot take throws ArgumentException. To empty a
            ' field, assign DBNull.Value.
            row(col) = value
        End Sub
        Friend Shared Sub cdtn(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            row(col) = value
        End Sub
        Friend Shared Sub cdto(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            row(col) = value
        End Sub
        Friend Shared Sub cdtp(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            row(col) = value
        End Sub
        Friend Shared Sub cdtq(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            row(col) = value
        End Sub
        Friend Shared Sub cdtr(ByVal row As DataRow, ByVal col As String, ByVal value As Object)
            row(col) = value
        End Sub
        Friend Shared Function cdfi(ByVal dt As DataTable, ByVal filter As String) As DataRow()
            ' The filter uses DataColumn expression syntax. The array it returns holds the table's
            ' own DataRow objects.
            Return dt.Select(filter)
        End Function
        Friend Shared Function cdsl(ByVal dt As DataTable, ByVal filter As String, ByVal sort As String) As DataRow()
            ' sort holds column names, each optionally followed by ASC or DESC, for example "COL1
            ' ASC, COL2 DESC".
            Return dt.Select(filter, sort)
        End Function
        Friend Shared Sub cdts(ByVal dt As DataTable, ByVal row As DataRow)
            ' ImportRow copies the row's values and RowState into dt. Values for columns that dt
            ' lacks are dropped.
            dt.ImportRow(row)
        End Sub
        Friend Shared Function ccoc(ByVal dt As DataTable) As DataTable
            ' Copy duplicates both schema and rows, while ccod's Clone copies only the schema and
            ' leaves the new table empty.
            Return dt.Copy()
        End Function
        Friend Shared Function ccod(ByVal dt As DataTable) As DataTable
            Return dt.Clone()
        End Function
        Friend Shared Function ccot(ByVal dt As DataTable) As DataTable
            ' The same instance comes back, so changes made through the result are changes to dt.
            Return dt
        End Function
        Friend Shared Function ccnv(ByVal dt As DataTable) As DataTable
            ' A Nothing table passes through as Nothing instead of throwing when Copy is called.
            Return If(dt Is Nothing, Nothing, dt.Copy())
        End Function
        Friend Shared Sub cdna(ByVal da As System.Data.Common.DbDataAdapter, ByVal dt As DataTable)
            ' Fill appends rows to dt. When dt has a primary key, incoming rows with a matching
            ' key update the existing rows instead of adding duplicates.
            da.Fill(dt)
        End Sub
        Friend Shared Sub cdnb(ByVal da As System.Data.Common.DbDataAdapter, ByVal dt As DataTable)
            da.Fill(dt)
        End Sub
        Friend Shared Sub cdta(ByVal dlg As Form, ByVal owner As Form)
            ' ShowDialog blocks until the dialog closes, and its DialogResult is discarded here,
            ' unlike in ccnu.
            dlg.ShowDialog(owner)
        End Sub
        Friend Shared Sub cdtb(ByVal dlg As Form, ByVal owner As Form)
            dlg.ShowDialog(owner)
        End Sub
        Friend Shared Function ccnu(ByVal dlg As Form) As DialogResult
            Return dlg.ShowDialog()
        End Function

        ''' <summary>
        ''' 印刷: 印刷設定の選択でデータを作り、印刷プレビューに出す
        ''' </summary>
        Friend Shared Sub Ћ(ByVal form As FormRyokin, ByVal dlg_parent As DialogRyokinPrintSetting)
            ' Each row of the table from get_print_dataset becomes one printed line, with its
            ' fields in column order.
            Dim dt As DataTable = form.get_print_dataset(dlg_parent)
            ' The PrintPage lambda captures row_index, so it keeps its value between page events
            ' and each page resumes where the previous page stopped.
            Dim row_index As Integer = 0
            Using doc As New System.Drawing.Printing.PrintDocument()
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                        Dim font As New Font(W.CommonModule.FONT_NAME_DEFAULT, 9)
                        Dim y As Single = e.MarginBounds.Top
                        ' Lines stop when the rows run out or the next line would cross the bottom
                        ' margin. For example, with MarginBounds.Top 100, Bottom 1000 and a font
                        ' height of 15, y runs 100, 115 … 985, which gives 60 lines a page.
                        Do While row_index < dt.Rows.Count AndAlso y + font.Height <= e.MarginBounds.Bottom
                            ' Fields are joined with two spaces. Convert.ToString turns
                            ' DBNull.Value and Nothing into empty text, so null fields print as
                            ' gaps.
                            Dim line As String = String.Join("  ", dt.Rows(row_index).ItemArray.Select(Function(o) Convert.ToString(o)))
                            e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y)
                            y += font.Height
                            row_index += 1
                        Loop
                        ' Setting HasMorePages to True makes the PrintDocument raise PrintPage
                        ' again for the next page. An empty table still yields one blank page.
                        e.HasMorePages = row_index < dt.Rows.Count
                        ' The preview may render the document again, for example when the user
                        ' prints from it. Resetting row_index makes that run start from the first
                        ' row instead of past the last one.
                        If Not e.HasMorePages Then row_index = 0
                        font.Dispose()
                    End Sub
                Using preview As New PrintPreviewDialog()
                    preview.Document = doc
                    ' ShowDialog blocks until the preview closes, and only then do the Using
                    ' blocks dispose the dialog and the document.
                    preview.ShowDialog(form)
                End Using
            End Using
        End Sub

    End Class

End Class
