' Shared one-line wrappers that take loosely typed Object arguments, cast them with DirectCast to
' the ADO.NET, collection or StringBuilder type they need, and forward a single call. The members
' form a transaction and error group, then four parallel numbered sets, then a few conversion and
' formatting helpers and a form-disposal routine. Each numbered set covers walking the rows of a
' DataTable, reading named columns, converting values and appending text to a StringBuilder.
' Callers must pass objects of the expected runtime type: a mismatch raises InvalidCastException,
' and a Nothing argument raises NullReferenceException at the member access. A row walk needs the
' order GetRows, GetRowEnumerator, MoveNext, GetCurrent, GetItem, and DisposeEnumerator once the
' walk ends.
Imports System.Data.SqlClient
Imports System.Text
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class FormPetKind
    Inherits System.Windows.Forms.Form

    Partial Friend Class Helpers

        ''' <summary>
        ''' Returns the SQL text exactly as it is stored on the command, so any parameter
        ''' placeholders come back unexpanded.
        ''' </summary>
        Friend Shared Function GetCommandText(command As Object) As String
            Return DirectCast(command, SqlCommand).CommandText
        End Function

        ''' <summary>
        ''' StrComp returns -1, 0 or 1. With textCompare True the comparison ignores case, so "abc"
        ''' against "ABC" gives 0. With False it compares character codes, and the same pair gives 1
        ''' because "a" sorts after "A". Nothing is treated as an empty string, so Nothing against
        ''' "" gives 0.
        ''' </summary>
        Friend Shared Function CompareStrings(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Runs the command on its connection, which must already be open. It returns the affected
        ''' row count for INSERT, UPDATE and DELETE statements, and -1 for other statement kinds.
        ''' </summary>
        Friend Shared Function ExecuteNonQuery(command As Object) As Integer
            Return DirectCast(command, SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Reads the transaction the command was enlisted in. The result is Nothing when none was
        ''' assigned, so a transaction must be set on the command before the commit or rollback
        ''' helpers can use it.
        ''' </summary>
        Friend Shared Function GetTransaction(command As Object) As SqlTransaction
            Return DirectCast(command, SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Commits the work done under the transaction. A second Commit or a Commit after Rollback
        ''' raises InvalidOperationException, so each transaction ends with exactly one of the two.
        ''' </summary>
        Friend Shared Sub CommitTransaction(transaction As Object)
            DirectCast(transaction, SqlTransaction).Commit()
        End Sub

        ''' <summary>
        ''' Records the exception in the Visual Basic Err object, so code reading Err.Number or
        ''' Err.Description sees it until ClearError runs.
        ''' </summary>
        Friend Shared Sub SetError(ex As Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Reads the same Transaction property as GetTransaction, so either result can be passed to
        ''' CommitTransaction or RollbackTransaction.
        ''' </summary>
        Friend Shared Function GetTransaction2(command As Object) As SqlTransaction
            Return DirectCast(command, SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Undoes the uncommitted work of the transaction. Like CommitTransaction, it can complete
        ''' only once and raises InvalidOperationException after a commit or an earlier rollback.
        ''' </summary>
        Friend Shared Sub RollbackTransaction(transaction As Object)
            DirectCast(transaction, SqlTransaction).Rollback()
        End Sub

        ''' <summary>
        ''' Takes the exception as Object; a value that is not an Exception raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function GetMessage(ex As Object) As String
            Return DirectCast(ex, Exception).Message
        End Function

        ''' <summary>
        ''' Shows a modal box with only an OK button and no caption, and blocks until the user
        ''' dismisses it.
        ''' </summary>
        Friend Shared Function ShowMessage(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        ''' <summary>
        ''' Resets the Err object filled by SetError, so a stale error is not seen by later code
        ''' that inspects Err.
        ''' </summary>
        Friend Shared Sub ClearError()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Closing rolls back any transaction still pending on the connection. Calling Close on an
        ''' already closed connection raises no error.
        ''' </summary>
        Friend Shared Sub CloseConnection(connection As Object)
            DirectCast(connection, SqlConnection).Close()
        End Sub

        ''' <summary>
        ''' Accepts any object implementing IDisposable, such as a command, connection or
        ''' transaction; any other type raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub DisposeObject(item As Object)
            DirectCast(item, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Starts the first row-walk set. The returned collection reflects the table live, so rows
        ''' added later appear in it.
        ''' </summary>
        Friend Shared Function GetRows1(table As Object) As DataRowCollection
            Return DirectCast(table, DataTable).Rows
        End Function

        ''' <summary>
        ''' The enumerator starts before the first row, so MoveNext1 must return True before
        ''' GetCurrent1 is read. Changing the table's rows while it is in use makes the next
        ''' MoveNext1 raise InvalidOperationException.
        ''' </summary>
        Friend Shared Function GetRowEnumerator1(rows As Object) As IEnumerator
            Return DirectCast(rows, DataRowCollection).GetEnumerator()
        End Function

        ''' <summary>
        ''' Yields the DataRow at the current position, typed as Object so it can go straight to the
        ''' GetItem1 helpers.
        ''' </summary>
        Friend Shared Function GetCurrent1(enumerator As Object) As Object
            Return DirectCast(enumerator, IEnumerator).Current
        End Function

        ''' <summary>
        ''' Looks the column up by name. An unknown name raises ArgumentException, and a database
        ''' NULL comes back as DBNull.Value rather than Nothing.
        ''' </summary>
        Friend Shared Function GetItem1A(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' CInt rounds a fractional value to the nearest even integer, so 2.5 gives 2 and 3.5 gives
        ''' 4. DBNull.Value raises InvalidCastException, and values outside the Integer range raise
        ''' OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger1A(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function GetItem1B(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' CStr turns a number into text, so 5 becomes "5". It raises InvalidCastException on
        ''' DBNull.Value, so a NULL column has to be handled before this call.
        ''' </summary>
        Friend Shared Function ToText1(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem1C(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' Applies the same conversion as ToInteger1A, with the same rounding, NULL and overflow
        ''' rules.
        ''' </summary>
        Friend Shared Function ToInteger1B(value As Object) As Integer
            Return CInt(value)
        End Function

        ''' <summary>
        ''' Joins two strings with &amp;, which treats Nothing as empty, so "ab" and Nothing give
        ''' "ab".
        ''' </summary>
        Friend Shared Function ConcatPair1A(first As String, second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Append returns the same builder it was given, so calls can be chained; appending Nothing
        ''' adds nothing. Append1B through Append1H behave identically.
        ''' </summary>
        Friend Shared Function Append1A(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append1B(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append1C(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append1D(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append1E(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        ''' <summary>
        ''' Appends the decimal digits of the number without padding or separators, so 42 becomes
        ''' "42" and -7 becomes "-7".
        ''' </summary>
        Friend Shared Function AppendInteger1(builder As Object, number As Integer) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(number)
        End Function

        ''' <summary>
        ''' Joins three strings in order, counting Nothing as empty, so "a", Nothing and "c" give
        ''' "ac".
        ''' </summary>
        Friend Shared Function ConcatThree1(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function Append1F(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        ''' <summary>
        ''' Produces the same digits AppendInteger1 would append, so 42 becomes "42".
        ''' </summary>
        Friend Shared Function IntegerToText1(number As Integer) As String
            Return CStr(number)
        End Function

        Friend Shared Function ConcatPair1B(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append1G(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append1H(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        ''' <summary>
        ''' Advances to the next row and returns False once the last row has been passed, which ends
        ''' the walk. For an empty table the first call already returns False.
        ''' </summary>
        Friend Shared Function MoveNext1(enumerator As Object) As Boolean
            Return DirectCast(enumerator, IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Called after the walk. The argument must implement IDisposable, otherwise the cast
        ''' raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub DisposeEnumerator1(item As Object)
            DirectCast(item, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Returns the text accumulated so far. The builder keeps its content, so later appends
        ''' extend the same text.
        ''' </summary>
        Friend Shared Function BuilderToString1(builder As Object) As String
            Return DirectCast(builder, StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Starts the second row-walk set, which matches the first member for member. The same call
        ''' order and the same NULL, rounding and disposal rules apply.
        ''' </summary>
        Friend Shared Function GetRows2(table As Object) As DataRowCollection
            Return DirectCast(table, DataTable).Rows
        End Function

        Friend Shared Function GetRowEnumerator2(rows As Object) As IEnumerator
            Return DirectCast(rows, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function GetCurrent2(enumerator As Object) As Object
            Return DirectCast(enumerator, IEnumerator).Current
        End Function

        Friend Shared Function GetItem2A(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' Uses the same CInt rules as ToInteger1A: 2.5 gives 2, DBNull.Value raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function ToInteger2A(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function GetItem2B(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToText2(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem2C(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToInteger2B(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function ConcatPair2A(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append2A(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append2B(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append2C(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append2D(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append2E(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function AppendInteger2(builder As Object, number As Integer) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(number)
        End Function

        Friend Shared Function ConcatThree2(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function Append2F(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function IntegerToText2(number As Integer) As String
            Return CStr(number)
        End Function

        Friend Shared Function ConcatPair2B(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append2G(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append2H(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function MoveNext2(enumerator As Object) As Boolean
            Return DirectCast(enumerator, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub DisposeEnumerator2(item As Object)
            DirectCast(item, IDisposable).Dispose()
        End Sub

        Friend Shared Function BuilderToString2(builder As Object) As String
            Return DirectCast(builder, StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Starts the third row-walk set, which behaves the same as the first two.
        ''' </summary>
        Friend Shared Function GetRows3(table As Object) As DataRowCollection
            Return DirectCast(table, DataTable).Rows
        End Function

        Friend Shared Function GetRowEnumerator3(rows As Object) As IEnumerator
            Return DirectCast(rows, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function GetCurrent3(enumerator As Object) As Object
            Return DirectCast(enumerator, IEnumerator).Current
        End Function

        Friend Shared Function GetItem3A(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToInteger3A(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function GetItem3B(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' As with ToText1, a DBNull.Value argument raises InvalidCastException.
        ''' </summary>
        Friend Shared Function ToText3(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem3C(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToInteger3B(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function ConcatPair3A(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append3A(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append3B(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append3C(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append3D(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append3E(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function AppendInteger3(builder As Object, number As Integer) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(number)
        End Function

        Friend Shared Function ConcatThree3(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function Append3F(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function IntegerToText3(number As Integer) As String
            Return CStr(number)
        End Function

        Friend Shared Function ConcatPair3B(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append3G(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append3H(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function MoveNext3(enumerator As Object) As Boolean
            Return DirectCast(enumerator, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub DisposeEnumerator3(item As Object)
            DirectCast(item, IDisposable).Dispose()
        End Sub

        Friend Shared Function BuilderToString3(builder As Object) As String
            Return DirectCast(builder, StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Starts the fourth row-walk set, again identical in behavior to the first.
        ''' </summary>
        Friend Shared Function GetRows4(table As Object) As DataRowCollection
            Return DirectCast(table, DataTable).Rows
        End Function

        Friend Shared Function GetRowEnumerator4(rows As Object) As IEnumerator
            Return DirectCast(rows, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function GetCurrent4(enumerator As Object) As Object
            Return DirectCast(enumerator, IEnumerator).Current
        End Function

        Friend Shared Function GetItem4A(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToInteger4A(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function GetItem4B(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        Friend Shared Function ToText4(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem4C(row As Object, column As String) As Object
            Return DirectCast(row, DataRow)(column)
        End Function

        ''' <summary>
        ''' Rounds and rejects NULL in the same way as the other integer conversions.
        ''' </summary>
        Friend Shared Function ToInteger4B(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function ConcatPair4A(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append4A(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append4B(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append4C(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append4D(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append4E(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function AppendInteger4(builder As Object, number As Integer) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(number)
        End Function

        Friend Shared Function ConcatThree4(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function Append4F(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function IntegerToText4(number As Integer) As String
            Return CStr(number)
        End Function

        Friend Shared Function ConcatPair4B(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function Append4G(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function Append4H(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        ''' <summary>
        ''' Returns False at the end of the rows, and already on the first call when the table is
        ''' empty.
        ''' </summary>
        Friend Shared Function MoveNext4(enumerator As Object) As Boolean
            Return DirectCast(enumerator, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub DisposeEnumerator4(item As Object)
            DirectCast(item, IDisposable).Dispose()
        End Sub

        Friend Shared Function BuilderToString4(builder As Object) As String
            Return DirectCast(builder, StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Follows the same CInt rules as the row-set conversions: rounding to even,
        ''' InvalidCastException on DBNull.Value, and OverflowException outside the Integer range.
        ''' </summary>
        Friend Shared Function ToInteger5(value As Object) As Integer
            Return CInt(value)
        End Function

        ''' <summary>
        ''' CBool maps zero to False and any other number to True, so 5 gives True. The strings
        ''' "True" and "False" parse regardless of case, and DBNull.Value raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function ToBoolean(value As Object) As Boolean
            Return CBool(value)
        End Function

        ''' <summary>
        ''' Fills placeholders {0} to {2}, so "{0}-{1}-{2}" with 1, "a" and True gives "1-a-True". A
        ''' placeholder index above 2 raises FormatException, and a Nothing argument becomes an
        ''' empty string.
        ''' </summary>
        Friend Shared Function FormatText(format As String, arg0 As Object, arg1 As Object, arg2 As Object) As String
            Return String.Format(format, arg0, arg1, arg2)
        End Function

        ''' <summary>
        ''' Chains like the numbered Append helpers; BuilderToString5 then reads out the finished
        ''' text.
        ''' </summary>
        Friend Shared Function Append5(builder As Object, text As String) As StringBuilder
            Return DirectCast(builder, StringBuilder).Append(text)
        End Function

        Friend Shared Function BuilderToString5(builder As Object) As String
            Return DirectCast(builder, StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Follows the Dispose(disposing) shape. The agn member is passed to Ћ only when disposing
        ''' is True and agn is set. The Finally block then calls Ћ with the form and the flag every
        ''' time, even when the first call throws.
        ''' </summary>
        Friend Shared Sub DisposeForm(form As Object, disposing As Boolean)
            Try
                ' AndAlso short-circuits, so when disposing is False the form is neither cast nor
                ' read here.
                If disposing AndAlso DirectCast(form, FormPetKind).agn IsNot Nothing Then
                    Ћ(CObj(DirectCast(form, FormPetKind).agn))
                End If
            Finally
                Ћ(form, disposing)
            End Try
        End Sub

    End Class

End Class
