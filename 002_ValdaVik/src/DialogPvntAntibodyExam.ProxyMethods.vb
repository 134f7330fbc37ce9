' Thin shared wrappers that each take their target as Object, cast it with DirectCast and perform
' one operation on a StringBuilder, a DbDataAdapter, a DataTable and its rows, a row enumerator, a
' Label, or the Visual Basic error state. Because the targets are typed as Object, a wrong type
' shows up only at run time as an InvalidCastException, and a Nothing target fails when its member
' is used. The enumerator wrappers follow the IEnumerator contract, so MoveNextItem must return
' True before GetCurrent is read. DisposeForm ties disposal of the form's components to a
' base-level dispose call.
Imports C1.Win.C1FlexGrid
Imports System.Text
Imports System.Data.Common
Imports Microsoft.VisualBasic.CompilerServices
Imports Peaks
Imports Peaks.Util

Partial Public Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

    Partial Friend Class ProxyMethods

        Friend Shared Function AppendText1(ByVal a As Object, ByVal c As String) As StringBuilder
            ' Returns the same builder it was given, so calls can be chained; appending Nothing
            ' leaves the text unchanged.
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function AppendText2(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function ConcatThree(ByVal a As String, ByVal c As String, ByVal d As String) As String
            ' The & operator treats Nothing as an empty string, so ConcatThree(Nothing, "a", "b")
            ' gives "ab".
            Return a & c & d
        End Function

        Friend Shared Function AppendText3(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function AppendText4(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function IntegerToString(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Function ConcatTwo(ByVal a As String, ByVal c As String) As String
            Return a & c
        End Function

        Friend Shared Function AppendText5(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function AppendText6(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function AppendText7(ByVal a As Object, ByVal c As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(c)
        End Function

        Friend Shared Function BuilderToString(ByVal a As Object) As String
            Return DirectCast(a, StringBuilder).ToString()
        End Function

        Friend Shared Function FillTable(ByVal a As Object, ByVal c As DataTable) As Integer
            ' Fill returns the number of rows added or refreshed in the table, which is zero when
            ' the query yields no rows.
            Return DirectCast(a, DbDataAdapter).Fill(c)
        End Function

        Friend Shared Sub DisposeAdapter(ByVal a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub

        Friend Shared Function GetRows1(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function

        Friend Shared Function GetRowCount(ByVal a As Object) As Integer
            Return DirectCast(a, DataRowCollection).Count
        End Function

        Friend Shared Function GetRows2(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function

        Friend Shared Function GetRow(ByVal a As Object, ByVal c As Integer) As DataRow
            ' An index outside 0 to Count - 1 throws an IndexOutOfRangeException.
            Return DirectCast(a, DataRowCollection)(c)
        End Function

        Friend Shared Function GetItem1(ByVal a As Object, ByVal c As String) As Object
            ' A column name not in the row's table throws an ArgumentException, and a null
            ' database value comes back as DBNull.Value rather than Nothing.
            Return DirectCast(a, DataRow)(c)
        End Function

        Friend Shared Function ObjectToString(ByVal a As Object) As String
            ' CStr throws an InvalidCastException on DBNull.Value, so a null column value must be
            ' checked before it is converted here.
            Return CStr(a)
        End Function

        Friend Shared Function GetRows3(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function

        Friend Shared Function GetRowEnumerator(ByVal a As Object) As IEnumerator
            Return DirectCast(a, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function GetCurrent(ByVal a As Object) As Object
            ' Callers must advance with MoveNextItem first, because Current is defined only after
            ' MoveNext has returned True.
            Return DirectCast(a, IEnumerator).Current
        End Function

        Friend Shared Function GetItem2(ByVal a As Object, ByVal c As String) As Object
            Return DirectCast(a, DataRow)(c)
        End Function

        Friend Shared Function ToDecimal1(ByVal a As Object) As Decimal
            ' CDec throws an InvalidCastException on DBNull.Value and parses strings using the
            ' current culture.
            Return CDec(a)
        End Function

        Friend Shared Function GetItem3(ByVal a As Object, ByVal c As String) As Object
            Return DirectCast(a, DataRow)(c)
        End Function

        Friend Shared Function ToDecimal2(ByVal a As Object) As Decimal
            Return CDec(a)
        End Function

        Friend Shared Function MultiplyDecimal(ByVal a As Decimal, ByVal c As Decimal) As Decimal
            ' Decimal arithmetic throws an OverflowException instead of wrapping; for example, 2.5
            ' times 4 gives exactly 10.0 with no binary rounding error.
            Return a * c
        End Function

        Friend Shared Function AddDecimal(ByVal a As Decimal, ByVal c As Decimal) As Decimal
            Return a + c
        End Function

        Friend Shared Function MoveNextItem(ByVal a As Object) As Boolean
            ' Returns False once the last row has been passed; changing the rows collection during
            ' enumeration makes the next move throw.
            Return DirectCast(a, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub DisposeEnumerator(ByVal a As Object)
            ' The cast to IDisposable throws if the enumerator does not implement it.
            DirectCast(a, IDisposable).Dispose()
        End Sub

        Friend Shared Sub SetLabelText1(ByVal a As Object, ByVal c As String)
            DirectCast(a, Label).Text = c
        End Sub

        Friend Shared Sub SetLabelText2(ByVal a As Object, ByVal c As String)
            DirectCast(a, Label).Text = c
        End Sub

        Friend Shared Sub DisposeTable(ByVal a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub

        Friend Shared Sub SetError(ByVal a As Exception)
            ' Sets the Err object from the exception, as a Visual Basic Catch block does;
            ' ClearError resets it afterwards.
            ProjectData.SetProjectError(a)
        End Sub

        Friend Shared Sub ClearError()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Sub DisposeForm(ByVal a As Object, ByVal c As Boolean)
            Try
                ' Components are released only when disposing is True and the container exists.
                If c AndAlso DirectCast(a, DialogPvntAntibodyExam).components IsNot Nothing Then
                    DisposeObject(DirectCast(a, DialogPvntAntibodyExam).components)
                End If
            Finally
                ' The Finally block makes BaseDispose run with the same arguments even if
                ' disposing the components throws.
                BaseDispose(a, c)
            End Try
        End Sub

    End Class

End Class
