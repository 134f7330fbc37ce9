' Static one-call helpers for WinForms layout, focus, cursors, message boxes and file dialogs, for
' SQL Server reads into DataTables, and for row lookup and creation. They also cover text slicing,
' comparison, replacement and formatting, StreamWriter output and colours. A helper that takes its
' target as Object casts it with CType to one concrete type and makes one member call. A target of
' the wrong runtime type throws InvalidCastException, except that targets cast to String are
' converted where Visual Basic can do so, and a Nothing target throws NullReferenceException at
' that call. No helper keeps state, so the only order that matters is the one the wrapped APIs
' require: open the connection before ExecuteReader, call MoveNext before reading Current, and
' show a file dialog before reading its FileName. Many helpers share a body with others whose
' names differ only in the trailing number, so a change to one does not carry over to the rest.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.CompilerServices
Imports C1.C1Excel
Imports Peaks.Calendar7
Imports Peaks.Common64

Partial Public Class DialogEkartePrescriptionFile
    Inherits System.Windows.Forms.Form

    Partial Friend Class Calls

        ''' <summary>
        ''' Runs the control's layout logic for its children. Call it after a ResumeLayout with
        ''' False when a batch of changes should be laid out once, at a point chosen by the caller.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' Ends one level of SuspendLayout on the control. With performLayout True, any layout
        ''' requested while suspended runs now. With False, that layout waits until a later
        ''' PerformLayout call. Suspend and resume calls nest, so each SuspendLayout needs its own
        ''' matching resume, or the control stays suspended.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As System.Object, ByVal performLayout As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(performLayout)
        End Sub

        ''' <summary>
        ''' Same call as ResumeLayout1. Passing False here and then calling a PerformLayout helper
        ''' gives the same end result as passing True, only with the layout pass deferred.
        ''' </summary>
        Friend Shared Sub ResumeLayout2(ByVal target As System.Object, ByVal performLayout As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(performLayout)
        End Sub

        Friend Shared Sub PerformLayout2(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout3(ByVal target As System.Object, ByVal performLayout As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(performLayout)
        End Sub

        Friend Shared Sub ResumeLayout4(ByVal target As System.Object, ByVal performLayout As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(performLayout)
        End Sub

        ''' <summary>
        ''' The PerformLayout helpers all act on a control cast from Object. A target that is a
        ''' component but not a Control, such as a plain dialog object, fails the cast.
        ''' </summary>
        Friend Shared Sub PerformLayout3(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout5(ByVal target As System.Object, ByVal performLayout As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(performLayout)
        End Sub

        Friend Shared Sub PerformLayout4(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' Returns the table's live row collection, not a copy. Rows added or removed later show
        ''' through the same object, so the table should not gain or lose rows while an enumerator
        ''' over it is in use.
        ''' </summary>
        Friend Shared Function GetRows1(ByVal table As System.Object) As System.Data.DataRowCollection
            Return CType(table, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' The enumerator starts before the first row. MoveNext1 must return True before
        ''' GetCurrent1 gives a row.
        ''' </summary>
        Friend Shared Function GetRowEnumerator1(ByVal rows As System.Object) As System.Collections.IEnumerator
            Return CType(rows, System.Data.DataRowCollection).GetEnumerator
        End Function

        ''' <summary>
        ''' Current is typed Object and holds a DataRow for a row enumerator. It is only meaningful
        ''' after MoveNext1 has returned True.
        ''' </summary>
        Friend Shared Function GetCurrent1(ByVal enumerator As System.Object) As System.Object
            Return CType(enumerator, System.Collections.IEnumerator).Current
        End Function

        ''' <summary>
        ''' Looks the column up by name, and a name not in the table throws ArgumentException. A
        ''' database NULL comes back as DBNull.Value, not Nothing, which matters for ToText1.
        ''' </summary>
        Friend Shared Function GetItem1(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        ''' <summary>
        ''' CStr throws InvalidCastException for DBNull.Value, so a nullable column read through
        ''' GetItem1 needs an IsDBNull check first. Numbers and dates are formatted with the current
        ''' culture, so a Double 1.5 can come out as "1,5" on a system that uses a comma as its
        ''' decimal separator.
        ''' </summary>
        Friend Shared Function ToText1(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem2(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText2(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Advances to the next row and returns False once past the last one. On an empty table the
        ''' first call already returns False, so a loop guarded by it never runs its body.
        ''' </summary>
        Friend Shared Function MoveNext1(ByVal enumerator As System.Object) As System.Boolean
            Return CType(enumerator, System.Collections.IEnumerator).MoveNext
        End Function

        ''' <summary>
        ''' The cast to IDisposable throws InvalidCastException for an object that does not
        ''' implement it. Releasing the enumerator belongs after the last MoveNext1, including when
        ''' the loop ends with an exception.
        ''' </summary>
        Friend Shared Sub DisposeObject1(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' GetRows2 through DisposeObject2 repeat the enumeration chain of GetRows1 through
        ''' DisposeObject1 call for call. The sets are independent, so a second loop can run without
        ''' touching the state of the first.
        ''' </summary>
        Friend Shared Function GetRows2(ByVal table As System.Object) As System.Data.DataRowCollection
            Return CType(table, System.Data.DataTable).Rows
        End Function

        Friend Shared Function GetRowEnumerator2(ByVal rows As System.Object) As System.Collections.IEnumerator
            Return CType(rows, System.Data.DataRowCollection).GetEnumerator
        End Function

        Friend Shared Function GetCurrent2(ByVal enumerator As System.Object) As System.Object
            Return CType(enumerator, System.Collections.IEnumerator).Current
        End Function

        ''' <summary>
        ''' Same rules as GetItem1: the column must exist, and a NULL arrives as DBNull.Value.
        ''' </summary>
        Friend Shared Function GetItem3(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        ''' <summary>
        ''' Same conversion as ToText1, including the InvalidCastException for DBNull.Value.
        ''' </summary>
        Friend Shared Function ToText3(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem4(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText4(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Returns False past the last row, which is the signal to stop reading GetCurrent2.
        ''' </summary>
        Friend Shared Function MoveNext2(ByVal enumerator As System.Object) As System.Boolean
            Return CType(enumerator, System.Collections.IEnumerator).MoveNext
        End Function

        Friend Shared Sub DisposeObject2(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Copies the caught exception into the Visual Basic Err object, so Err.Number and
        ''' Err.Description describe it. It goes at the start of a Catch block, and ClearError1
        ''' undoes it at the end. Skipping the clear leaves the old error visible to later Err
        ''' checks.
        ''' </summary>
        Friend Shared Sub SetError1(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Resets Err to no error. Without it, a later test of Err.Number still sees the exception
        ''' recorded by SetError1.
        ''' </summary>
        Friend Shared Sub ClearError1()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Returns False, without throwing, when the control cannot take focus, for example while
        ''' it is hidden or disabled. The result therefore tells whether focus actually moved.
        ''' </summary>
        Friend Shared Function FocusControl1(ByVal target As System.Object) As System.Boolean
            Return CType(target, System.Windows.Forms.Control).Focus
        End Function

        ''' <summary>
        ''' Close raises FormClosing, and a handler can cancel it. A form shown with ShowDialog is
        ''' hidden rather than disposed, so its members stay readable after this call.
        ''' </summary>
        Friend Shared Sub CloseForm1(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Form).Close()
        End Sub

        ''' <summary>
        ''' Returns -1, 0 or 1. With textCompare True the comparison ignores case, so "rx" against
        ''' "RX" gives 0. With False it compares character codes and gives 1, because "r" (114)
        ''' sorts after "R" (82). StrComp treats Nothing as an empty string, so Nothing and ""
        ''' compare equal.
        ''' </summary>
        Friend Shared Function CompareStrings1(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Both operands are String, so + concatenates instead of adding numbers. A Nothing part
        ''' counts as empty, so "A", Nothing and "C" give "AC".
        ''' </summary>
        Friend Shared Function ConcatThree1(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' ConcatTwo helpers return first followed directly by second. Any space or separator must
        ''' already be part of one of the two strings.
        ''' </summary>
        Friend Shared Function ConcatTwo1(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ConcatTwo2(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ConcatTwo3(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ConcatTwo4(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ConcatTwo5(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        ''' <summary>
        ''' Blocks until the user closes the box and returns the DialogResult of the button pressed,
        ''' for example Yes or No with MessageBoxButtons.YesNo. No owner is passed, so the box
        ''' attaches to the currently active window.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Returns Nothing when the form was shown without an owner, so any member call on the
        ''' result needs a Nothing check first.
        ''' </summary>
        Friend Shared Function GetOwner1(ByVal target As System.Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        ''' <summary>
        ''' Same call as CloseForm1, so a cancelling FormClosing handler can keep the form open here
        ''' too.
        ''' </summary>
        Friend Shared Sub CloseForm2(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Function GetOwner2(ByVal target As System.Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        Friend Shared Sub CloseForm3(ByVal target As System.Object)
            CType(target, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Sub SetError2(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Reads only Exception.Message. The exception type, inner exception and stack trace are
        ''' not part of the returned text.
        ''' </summary>
        Friend Shared Function GetMessage1(ByVal ex As System.Object) As System.String
            Return CType(ex, System.Exception).Message()
        End Function

        Friend Shared Function ConcatTwo6(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        ''' <summary>
        ''' Same as ShowMessage1. The returned DialogResult is the only way a caller learns which
        ''' button was pressed.
        ''' </summary>
        Friend Shared Function ShowMessage2(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Sub ClearError2()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Sets the name the dialog shows preselected. The dialog replaces it with the chosen path
        ''' only when ShowFileDialog1 returns OK.
        ''' </summary>
        Friend Shared Sub SetFileName1(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).FileName = value
        End Sub

        ''' <summary>
        ''' The filter is label and pattern pairs separated by "|", for example "CSV files|*.csv|All
        ''' files|*.*". An odd number of parts throws ArgumentException when the filter is set.
        ''' </summary>
        Friend Shared Sub SetFilter1(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).Filter = value
        End Sub

        Friend Shared Sub SetTitle1(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).Title = value
        End Sub

        ''' <summary>
        ''' FilterIndex counts from 1, not 0. With the filter above, 1 selects the CSV entry and 2
        ''' selects the all-files entry.
        ''' </summary>
        Friend Shared Sub SetFilterIndex1(ByVal dialog As System.Object, ByVal value As System.Int32)
            CType(dialog, System.Windows.Forms.FileDialog).FilterIndex = value
        End Sub

        ''' <summary>
        ''' Shows the dialog modally and returns OK or Cancel. The cast is to CommonDialog, so an
        ''' open dialog and a save dialog both work. After Cancel, FileName still holds the preset
        ''' value, so read GetFileName1 only after OK.
        ''' </summary>
        Friend Shared Function ShowFileDialog1(ByVal dialog As System.Object) As System.Windows.Forms.DialogResult
            Return CType(dialog, System.Windows.Forms.CommonDialog).ShowDialog
        End Function

        Friend Shared Function GetFileName1(ByVal dialog As System.Object) As System.String
            Return CType(dialog, System.Windows.Forms.FileDialog).FileName
        End Function

        ''' <summary>
        ''' Returns the shared wait cursor object, which is not to be disposed. GetDefaultCursor1
        ''' supplies the cursor that puts things back.
        ''' </summary>
        Friend Shared Function GetWaitCursor1() As System.Windows.Forms.Cursor
            Return Cursors.WaitCursor
        End Function

        ''' <summary>
        ''' Setting Cursor on a form also applies to its children unless a child has its own cursor
        ''' set.
        ''' </summary>
        Friend Shared Sub SetCursor1(ByVal target As System.Object, ByVal value As System.Windows.Forms.Cursor)
            CType(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Open throws InvalidOperationException if the connection is already open, and
        ''' SqlException when the server cannot be reached or the login fails. The connection must
        ''' be open before ExecuteReader1 runs a command created from it.
        ''' </summary>
        Friend Shared Sub OpenConnection1(ByVal connection As System.Object)
            CType(connection, System.Data.SqlClient.SqlConnection).Open()
        End Sub

        ''' <summary>
        ''' The returned command is already bound to this connection, so it needs only CommandText
        ''' before it can run.
        ''' </summary>
        Friend Shared Function CreateCommand1(ByVal connection As System.Object) As System.Data.SqlClient.SqlCommand
            Return CType(connection, System.Data.SqlClient.SqlConnection).CreateCommand()
        End Function

        Friend Shared Function ConcatThree2(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' CommandType stays at its default of Text, so the string runs as an SQL batch exactly as
        ''' given, with no parameters added here.
        ''' </summary>
        Friend Shared Sub SetCommandText1(ByVal command As System.Object, ByVal value As System.String)
            CType(command, System.Data.SqlClient.SqlCommand).CommandText = value
        End Sub

        ''' <summary>
        ''' The open reader keeps the connection busy. A second ExecuteReader on the same connection
        ''' throws InvalidOperationException unless multiple active result sets are enabled, so
        ''' LoadTable1 should finish with this reader first.
        ''' </summary>
        Friend Shared Function ExecuteReader1(ByVal command As System.Object) As System.Data.SqlClient.SqlDataReader
            Return CType(command, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function

        ''' <summary>
        ''' Load reads the reader's current result set to its end and adds the rows. It creates
        ''' columns from the reader's schema when the table has none. Rows whose primary key matches
        ''' an existing row are merged into that row rather than added again.
        ''' </summary>
        Friend Shared Sub LoadTable1(ByVal table As System.Object, ByVal reader As System.Data.IDataReader)
            CType(table, System.Data.DataTable).Load(reader)
        End Sub

        Friend Shared Function ConcatThree3(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' Second query on the same command object. It can only run once the reader from
        ''' ExecuteReader1 is no longer open on the connection.
        ''' </summary>
        Friend Shared Sub SetCommandText2(ByVal command As System.Object, ByVal value As System.String)
            CType(command, System.Data.SqlClient.SqlCommand).CommandText = value
        End Sub

        Friend Shared Function ExecuteReader2(ByVal command As System.Object) As System.Data.SqlClient.SqlDataReader
            Return CType(command, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function

        ''' <summary>
        ''' Same as LoadTable1. Loading into a table that already has rows adds to them and does not
        ''' replace them.
        ''' </summary>
        Friend Shared Sub LoadTable2(ByVal table As System.Object, ByVal reader As System.Data.IDataReader)
            CType(table, System.Data.DataTable).Load(reader)
        End Sub

        ''' <summary>
        ''' Releases a disposable ADO.NET object. An object that does not implement IDisposable
        ''' fails the cast. A reader must be disposed before its connection is used for another
        ''' command.
        ''' </summary>
        Friend Shared Sub DisposeObject3(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Returns a new array of matching rows, which is empty rather than Nothing when no row
        ''' matches. filter uses DataColumn expression syntax such as "Code = 'A1'", and sort is a
        ''' column list such as "Code ASC, Name DESC". A malformed expression throws at this call.
        ''' </summary>
        Friend Shared Function SelectRows1(ByVal table As System.Object, ByVal filter As System.String, ByVal sort As System.String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter, sort)
        End Function

        Friend Shared Sub DisposeObject4(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Same Err bookkeeping as SetError1, and it must be paired with a later ClearError call.
        ''' </summary>
        Friend Shared Sub SetError3(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        Friend Shared Sub ClearError3()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' The cast accepts DataTable and DataSet, which derive from MarshalByValueComponent. Any
        ''' other type throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub DisposeComponent1(ByVal target As System.Object)
            CType(target, System.ComponentModel.MarshalByValueComponent).Dispose()
        End Sub

        Friend Shared Sub DisposeComponent2(ByVal target As System.Object)
            CType(target, System.ComponentModel.MarshalByValueComponent).Dispose()
        End Sub

        ''' <summary>
        ''' Puts back the arrow cursor after GetWaitCursor1. Doing this in a Finally keeps an
        ''' exception from leaving the wait cursor showing.
        ''' </summary>
        Friend Shared Function GetDefaultCursor1() As System.Windows.Forms.Cursor
            Return Cursors.Default
        End Function

        Friend Shared Sub SetCursor2(ByVal target As System.Object, ByVal value As System.Windows.Forms.Cursor)
            CType(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Color.Red is a named color. It draws the same as FromRgb1(255, 0, 0), but the two
        ''' compare unequal with Equals because Color equality also checks the name. Colour tests
        ''' should therefore compare ToArgb values.
        ''' </summary>
        Friend Shared Function GetRed1() As System.Drawing.Color
            Return Color.Red
        End Function

        ''' <summary>
        ''' Alpha is fixed at 255, so the colour is opaque. Each component must lie in 0 to 255 or
        ''' ArgumentException is thrown. For example, FromRgb1(256, 0, 0) fails instead of wrapping
        ''' around.
        ''' </summary>
        Friend Shared Function FromRgb1(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function FromRgb2(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function FromRgb3(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function FromRgb4(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function FromRgb5(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function FromRgb6(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        ''' <summary>
        ''' FromRgb2 to FromRgb8 behave as FromRgb1, each building an unnamed opaque colour.
        ''' </summary>
        Friend Shared Function FromRgb7(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function GetItem5(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText5(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Throws ArgumentOutOfRangeException when startIndex plus length runs past the end, so a
        ''' value shorter than expected fails instead of being cut short. For example, "AB12" with
        ''' (2, 2) gives "12", while "AB1" with (2, 2) throws.
        ''' </summary>
        Friend Shared Function GetSubstring1(ByVal text As System.Object, ByVal startIndex As System.Int32, ByVal length As System.Int32) As System.String
            Return CType(text, System.String).Substring(startIndex, length)
        End Function

        ''' <summary>
        ''' IsNumeric accepts anything Visual Basic can convert to a number, including signs, the
        ''' current culture's decimal separator and hex forms like "&amp;H1F". True therefore does
        ''' not mean the text is plain digits: "12" is True and "1A" is False.
        ''' </summary>
        Friend Shared Function IsNumber1(ByVal value As System.Object) As System.Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function CompareStrings2(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' With one argument, StartsWith compares case-sensitively using the current culture, so
        ''' "rx1" does not start with "RX".
        ''' </summary>
        Friend Shared Function TextStartsWith1(ByVal text As System.Object, ByVal value As System.String) As System.Boolean
            Return CType(text, System.String).StartsWith(value)
        End Function

        ''' <summary>
        ''' Same slicing rule as GetSubstring1: the requested range must lie inside the text.
        ''' </summary>
        Friend Shared Function GetSubstring2(ByVal text As System.Object, ByVal startIndex As System.Int32, ByVal length As System.Int32) As System.String
            Return CType(text, System.String).Substring(startIndex, length)
        End Function

        Friend Shared Function IsNumber2(ByVal value As System.Object) As System.Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function CompareStrings3(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Same case-sensitive prefix test as TextStartsWith1.
        ''' </summary>
        Friend Shared Function TextStartsWith2(ByVal text As System.Object, ByVal value As System.String) As System.Boolean
            Return CType(text, System.String).StartsWith(value)
        End Function

        Friend Shared Function GetSubstring3(ByVal text As System.Object, ByVal startIndex As System.Int32, ByVal length As System.Int32) As System.String
            Return CType(text, System.String).Substring(startIndex, length)
        End Function

        ''' <summary>
        ''' GetItem6 through GetItem10 each need the named column to exist. Each ToText partner
        ''' needs the value to be non-null, or CStr throws on DBNull.Value.
        ''' </summary>
        Friend Shared Function GetItem6(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText6(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem7(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText7(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem8(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText8(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem9(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText9(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem10(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText10(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Records the caught exception in Err, as SetError1 does.
        ''' </summary>
        Friend Shared Sub SetError4(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Returns the same Message text as GetMessage1.
        ''' </summary>
        Friend Shared Function GetMessage2(ByVal ex As System.Object) As System.String
            Return CType(ex, System.Exception).Message
        End Function

        Friend Shared Function GetRed2() As System.Drawing.Color
            Return Color.Red
        End Function

        ''' <summary>
        ''' Same range rule as FromRgb1: each component must be 0 to 255.
        ''' </summary>
        Friend Shared Function FromRgb8(ByVal red As System.Int32, ByVal green As System.Int32, ByVal blue As System.Int32) As System.Drawing.Color
            Return Color.FromArgb(red, green, blue)
        End Function

        Friend Shared Function ConcatThree4(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' With no sort argument, rows come back in primary key order, or in insertion order when
        ''' the table has no key. Pass a sort, as SelectRows1 does, when a fixed order is needed.
        ''' </summary>
        Friend Shared Function SelectRows2(ByVal table As System.Object, ByVal filter As System.String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter)
        End Function

        Friend Shared Function GetItem11(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText11(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Three parts joined with no separator. A Nothing part counts as empty.
        ''' </summary>
        Friend Shared Function ConcatThree5(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' Same unsorted select as SelectRows2, with the same empty-array result when nothing
        ''' matches.
        ''' </summary>
        Friend Shared Function SelectRows3(ByVal table As System.Object, ByVal filter As System.String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter)
        End Function

        Friend Shared Function GetItem12(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText12(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Sub SetError5(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        Friend Shared Function GetMessage3(ByVal ex As System.Object) As System.String
            Return CType(ex, System.Exception).Message
        End Function

        ''' <summary>
        ''' Append returns the same builder it was given, not a copy, so chained calls all add to
        ''' one buffer. A Nothing value appends nothing.
        ''' </summary>
        Friend Shared Function AppendText1(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText2(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText3(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText4(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText5(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText6(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText7(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        ''' <summary>
        ''' Same as SelectRows1. Equal sort keys leave those rows in no promised relative order.
        ''' </summary>
        Friend Shared Function SelectRows4(ByVal table As System.Object, ByVal filter As System.String, ByVal sort As System.String) As System.Data.DataRow()
            Return CType(table, System.Data.DataTable).Select(filter, sort)
        End Function

        Friend Shared Function GetItem13(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText13(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem14(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText14(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Chr maps 0 to 127 to ASCII. Codes 128 to 255 depend on the system's ANSI code page, and
        ''' values outside -32768 to 65535 throw ArgumentException. For example, GetChar1(65) gives
        ''' "A".
        ''' </summary>
        Friend Shared Function GetChar1(ByVal charCode As System.Int32) As System.Char
            Return Chr(charCode)
        End Function

        ''' <summary>
        ''' Turns the character into a one-character string, so it can serve as an argument to the
        ''' String Replace helpers.
        ''' </summary>
        Friend Shared Function CharToText1(ByVal value As System.Char) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Replaces every occurrence, not only the first, and matches by exact characters with case
        ''' respected. For example, "a;b;c" with ";" replaced by ", " gives "a, b, c". An empty
        ''' oldValue throws ArgumentException, and a Nothing newValue removes the matches.
        ''' </summary>
        Friend Shared Function ReplaceText1(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' When replacements are chained, each one works on the previous result, so the order
        ''' matters. Replacing "a" with "b" and then "b" with "c" turns "a" into "c", while the
        ''' reverse order leaves it as "b".
        ''' </summary>
        Friend Shared Function ReplaceText2(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText3(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function GetItem15(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText15(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same code page rule as GetChar1 for codes above 127.
        ''' </summary>
        Friend Shared Function GetChar2(ByVal charCode As System.Int32) As System.Char
            Return Chr(charCode)
        End Function

        Friend Shared Function CharToText2(ByVal value As System.Char) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function ReplaceText4(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText5(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText6(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function GetItem16(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText16(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same as GetChar1. The character it returns depends only on charCode and the system code
        ''' page.
        ''' </summary>
        Friend Shared Function GetChar3(ByVal charCode As System.Int32) As System.Char
            Return Chr(charCode)
        End Function

        Friend Shared Function CharToText3(ByVal value As System.Char) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function ReplaceText7(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText8(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText9(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function GetItem17(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText17(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same as GetChar1, with the same ArgumentException for codes out of range.
        ''' </summary>
        Friend Shared Function GetChar4(ByVal charCode As System.Int32) As System.Char
            Return Chr(charCode)
        End Function

        Friend Shared Function CharToText4(ByVal value As System.Char) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function ReplaceText10(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText11(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText12(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function GetItem18(ByVal row As System.Object, ByVal columnName As System.String) As System.Object
            Return CType(row, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function ToText18(ByVal value As System.Object) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' String.Format fills {0} with arg, and alignment and format specifiers apply. For
        ''' example, "{0,-5}|" with "ab" gives "ab   |", and "{0:D3}" with 7 gives "007". A
        ''' placeholder such as {1} throws FormatException because only one argument is supplied.
        ''' </summary>
        Friend Shared Function FormatText1(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' Append only adds at the end, so pieces appear in the order the Append calls are made.
        ''' </summary>
        Friend Shared Function AppendText8(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        ''' <summary>
        ''' Same single-argument format as FormatText1. A Nothing arg formats as empty text.
        ''' </summary>
        Friend Shared Function FormatText2(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        Friend Shared Function AppendText9(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function FormatText3(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        Friend Shared Function AppendText10(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function FormatText4(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        Friend Shared Function AppendText11(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function FormatText5(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        Friend Shared Function AppendText12(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function FormatText6(ByVal format As System.String, ByVal arg As System.Object) As System.String
            Return String.Format(format, arg)
        End Function

        Friend Shared Function AppendText13(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        Friend Shared Function AppendText14(ByVal builder As System.Object, ByVal value As System.String) As System.Text.StringBuilder
            Return CType(builder, System.Text.StringBuilder).Append(value)
        End Function

        ''' <summary>
        ''' Looks the encoding up by name, such as "utf-8", and an unknown name throws
        ''' ArgumentException. The encoding decides the bytes written, so it must match what the
        ''' reader of the output expects.
        ''' </summary>
        Friend Shared Function GetEncoding1(ByVal name As System.String) As System.Text.Encoding
            Return System.Text.Encoding.GetEncoding(name)
        End Function

        ''' <summary>
        ''' Returns a string snapshot of the buffer. Later Appends do not change the string already
        ''' returned.
        ''' </summary>
        Friend Shared Function BuilderToText1(ByVal builder As System.Object) As System.String
            Return CType(builder, System.Text.StringBuilder).ToString()
        End Function

        ''' <summary>
        ''' Write adds no line break, and the text can sit in the writer's buffer. It reaches the
        ''' file only when the writer is flushed or disposed, so DisposeObject5 on the writer must
        ''' run, even after an error.
        ''' </summary>
        Friend Shared Sub WriteText1(ByVal writer As System.Object, ByVal value As System.String)
            CType(writer, System.IO.StreamWriter).Write(value)
        End Sub

        ''' <summary>
        ''' Disposing a StreamWriter flushes its buffer and closes the file. If this step is
        ''' skipped, the end of the output can be lost.
        ''' </summary>
        Friend Shared Sub DisposeObject5(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        Friend Shared Sub SetError6(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Clears Err after the handled error, as ClearError1 does.
        ''' </summary>
        Friend Shared Sub ClearError4()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Second file-dialog set, with the same rules as the first. No FilterIndex is set here, so
        ''' the first filter entry is preselected.
        ''' </summary>
        Friend Shared Sub SetFileName2(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).FileName = value
        End Sub

        Friend Shared Sub SetFilter2(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).Filter = value
        End Sub

        Friend Shared Sub SetTitle2(ByVal dialog As System.Object, ByVal value As System.String)
            CType(dialog, System.Windows.Forms.FileDialog).Title = value
        End Sub

        ''' <summary>
        ''' Shows the dialog modally. Only an OK result means GetFileName2 holds the user's choice.
        ''' </summary>
        Friend Shared Function ShowFileDialog2(ByVal dialog As System.Object) As System.Windows.Forms.DialogResult
            Return CType(dialog, System.Windows.Forms.CommonDialog).ShowDialog
        End Function

        Friend Shared Function GetFileName2(ByVal dialog As System.Object) As System.String
            Return CType(dialog, System.Windows.Forms.FileDialog).FileName
        End Function

        Friend Shared Sub SetError7(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        Friend Shared Function ShowMessage3(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Function ShowMessage4(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Same IDisposable release as DisposeObject1. A target that does not implement IDisposable
        ''' fails the cast.
        ''' </summary>
        Friend Shared Sub DisposeObject6(ByVal target As System.Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        Friend Shared Sub SetError8(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Only a result of 0 means equal. A nonzero result just gives the order, -1 or 1.
        ''' </summary>
        Friend Shared Function CompareStrings4(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings5(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings6(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings7(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' CStr of an Int32 gives plain digits with no group separators and a leading minus when
        ''' negative. For example, 1234 gives "1234" and -5 gives "-5".
        ''' </summary>
        Friend Shared Function IntegerToText1(ByVal value As System.Int32) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function IntegerToText2(ByVal value As System.Int32) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' String.Concat joins the elements in order with no separator and treats Nothing elements
        ''' as empty. A Nothing array throws ArgumentNullException. For example, {"Row ", "3", " of
        ''' ", "10"} gives "Row 3 of 10".
        ''' </summary>
        Friend Shared Function ConcatArray1(ByVal values() As System.String) As System.String
            Return String.Concat(values)
        End Function

        Friend Shared Function ConcatTwo7(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        ''' <summary>
        ''' Same blocking box as ShowMessage1, returning the DialogResult of the pressed button.
        ''' </summary>
        Friend Shared Function ShowMessage5(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Function IntegerToText3(ByVal value As System.Int32) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function IntegerToText4(ByVal value As System.Int32) As System.String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatArray2(ByVal values() As System.String) As System.String
            Return String.Concat(values)
        End Function

        Friend Shared Function ConcatTwo8(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ShowMessage6(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Sub SetError9(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Returns the table's live column collection, so columns added through it belong to this
        ''' table at once.
        ''' </summary>
        Friend Shared Function GetColumns1(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        ''' <summary>
        ''' Type.GetType needs a namespace-qualified name such as "System.String" or "System.Int32".
        ''' A short name like "String" returns Nothing instead of throwing, and the result is not
        ''' checked here.
        ''' </summary>
        Friend Shared Function GetTypeByName1(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        ''' <summary>
        ''' Adds a column and returns it. A name already in the table throws DuplicateNameException.
        ''' Columns must exist before AddRow1 values or SetItem names can refer to them.
        ''' </summary>
        Friend Shared Function AddColumn1(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        ''' <summary>
        ''' Each GetColumns, GetTypeByName and AddColumn triple adds one column. Column order
        ''' follows call order, and that is the order in which AddRow1 matches its values.
        ''' </summary>
        Friend Shared Function GetColumns2(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        Friend Shared Function GetTypeByName2(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        Friend Shared Function AddColumn2(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        Friend Shared Function GetColumns3(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        Friend Shared Function GetTypeByName3(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        Friend Shared Function AddColumn3(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        ''' <summary>
        ''' Same triple again. A type name that resolves to Nothing reaches Add unchanged.
        ''' </summary>
        Friend Shared Function GetColumns4(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        Friend Shared Function GetTypeByName4(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        Friend Shared Function AddColumn4(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        Friend Shared Function GetColumns5(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        Friend Shared Function GetTypeByName5(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        Friend Shared Function AddColumn5(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        Friend Shared Function GetColumns6(ByVal table As System.Object) As System.Data.DataColumnCollection
            Return CType(table, System.Data.DataTable).Columns
        End Function

        Friend Shared Function GetTypeByName6(ByVal typeName As System.String) As System.Type
            Return Type.[GetType](typeName)
        End Function

        Friend Shared Function AddColumn6(ByVal columns As System.Object, ByVal columnName As System.String, ByVal columnType As System.Type) As System.Data.DataColumn
            Return CType(columns, System.Data.DataColumnCollection).Add(columnName, columnType)
        End Function

        ''' <summary>
        ''' CompareStrings8 to CompareStrings13 each return -1, 0 or 1 with the same Text or Binary
        ''' choice as CompareStrings1.
        ''' </summary>
        Friend Shared Function CompareStrings8(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings9(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings10(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings11(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings12(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings13(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Same all-occurrence, case-sensitive replace as ReplaceText1.
        ''' </summary>
        Friend Shared Function ReplaceText13(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText14(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText15(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function ReplaceText16(ByVal text As System.Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
            Return CType(text, System.String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' Trim removes white space at both ends only. For example, " 12 " becomes "12", while "1
        ''' 2" keeps its inner space.
        ''' </summary>
        Friend Shared Function TrimText1(ByVal text As System.Object) As System.String
            Return CType(text, System.String).Trim
        End Function

        Friend Shared Function CompareStrings14(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Binary mode compares character codes, so "a" and "A" differ. Text mode treats them as
        ''' equal.
        ''' </summary>
        Friend Shared Function CompareStrings15(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings16(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings17(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings18(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings19(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings20(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings21(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' CInt parses with the current culture and rounds halves to even. Under a culture with "."
        ''' as decimal separator, "2.5" gives 2 and "3.5" gives 4. Non-numeric text throws
        ''' InvalidCastException, and values beyond Int32 throw OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger1(ByVal value As System.String) As System.Int32
            Return CInt(value)
        End Function

        Friend Shared Function ToInteger2(ByVal value As System.String) As System.Int32
            Return CInt(value)
        End Function

        Friend Shared Function ToInteger3(ByVal value As System.String) As System.Int32
            Return CInt(value)
        End Function

        ''' <summary>
        ''' Same StrComp rule: Nothing on either side compares as empty text.
        ''' </summary>
        Friend Shared Function CompareStrings22(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function ConcatThree6(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        ''' <summary>
        ''' Returns the same live row collection as GetRows1, here used for adding rows.
        ''' </summary>
        Friend Shared Function GetRows3(ByVal table As System.Object) As System.Data.DataRowCollection
            Return CType(table, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Rows.Add builds a row from values in column order and attaches it to the table at once.
        ''' More values than columns throws ArgumentException, while fewer values leave the
        ''' remaining columns at their defaults. The returned row can then be filled with SetItem1
        ''' to SetItem6.
        ''' </summary>
        Friend Shared Function AddRow1(ByVal rows As System.Object, ByVal values() As System.Object) As System.Data.DataRow
            Return CType(rows, System.Data.DataRowCollection).Add(values)
        End Function

        ''' <summary>
        ''' Assigns by column name. The value is converted to the column's DataType, and one that
        ''' cannot be converted throws ArgumentException.
        ''' </summary>
        Friend Shared Sub SetItem1(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        ''' <summary>
        ''' Same assignment as SetItem1. The column name must already exist in the table.
        ''' </summary>
        Friend Shared Sub SetItem2(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        Friend Shared Sub SetItem3(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        Friend Shared Sub SetItem4(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        Friend Shared Sub SetItem5(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        Friend Shared Sub SetItem6(ByVal row As System.Object, ByVal columnName As System.String, ByVal value As System.Object)
            CType(row, System.Data.DataRow).Item(columnName) = value
        End Sub

        Friend Shared Function GetRows4(ByVal table As System.Object) As System.Data.DataRowCollection
            Return CType(table, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Counts every row in the collection, including rows marked deleted whose deletion has not
        ''' yet been accepted.
        ''' </summary>
        Friend Shared Function GetRowCount1(ByVal rows As System.Object) As System.Int32
            Return CType(rows, System.Data.DataRowCollection).Count
        End Function

        ''' <summary>
        ''' Three parts joined with no separator.
        ''' </summary>
        Friend Shared Function ConcatThree7(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
            Return first + second + third
        End Function

        Friend Shared Function ShowMessage7(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Records the caught exception in Err for code that checks Err.Number.
        ''' </summary>
        Friend Shared Sub SetError10(ByVal ex As System.Exception)
            ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Returns only the Message text of the exception.
        ''' </summary>
        Friend Shared Function GetMessage4(ByVal ex As System.Object) As System.String
            Return CType(ex, System.Exception).Message
        End Function

        Friend Shared Function ConcatTwo9(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        Friend Shared Function ShowMessage8(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Same MarshalByValueComponent release as DisposeComponent1.
        ''' </summary>
        Friend Shared Sub DisposeComponent3(ByVal target As System.Object)
            CType(target, System.ComponentModel.MarshalByValueComponent).Dispose()
        End Sub

        Friend Shared Function CompareStrings23(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Same digit formatting as IntegerToText1.
        ''' </summary>
        Friend Shared Function IntegerToText5(ByVal value As System.Int32) As System.String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same array join as ConcatArray1, where a Nothing element adds nothing.
        ''' </summary>
        Friend Shared Function ConcatArray3(ByVal values() As System.String) As System.String
            Return String.Concat(values)
        End Function

        Friend Shared Function ConcatTwo10(ByVal first As System.String, ByVal second As System.String) As System.String
            Return first + second
        End Function

        ''' <summary>
        ''' Returns the DialogResult of the button the user pressed.
        ''' </summary>
        Friend Shared Function ShowMessage9(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' IsNumeric can return True for text that the ToInteger helpers still reject or change.
        ''' "3000000000" passes here but overflows CInt, and "2.5" passes but becomes 2.
        ''' </summary>
        Friend Shared Function IsNumber3(ByVal value As System.Object) As System.Boolean
            Return IsNumeric(value)
        End Function

        ''' <summary>
        ''' Same conversion as ToInteger1, with rounding of halves to even and OverflowException
        ''' past the Int32 range.
        ''' </summary>
        Friend Shared Function ToInteger4(ByVal value As System.String) As System.Int32
            Return CInt(value)
        End Function

        ''' <summary>
        ''' Same as ToInteger4. A value that IsNumber3 accepted can still fail here or be rounded.
        ''' </summary>
        Friend Shared Function ToInteger5(ByVal value As System.String) As System.Int32
            Return CInt(value)
        End Function

    End Class

End Class
