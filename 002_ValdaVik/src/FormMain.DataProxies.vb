' Gives the form one-line shared helpers: each takes its target as Object, casts it with
' DirectCast and forwards to a single SqlClient, DataTable, StringBuilder, string, conversion, VB
' error-state or Windows Forms member. Together they cover one data path: open a SqlConnection,
' create a command, set CommandText, then either run ExecuteNonQuery or feed ExecuteReader into
' DataTable.Load. From there the rows are walked or filtered, columns are read and converted, and
' the text is built up in a StringBuilder whose result can become the next CommandText. No helper
' keeps state; everything lives in the arguments. Callers must open the connection before
' executing, call MoveNext before Current, and follow SetProjectError with ClearProjectError.
Partial Public Class FormMain
	Inherits System.Windows.Forms.Form
    Partial Friend Class π

        ''' <summary>
        ''' Runs the command's CommandText and returns a forward-only reader. The command's
        ''' connection must already be open, through ajnb or ajni, or SqlCommand throws
        ''' InvalidOperationException. While the returned reader stays open the connection is busy,
        ''' so another command on it cannot run until the reader is closed or disposed, unless the
        ''' connection string enables multiple active result sets.
        ''' </summary>
        Friend Shared Function ajlv(ByVal b As Object) As System.Data.SqlClient.SqlDataReader
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function

        ''' <summary>
        ''' Fills the DataTable from the reader's current result set. An empty table takes its
        ''' columns from the reader's schema. If the table has a primary key, incoming rows whose
        ''' keys match existing rows update those rows instead of being added as new ones.
        ''' </summary>
        Friend Shared Sub aldv(ByVal b As Object, ByVal c As System.Data.IDataReader)
            DirectCast(b, System.Data.DataTable).Load(c)
        End Sub

        ''' <summary>
        ''' Hands back the table's live row collection, not a copy, so rows added or removed later
        ''' show up through it. A Nothing argument makes DirectCast yield Nothing, and the Rows
        ''' access then throws NullReferenceException.
        ''' </summary>
        Friend Shared Function ajlw(ByVal b As Object) As System.Data.DataRowCollection
            Return DirectCast(b, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Starts a row enumerator positioned before the first row. It is typed as the non-generic
        ''' IEnumerator, so each element comes back as Object, which is why the column readers below
        ''' take Object rather than DataRow.
        ''' </summary>
        Friend Shared Function ajlx(ByVal b As Object) As System.Collections.IEnumerator
            Return DirectCast(b, System.Data.DataRowCollection).GetEnumerator()
        End Function

        ''' <summary>
        ''' Returns the element the enumerator currently sits on. It is only meaningful after ajmc
        ''' has returned True. For a row-collection enumerator that element is a DataRow, ready for
        ''' the aijm family.
        ''' </summary>
        Friend Shared Function ajly(ByVal b As Object) As Object
            Return DirectCast(b, System.Collections.IEnumerator).Current
        End Function

        ''' <summary>
        ''' Two-string join. VB's + on String operands concatenates, and a Nothing operand
        ''' contributes nothing, so akvk("id=", Nothing) yields "id=".
        ''' </summary>
        Friend Shared Function akvk(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Appends c and returns the same builder instance, so calls can chain and ignoring the
        ''' result loses nothing. Appending Nothing leaves the text unchanged. The many later Append
        ''' helpers (aijn, aijp, aika, aima, ainm and the rest) behave identically.
        ''' </summary>
        Friend Shared Function aijl(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Reads one column by name from a DataRow. An unknown column name throws
        ''' ArgumentException. A database NULL comes back as DBNull.Value rather than Nothing, which
        ''' matters for whichever conversion helper is applied next.
        ''' </summary>
        Friend Shared Function aijm(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Converts a value to Boolean under VB's CType rules. A Boolean passes through, a number
        ''' is True when nonzero, a string such as "True" or "false" is parsed, and Nothing gives
        ''' False. DBNull.Value throws InvalidCastException, so a nullable column needs a DBNull
        ''' check first.
        ''' </summary>
        Friend Shared Function ajlz(ByVal b As Object) As Boolean
            Return CType(b, Boolean)
        End Function

        ''' <summary>
        ''' Joins four strings in the order b, c, d, e. For example, allg("a", "b", Nothing, "d")
        ''' returns "abd", because a Nothing piece counts as empty.
        ''' </summary>
        Friend Shared Function allg(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String, ByVal e As System.String) As System.String
            Return b + c + d + e
        End Function

        ''' <summary>
        ''' Same append-and-return behaviour as aijl; text accumulates strictly in call order.
        ''' </summary>
        Friend Shared Function aijn(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read of the same shape as aijm. If the result goes on to ajma, a NULL column
        ''' arrives as DBNull.Value and makes that conversion throw.
        ''' </summary>
        Friend Shared Function aijo(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Boolean conversion like ajlz: an Integer 0 gives False, 2 gives True, and the string
        ''' "True" gives True.
        ''' </summary>
        Friend Shared Function ajma(ByVal b As Object) As Boolean
            Return CType(b, Boolean)
        End Function

        ''' <summary>
        ''' Two-part join like akvk. The result is never Nothing: even two Nothing inputs produce an
        ''' empty string.
        ''' </summary>
        Friend Shared Function akvl(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Appends and returns the same builder. A Nothing builder makes the Append call throw
        ''' NullReferenceException.
        ''' </summary>
        Friend Shared Function aijp(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Reads a column by name. The result is typed Object, so a conversion such as ajmb is
        ''' still needed to get a number.
        ''' </summary>
        Friend Shared Function aijq(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Converts to Integer under VB rules. A Double or Decimal is rounded to the nearest whole
        ''' number, with ties going to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4. A
        ''' numeric string is parsed and Nothing gives 0. Values outside the Int32 range throw
        ''' OverflowException, and DBNull.Value throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ajmb(ByVal b As Object) As Integer
            Return CType(b, Integer)
        End Function

        ''' <summary>
        ''' Turns an Integer into its decimal text, e.g. 42 becomes "42" and -7 becomes "-7", so it
        ''' can be passed to the string join helpers.
        ''' </summary>
        Friend Shared Function aldn(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join, e.g. akvm("n=", "42") gives "n=42".
        ''' </summary>
        Friend Shared Function akvm(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Append step: swapping two append calls swaps their pieces in the final string.
        ''' </summary>
        Friend Shared Function aijr(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return. The builder grows its buffer on demand, so the only length limit is
        ''' memory or Int32.MaxValue characters.
        ''' </summary>
        Friend Shared Function aijs(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Advances the enumerator and reports whether an element is now current. A loop should
        ''' stop at the first False; after that, Current no longer refers to a row.
        ''' </summary>
        Friend Shared Function ajmc(ByVal b As Object) As Boolean
            Return DirectCast(b, System.Collections.IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Releases any object that implements IDisposable, such as a reader from ajlv or a command
        ''' from ajnc. Disposing a reader closes it, which frees the connection for the next
        ''' command. An argument that does not implement IDisposable fails the cast with
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub ajmd(ByVal b As Object)
            DirectCast(b, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Snapshots the builder's text as an immutable string. Later appends to the same builder
        ''' do not change a string already returned.
        ''' </summary>
        Friend Shared Function ajme(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Replaces the command's SQL text, which lets one command object run several statements in
        ''' turn. Parameters already in the command's Parameters collection stay attached after the
        ''' text changes.
        ''' </summary>
        Friend Shared Sub aijt(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Runs the current CommandText without returning rows. The result is the number of rows
        ''' affected by INSERT, UPDATE or DELETE; other statement kinds give -1. The connection must
        ''' be open.
        ''' </summary>
        Friend Shared Function ajmf(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Records the caught exception in VB's Err object, so Err.Number and Err.Description
        ''' reflect it. This is what a VB Catch block does on entry, and the state persists until
        ''' ClearProjectError runs through akbj or akbk.
        ''' </summary>
        Friend Shared Sub alcv(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Reads the exception's message text. A Nothing argument throws NullReferenceException, so
        ''' it should only receive the exception caught in the enclosing handler.
        ''' </summary>
        Friend Shared Function ajmg(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Three-string join in argument order, e.g. akyy("a", "1", "b") gives "a1b".
        ''' </summary>
        Friend Shared Function akyy(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Sets the SQL text for the next execute call. The text is not checked until the command
        ''' runs, so a mistake in it surfaces as a SqlException from the execute helper.
        ''' </summary>
        Friend Shared Sub aiju(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Executes without a result set. The call blocks until the server finishes or
        ''' CommandTimeout (30 seconds by default) expires. A SqlException raised by the server
        ''' propagates to the caller.
        ''' </summary>
        Friend Shared Function ajmh(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Integer to decimal text, e.g. 0 gives "0" and 1000 gives "1000"; no group separators are
        ''' inserted.
        ''' </summary>
        Friend Shared Function aldo(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join, with Nothing treated as empty.
        ''' </summary>
        Friend Shared Function akvn(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Joins every element of the array in index order. Nothing elements count as empty, so
        ''' {"x", Nothing, "y"} gives "xy". A Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function albb(ByVal b As System.String()) As System.String
            Return System.String.Concat(b)
        End Function

        ''' <summary>
        ''' Assigns SQL text only: the command keeps its connection and any transaction, so just the
        ''' statement changes between executions.
        ''' </summary>
        Friend Shared Sub aijv(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution. The rows-affected count lets a caller tell an UPDATE that matched
        ''' no row (0) from one that matched some.
        ''' </summary>
        Friend Shared Function ajmi(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Stores the exception in Err as at the top of a VB Catch. Err keeps reporting it after
        ''' the handler unless ClearProjectError runs.
        ''' </summary>
        Friend Shared Sub alcw(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Message text of the caught exception; for a SqlException this is the server's error
        ''' text.
        ''' </summary>
        Friend Shared Function ajmj(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Three-way join, e.g. akyz("[", "7", "]") yields "[7]".
        ''' </summary>
        Friend Shared Function akyz(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter; it must run before the execute call that should use the new text.
        ''' </summary>
        Friend Shared Sub aijw(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Opens a reader on the current CommandText. The reader must be closed or disposed,
        ''' through ajmd, ajnh, ajnk or ajod, before the same connection can run another command.
        ''' </summary>
        Friend Shared Function ajmk(ByVal b As Object) As System.Data.SqlClient.SqlDataReader
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function

        ''' <summary>
        ''' Loads the reader into the table as aldv does. The reader is consumed, so its rows cannot
        ''' be read a second time afterwards.
        ''' </summary>
        Friend Shared Sub aldw(ByVal b As Object, ByVal c As System.Data.IDataReader)
            DirectCast(b, System.Data.DataTable).Load(c)
        End Sub

        ''' <summary>
        ''' Filters the table's rows with a DataColumn expression such as "Id = 5" or "Name LIKE
        ''' 'A%'". The result is a new array, empty rather than Nothing when no row matches, and a
        ''' malformed expression throws. String literals inside the filter use single quotes, so a
        ''' value containing a quote must have it doubled before it is joined into c.
        ''' </summary>
        Friend Shared Function aijx(ByVal b As Object, ByVal c As String) As System.Data.DataRow()
            Return DirectCast(b, System.Data.DataTable).Select(c)
        End Function

        ''' <summary>
        ''' Three-piece join, e.g. akza("Id = ", "5", "") gives "Id = 5", an expression the Select
        ''' helpers accept.
        ''' </summary>
        Friend Shared Function akza(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Append and return the same builder.
        ''' </summary>
        Friend Shared Function aijy(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column value by name. Rows returned by a Select helper are the table's own rows, not
        ''' copies, so values read here reflect any edits made to the table.
        ''' </summary>
        Friend Shared Function aijz(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Converts to String under VB rules. A String passes through, a number is formatted as
        ''' text, Nothing stays Nothing, and DBNull.Value throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ajml(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Joins three strings; a Nothing middle piece leaves the outer two adjacent, e.g. ("a",
        ''' Nothing, "b") gives "ab".
        ''' </summary>
        Friend Shared Function akzb(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Append step; the returned builder is the one passed in, so chaining and separate calls
        ''' give the same text.
        ''' </summary>
        Friend Shared Function aika(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aikb(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return, as aijl.
        ''' </summary>
        Friend Shared Function aikc(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aikd(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return; the pieces end up in exactly the order these helpers are called.
        ''' </summary>
        Friend Shared Function aike(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Reads a column by name; a name not in the table throws ArgumentException instead of
        ''' returning Nothing.
        ''' </summary>
        Friend Shared Function aikf(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Text conversion: an Integer value 12 becomes "12", while DBNull.Value still throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function ajmm(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join, Nothing treated as empty.
        ''' </summary>
        Friend Shared Function akvo(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function aikg(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name. Its Object result goes through one of the String conversions before
        ''' being joined.
        ''' </summary>
        Friend Shared Function aikh(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' Same CType-to-String rule as ajml.
        ''' </summary>
        Friend Shared Function ajmn(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Joins two strings; the result is never Nothing.
        ''' </summary>
        Friend Shared Function akvp(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function aiki(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aikj(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion; Nothing stays Nothing, and the join helpers then treat it as empty.
        ''' </summary>
        Friend Shared Function ajmo(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        Friend Shared Function akvq(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aikk(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aikl(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aikm(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return; a Nothing c adds no characters.
        ''' </summary>
        Friend Shared Function aikn(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Row filter, as aijx. An empty string or Nothing filter returns every row of the table.
        ''' </summary>
        Friend Shared Function aiko(ByVal b As Object, ByVal c As String) As System.Data.DataRow()
            Return DirectCast(b, System.Data.DataTable).Select(c)
        End Function

        ''' <summary>
        ''' Three-string join for building filter or SQL text.
        ''' </summary>
        Friend Shared Function akzc(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function aikp(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name from a DataRow; a NULL column gives DBNull.Value.
        ''' </summary>
        Friend Shared Function aikq(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion; an empty database string stays "", unlike NULL, which throws.
        ''' </summary>
        Friend Shared Function ajmp(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Three-piece join in argument order.
        ''' </summary>
        Friend Shared Function akzd(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function aikr(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return the same builder.
        ''' </summary>
        Friend Shared Function aiks(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aikt(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aiku(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aikv(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aikw(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' CType to String, the same rules as ajml.
        ''' </summary>
        Friend Shared Function ajmq(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvr(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function aikx(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aiky(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion of a column value.
        ''' </summary>
        Friend Shared Function ajmr(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvs(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function aikz(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aila(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion; DBNull throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ajms(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join with Nothing counted as empty.
        ''' </summary>
        Friend Shared Function akvt(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ailb(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ailc(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aild(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aile(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Row filter. Comparisons in the expression follow the column types, so a string column
        ''' compared with a quoted literal matches text and a numeric column compares numerically.
        ''' </summary>
        Friend Shared Function ailf(ByVal b As Object, ByVal c As String) As System.Data.DataRow()
            Return DirectCast(b, System.Data.DataTable).Select(c)
        End Function

        ''' <summary>
        ''' Three-piece join, e.g. ("a", "b", "c") gives "abc".
        ''' </summary>
        Friend Shared Function akze(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function ailg(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function ailh(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion of the value just read.
        ''' </summary>
        Friend Shared Function ajmt(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Three-string join.
        ''' </summary>
        Friend Shared Function akzf(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function aili(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ailj(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function ailk(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aill(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ailm(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function ailn(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion; a Boolean column gives "True" or "False".
        ''' </summary>
        Friend Shared Function ajmu(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvu(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ailo(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function ailp(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion under VB CType rules.
        ''' </summary>
        Friend Shared Function ajmv(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvv(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ailq(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function ailr(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion.
        ''' </summary>
        Friend Shared Function ajmw(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvw(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ails(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ailt(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function ailu(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ailv(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Snapshot of the builder text; calling it twice without appends in between gives equal
        ''' strings.
        ''' </summary>
        Friend Shared Function ajmx(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Command-text setter for the next execute.
        ''' </summary>
        Friend Shared Sub ailw(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution, returning rows affected, or -1 for statement kinds other than
        ''' INSERT, UPDATE or DELETE.
        ''' </summary>
        Friend Shared Function ajmy(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzg(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Sets SQL text; the previous text is discarded.
        ''' </summary>
        Friend Shared Sub ailx(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution on the open connection.
        ''' </summary>
        Friend Shared Function ajmz(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Records the exception in Err; it pairs with a later ClearProjectError.
        ''' </summary>
        Friend Shared Sub alcx(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Exception message text.
        ''' </summary>
        Friend Shared Function ajna(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Opens the connection so commands created from it can execute. Opening a connection that
        ''' is already open throws InvalidOperationException, and a server that cannot be reached
        ''' surfaces here as a SqlException.
        ''' </summary>
        Friend Shared Sub ajnb(ByVal b As Object)
            DirectCast(b, System.Data.SqlClient.SqlConnection).Open()
        End Sub

        ''' <summary>
        ''' Creates a SqlCommand already bound to this connection. Its CommandText starts empty and
        ''' a setter such as aily must fill it before execution.
        ''' </summary>
        Friend Shared Function ajnc(ByVal b As Object) As System.Data.SqlClient.SqlCommand
            Return DirectCast(b, System.Data.SqlClient.SqlConnection).CreateCommand()
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzh(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Sets the SQL text on a command from ajnc.
        ''' </summary>
        Friend Shared Sub aily(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Runs it, returning rows affected.
        ''' </summary>
        Friend Shared Function ajnd(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzi(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub ailz(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajne(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Three-piece join, e.g. ("x", "", "y") gives "xy".
        ''' </summary>
        Friend Shared Function akzj(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Append and return the same builder.
        ''' </summary>
        Friend Shared Function aima(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimb(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimc(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aimd(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aime(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimf(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return; long text built this way avoids creating a new string per piece.
        ''' </summary>
        Friend Shared Function aimg(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimh(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimi(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aimj(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimk(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aiml(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Builder text as a string.
        ''' </summary>
        Friend Shared Function ajnf(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimm(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajng(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Disposes the object passed in; after disposal it must not be reused.
        ''' </summary>
        Friend Shared Sub ajnh(ByVal b As Object)
            DirectCast(b, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Shows a modal message box with only an OK button and blocks the calling thread until the
        ''' user closes it; the returned DialogResult is OK.
        ''' </summary>
        Friend Shared Function akcx(ByVal b As System.String) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(b)
        End Function

        ''' <summary>
        ''' Records the exception in Err, as at the start of a VB Catch.
        ''' </summary>
        Friend Shared Sub alcy(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Resets VB's Err object to no error, so a later Err check does not see the exception
        ''' recorded by alcy.
        ''' </summary>
        Friend Shared Sub akbj()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Opens the connection; this is required before any execute helper runs on its commands.
        ''' </summary>
        Friend Shared Sub ajni(ByVal b As Object)
            DirectCast(b, System.Data.SqlClient.SqlConnection).Open()
        End Sub

        ''' <summary>
        ''' New command bound to this connection.
        ''' </summary>
        Friend Shared Function ajnj(ByVal b As Object) As System.Data.SqlClient.SqlCommand
            Return DirectCast(b, System.Data.SqlClient.SqlConnection).CreateCommand()
        End Function

        ''' <summary>
        ''' Disposes the object. Disposing an open SqlConnection closes it.
        ''' </summary>
        Friend Shared Sub ajnk(ByVal b As Object)
            DirectCast(b, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Stores the exception in Err.
        ''' </summary>
        Friend Shared Sub alcz(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Clears Err again after the handler, as akbj does.
        ''' </summary>
        Friend Shared Sub akbk()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzk(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimn(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajnl(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        Friend Shared Function akzl(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimo(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution; a server error surfaces as SqlException.
        ''' </summary>
        Friend Shared Function ajnm(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        Friend Shared Function akzm(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimp(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajnn(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        Friend Shared Function akzn(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimq(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajno(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Integer to text, e.g. 5 gives "5".
        ''' </summary>
        Friend Shared Function aldp(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Integer to text, e.g. -1 gives "-1".
        ''' </summary>
        Friend Shared Function aldq(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Array join, e.g. {"a", "1", "b", "2"} yields "a1b2". A Nothing element is skipped as
        ''' empty; a Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function albc(ByVal b As System.String()) As System.String
            Return System.String.Concat(b)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aimr(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Builder text as a string.
        ''' </summary>
        Friend Shared Function ajnp(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aims(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajnq(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Records the exception in Err.
        ''' </summary>
        Friend Shared Sub alda(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Exception message text.
        ''' </summary>
        Friend Shared Function ajnr(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzo(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub aimt(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Opens a reader. It keeps the connection busy until it is closed or disposed.
        ''' </summary>
        Friend Shared Function ajns(ByVal b As Object) As System.Data.SqlClient.SqlDataReader
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function

        ''' <summary>
        ''' Loads the reader's current result set into the table. With a primary key, matching rows
        ''' are updated rather than duplicated.
        ''' </summary>
        Friend Shared Sub aldx(ByVal b As Object, ByVal c As System.Data.IDataReader)
            DirectCast(b, System.Data.DataTable).Load(c)
        End Sub

        ''' <summary>
        ''' Integer to decimal text.
        ''' </summary>
        Friend Shared Function aldr(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvx(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Integer to decimal text.
        ''' </summary>
        Friend Shared Function alds(ByVal b As Integer) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvy(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzp(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        ''' <summary>
        ''' Row filter; when no row matches, the result is an empty array with Length 0, not
        ''' Nothing.
        ''' </summary>
        Friend Shared Function aimu(ByVal b As Object, ByVal c As String) As System.Data.DataRow()
            Return DirectCast(b, System.Data.DataTable).Select(c)
        End Function

        ''' <summary>
        ''' Three-piece join, e.g. ("Id = ", "3", "") gives "Id = 3".
        ''' </summary>
        Friend Shared Function akzq(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function aimv(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aimw(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion.
        ''' </summary>
        Friend Shared Function ajnt(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzr(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function aimx(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aimy(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aimz(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aina(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainb(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function ainc(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion.
        ''' </summary>
        Friend Shared Function ajnu(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akvz(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function aind(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aine(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion.
        ''' </summary>
        Friend Shared Function ajnv(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akwa(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ainf(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Column read by name.
        ''' </summary>
        Friend Shared Function aing(ByVal b As Object, ByVal c As String) As Object
            Return DirectCast(b, System.Data.DataRow)(c)
        End Function

        ''' <summary>
        ''' String conversion.
        ''' </summary>
        Friend Shared Function ajnw(ByVal b As Object) As System.String
            Return CType(b, System.String)
        End Function

        ''' <summary>
        ''' Two-string join.
        ''' </summary>
        Friend Shared Function akwb(ByVal b As System.String, ByVal c As System.String) As System.String
            Return b + c
        End Function

        Friend Shared Function ainh(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aini(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzs(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function ainj(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aink(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Builder text as a string.
        ''' </summary>
        Friend Shared Function ajnx(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub ainl(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajny(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Records the exception in Err.
        ''' </summary>
        Friend Shared Sub aldb(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Exception message text.
        ''' </summary>
        Friend Shared Function ajnz(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Three-piece join.
        ''' </summary>
        Friend Shared Function akzt(ByVal b As System.String, ByVal c As System.String, ByVal d As System.String) As System.String
            Return b + c + d
        End Function

        Friend Shared Function ainm(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainn(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function aino(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainp(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainq(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function ainr(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ains(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function aint(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function ainu(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainv(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function ainw(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Append and return.
        ''' </summary>
        Friend Shared Function ainx(ByVal b As Object, ByVal c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Builder text as a string.
        ''' </summary>
        Friend Shared Function ajoa(ByVal b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Command-text setter.
        ''' </summary>
        Friend Shared Sub ainy(ByVal b As Object, ByVal c As String)
            DirectCast(b, System.Data.SqlClient.SqlCommand).CommandText = c
        End Sub

        ''' <summary>
        ''' Non-query execution.
        ''' </summary>
        Friend Shared Function ajob(ByVal b As Object) As Integer
            Return DirectCast(b, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Records the exception in Err.
        ''' </summary>
        Friend Shared Sub aldc(ByVal b As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' Exception message text.
        ''' </summary>
        Friend Shared Function ajoc(ByVal b As Object) As String
            Return DirectCast(b, System.Exception).Message
        End Function

        ''' <summary>
        ''' Disposes the object passed in.
        ''' </summary>
        Friend Shared Sub ajod(ByVal b As Object)
            DirectCast(b, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Calls the form's Dispose(Boolean). Passing True releases managed resources such as child
        ''' controls and components. Once disposed, the form cannot be shown again without an
        ''' ObjectDisposedException.
        ''' </summary>
        Friend Shared Sub akke(ByVal b As Object, ByVal c As Boolean)
            DirectCast(b, FormMain).Dispose(c)
        End Sub

        ''' <summary>
        ''' Turns a runtime type handle back into its System.Type object.
        ''' </summary>
        Friend Shared Function Ћ(ByVal b As System.RuntimeTypeHandle) As System.Type
            Return System.Type.GetTypeFromHandle(b)
        End Function

        ''' <summary>
        ''' Suspends layout on the control. Each call increments a suspend count, and layout logic
        ''' does not run until an equal number of ResumeLayout calls bring the count back to zero.
        ''' Changes made in the meantime are laid out in one pass on resume.
        ''' </summary>
        Friend Shared Sub ajoe(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajof(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajog(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajoh(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajoi(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        ''' <summary>
        ''' Suspends layout on this one control only; its child controls keep their own layout
        ''' state.
        ''' </summary>
        Friend Shared Sub ajoj(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajok(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajol(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajom(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajon(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajoo(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajop(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        ''' <summary>
        ''' Suspends layout. While suspended, adding several controls does not trigger a layout pass
        ''' after each one.
        ''' </summary>
        Friend Shared Sub ajoq(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajor(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajos(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajot(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajou(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajov(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajow(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajox(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        ''' <summary>
        ''' Suspends layout. Without a matching ResumeLayout, anchoring and docking stop reacting to
        ''' size changes.
        ''' </summary>
        Friend Shared Sub ajoy(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajoz(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpa(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpb(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpc(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpd(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpe(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpf(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        ''' <summary>
        ''' Suspends layout on the given control.
        ''' </summary>
        Friend Shared Sub ajpg(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajph(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpi(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpj(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpk(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpl(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpm(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpn(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        Friend Shared Sub ajpo(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub

        ''' <summary>
        ''' Suspends layout. Suspensions nest, so two calls need two ResumeLayout calls before
        ''' layout runs again.
        ''' </summary>
        Friend Shared Sub ajpp(ByVal b As Object)
            DirectCast(b, System.Windows.Forms.Control).SuspendLayout()
        End Sub
    End Class
End Class
