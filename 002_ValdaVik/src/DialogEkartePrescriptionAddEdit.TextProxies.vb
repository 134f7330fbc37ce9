' Gathers the single operations the dialog's code performs into small shared methods of the nested
' class Λ, each of which casts an Object argument to the type it needs and does one thing with it.
' They read or set the Text of labels, combo boxes and text boxes, join strings, show message
' boxes, and set or clear the Visual Basic error state. They also fill DataTables through a
' DbDataAdapter, walk the rows of a DataTable and convert column values to String, Integer or
' Decimal. Most methods hold no state of their own, and a wrong argument type fails with
' InvalidCastException at the DirectCast.
Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class Λ
        ''' <summary>
        ''' Throws InvalidCastException when b is not a Label.
        ''' </summary>
        Friend Shared Function vjs(b As Object) As String
            Return DirectCast(b, Label).Text
        End Function

        ''' <summary>
        ''' Takes d characters starting at zero-based index c, so "ABCDEF" with c = 1 and d = 3
        ''' gives "BCD"; ArgumentOutOfRangeException is thrown when c + d passes the end of the
        ''' string.
        ''' </summary>
        Friend Shared Function whc(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        Friend Shared Function vjt(b As Object) As String
            Return DirectCast(b, ComboBox).Text
        End Function

        Friend Shared Function whd(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as an empty string, so "a" &amp; Nothing gives "a"
        ''' instead of failing.
        ''' </summary>
        Friend Shared Function wkl(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Sub waa(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Records b in the Err object; voh below clears that record again once the error has been
        ''' handled.
        ''' </summary>
        Friend Shared Sub wnz(b As Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub voh()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function wkm(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function wkn(b As String, c As String) As String
            Return b & c
        End Function

        ''' <summary>
        ''' Blocks until the user closes the box and returns the button that was clicked.
        ''' </summary>
        Friend Shared Function wmf(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        Friend Shared Function vju(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Returns 0 for equal strings and a negative or positive value for the ordering; with d =
        ''' True the comparison ignores case, so "abc" and "ABC" give 0, while d = False compares
        ''' them as different.
        ''' </summary>
        Friend Shared Function wll(b As String, c As String, d As Boolean) As Integer
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vjv(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Gives True for text such as "12.5" and False for "abc", so it can guard the CInt
        ''' conversion in wls before that one throws.
        ''' </summary>
        Friend Shared Function vjw(b As Object) As Boolean
            Return IsNumeric(b)
        End Function

        Friend Shared Sub wab(b As Object, c As String)
            DirectCast(b, TextBox).Text = c
        End Sub

        Friend Shared Function vjx(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function vjy(b As Object) As Integer
            Return DirectCast(b, String).Length
        End Function

        Friend Shared Function vjz(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Rounds half to even, so "2.5" gives 2 and "3.5" gives 4; text that is not a number
        ''' throws InvalidCastException, and values outside the Int32 range throw OverflowException.
        ''' </summary>
        Friend Shared Function wls(b As String) As Integer
            Return CInt(b)
        End Function

        ''' <summary>
        ''' Formats with the current culture, so -5 becomes "-5".
        ''' </summary>
        Friend Shared Function Ћ(b As Integer) As String
            Return CStr(b)
        End Function

        ''' <summary>
        ''' Elements that are Nothing count as empty strings in the joined result.
        ''' </summary>
        Friend Shared Function wlt(b As String()) As String
            Return String.Concat(b)
        End Function

        ''' <summary>
        ''' Runs the adapter's select command and returns how many rows were added to c.
        ''' </summary>
        Friend Shared Function wlv(b As Object, c As DataTable) As Integer
            Return DirectCast(b, System.Data.Common.DbDataAdapter).Fill(c)
        End Function

        ''' <summary>
        ''' Throws InvalidCastException when b does not implement IDisposable.
        ''' </summary>
        Friend Shared Sub vka(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Function vkb(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Paired with the indexer in wfy, valid row indexes run from 0 to this count minus 1.
        ''' </summary>
        Friend Shared Function vkc(b As Object) As Integer
            Return DirectCast(b, DataRowCollection).Count
        End Function

        Friend Shared Function vkd(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' An index at or beyond the row count throws IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function wfy(b As Object, c As Integer) As DataRow
            Return DirectCast(b, DataRowCollection)(c)
        End Function

        ''' <summary>
        ''' Looks the column up by name and throws ArgumentException when no such column exists; an
        ''' empty database value comes back as DBNull.Value rather than Nothing.
        ''' </summary>
        Friend Shared Function wac(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        ''' <summary>
        ''' Throws InvalidCastException when b is DBNull.Value, so a null column value read through
        ''' wac fails here.
        ''' </summary>
        Friend Shared Function vke(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Sub wad(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Function wae(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        ''' <summary>
        ''' Like wls, rounds half to even when b holds a fractional value.
        ''' </summary>
        Friend Shared Function vkf(b As Object) As Integer
            Return CInt(b)
        End Function

        Friend Shared Sub wag(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Function wht(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        ''' <summary>
        ''' Append returns the same builder, so the results of these calls can be chained onto one
        ''' another.
        ''' </summary>
        Friend Shared Function wah(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function whu(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function wai(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function waj(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function whv(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function wak(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function wal(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function woe(b As Integer) As String
            Return CStr(b)
        End Function

        Friend Shared Function wko(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function wam(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function wan(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        Friend Shared Function wao(b As Object, c As String) As System.Text.StringBuilder
            Return DirectCast(b, System.Text.StringBuilder).Append(c)
        End Function

        ''' <summary>
        ''' Returns the text built so far; later appends do not change the returned string.
        ''' </summary>
        Friend Shared Function vkg(b As Object) As String
            Return DirectCast(b, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' A second fill and row-access set matching the one above.
        ''' </summary>
        Friend Shared Function wlw(b As Object, c As DataTable) As Integer
            Return DirectCast(b, System.Data.Common.DbDataAdapter).Fill(c)
        End Function

        Friend Shared Sub vkh(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Function vki(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        Friend Shared Function vkj(b As Object) As Integer
            Return DirectCast(b, DataRowCollection).Count
        End Function

        Friend Shared Function vkk(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        Friend Shared Function wfz(b As Object, c As Integer) As DataRow
            Return DirectCast(b, DataRowCollection)(c)
        End Function

        Friend Shared Function wap(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vkl(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vkm(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Used as GetEnumerator, then vkr before each vko read of Current, then vks to dispose;
        ''' reading Current before the first MoveNext is not valid.
        ''' </summary>
        Friend Shared Function vkn(b As Object) As IEnumerator
            Return DirectCast(b, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function vko(b As Object) As Object
            Return DirectCast(b, IEnumerator).Current
        End Function

        Friend Shared Function waq(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        ''' <summary>
        ''' DBNull.Value throws InvalidCastException, and strings are parsed with the current
        ''' culture.
        ''' </summary>
        Friend Shared Function vkp(b As Object) As Decimal
            Return CDec(b)
        End Function

        Friend Shared Function war(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vkq(b As Object) As Decimal
            Return CDec(b)
        End Function

        ''' <summary>
        ''' For example 3 × 2.50 gives 7.50, and wmi with 10 and 7.50 gives 17.50; results beyond
        ''' the Decimal range throw OverflowException.
        ''' </summary>
        Friend Shared Function wmh(b As Decimal, c As Decimal) As Decimal
            Return b * c
        End Function

        Friend Shared Function wmi(b As Decimal, c As Decimal) As Decimal
            Return b + c
        End Function

        ''' <summary>
        ''' Returns False once the rows are used up, which ends the walk started by vkn.
        ''' </summary>
        Friend Shared Function vkr(b As Object) As Boolean
            Return DirectCast(b, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub vks(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Four setters that each replace a Label's Text, alike apart from their names.
        ''' </summary>
        Friend Shared Sub was(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub wau(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub wav(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub waw(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' The Finally block makes the two-argument call to Ћ run even when the one-argument call
        ''' on dw throws; that first call happens only when c is True and dw is set.
        ''' </summary>
        Friend Shared Sub vno(b As Object, c As Boolean)
            Try
                If c AndAlso DirectCast(b, DialogEkartePrescriptionAddEdit).dw IsNot Nothing Then
                    Ћ(CObj(DirectCast(b, DialogEkartePrescriptionAddEdit).dw))
                End If
            Finally
                Ћ(b, c)
            End Try
        End Sub
    End Class
End Class
