' Gathers, in the nested class О of the DialogRyokinFile form, Shared one-line functions that each
' forward to a single framework or Visual Basic runtime call. They cover text formatting and
' StreamWriter output, string comparison and conversion, DataRow reads with DBNull checks,
' WinForms controls, file dialogs and message boxes, and the Err state. Where an Object parameter
' is cast with DirectCast, a wrong runtime type throws InvalidCastException and Nothing throws
' NullReferenceException at the member access, instead of being converted. The class has no
' fields, so its functions share no state; call order matters only for the objects passed in, such
' as writing before CloseWriter. Numbered functions that share a stem have identical bodies.
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports C1.C1Excel

Imports C1.Win.C1FlexGrid

Imports C1.Win.C1Command
Imports C1.Win.C1Command.C1CommandDockHelper
Imports Peaks.Common64
Imports Peaks.Calendar7
Imports Peaks.Common64.Forms
Imports Peaks.Common64.UIUtil
Imports Peaks.Common64.StrUtil
Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form
    Partial Friend Class О

        ''' <summary>
        ''' StrComp returns only -1, 0 or 1. textCompare=True selects CompareMethod.Text, a
        ''' case-insensitive comparison under the current culture, so "abc" against "ABC" gives 0.
        ''' False selects Binary, an ordinal comparison, so the same pair gives 1 because 'a' (97)
        ''' is above 'A' (65). Nothing on either side counts as an empty string, so comparing
        ''' Nothing with "" returns 0.
        ''' </summary>
        Friend Shared Function CompareStrings1(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as an empty string, so JoinTwo1(Nothing, "x") returns
        ''' "x" rather than throwing, and two Nothing arguments give "".
        ''' </summary>
        Friend Shared Function JoinTwo1(first As String, second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' String.Format fills placeholder {0} with arg. A format that refers to {1} or higher
        ''' throws FormatException, because only one argument is supplied, and a Nothing format
        ''' throws ArgumentNullException. Example: FormatText1("{0:D3}", 7) yields "007".
        ''' </summary>
        Friend Shared Function FormatText1(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' The writer must be a StreamWriter or a subclass, or the cast throws
        ''' InvalidCastException. No line terminator is added, so any line breaks must already be
        ''' part of text. Writing after CloseWriter has closed the same writer throws
        ''' ObjectDisposedException.
        ''' </summary>
        Friend Shared Sub WriteText1(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' Chr accepts codes from -32768 to 65535 and throws ArgumentException outside that range.
        ''' Codes 0 to 127 map directly to ASCII, so CharFromCode1(65) returns "A"c. Codes 128 to
        ''' 255 are read through the current ANSI code page, so the resulting Char can differ
        ''' between machines.
        ''' </summary>
        Friend Shared Function CharFromCode1(code As Integer) As Char
            Return Chr(code)
        End Function

        ''' <summary>
        ''' CStr on a Char yields a string of length exactly one, including for Chr(0). The result
        ''' can therefore go to the String parameters of functions such as ReplaceText1 or JoinTwo1.
        ''' </summary>
        Friend Shared Function CharToString1(character As Char) As String
            Return CStr(character)
        End Function

        ''' <summary>
        ''' String.Replace swaps every non-overlapping occurrence, scanning left to right with an
        ''' ordinal, case-sensitive match. ReplaceText1("a,,b", ",", "") returns "ab". An empty
        ''' oldValue throws ArgumentException, a Nothing oldValue throws ArgumentNullException, and
        ''' a Nothing newValue deletes the matches.
        ''' </summary>
        Friend Shared Function ReplaceText1(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' Numeric placeholders are rendered with the current culture, so "{0:N2}" with 1234.5
        ''' gives "1,234.50" under en-US but uses other separators elsewhere.
        ''' </summary>
        Friend Shared Function FormatText2(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' StreamWriter buffers its output, so text passed here may not reach the file until the
        ''' writer is flushed or closed through CloseWriter.
        ''' </summary>
        Friend Shared Sub WriteText2(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' For codes 128 to 255, the Char returned depends on the code page of the machine running
        ''' the code, not on the code alone.
        ''' </summary>
        Friend Shared Function CharFromCode2(code As Integer) As Char
            Return Chr(code)
        End Function

        ''' <summary>
        ''' A Char always holds one UTF-16 code unit, so the returned string is never Nothing or
        ''' empty.
        ''' </summary>
        Friend Shared Function CharToString2(character As Char) As String
            Return CStr(character)
        End Function

        ''' <summary>
        ''' Replacement does not rescan replaced text: ReplaceText2("aaa", "aa", "b") returns "ba",
        ''' because scanning resumes after each match.
        ''' </summary>
        Friend Shared Function ReplaceText2(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' Braces meant literally must be doubled as "{{" and "}}", and a single unmatched brace
        ''' throws FormatException. Because arg is typed Object, the single-argument overload is
        ''' chosen and a Nothing arg renders as empty, so "[{0}]" gives "[]".
        ''' </summary>
        Friend Shared Function FormatText3(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' StreamWriter.Write writes nothing for a Nothing string, so a missing value produces no
        ''' output rather than an exception.
        ''' </summary>
        Friend Shared Sub WriteText3(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function CharFromCode3(code As Integer) As Char
            Return Chr(code)
        End Function

        Friend Shared Function CharToString3(character As Char) As String
            Return CStr(character)
        End Function

        ''' <summary>
        ''' The cast is DirectCast rather than CStr, so a boxed number passed as source throws
        ''' InvalidCastException instead of being turned into text first.
        ''' </summary>
        Friend Shared Function ReplaceText3(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' An alignment component pads the value: "{0,5}" with 42 gives "   42", and "{0,-5}" gives
        ''' "42   ". A value longer than the width is not cut.
        ''' </summary>
        Friend Shared Function FormatText4(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' Characters are encoded with the encoding the StreamWriter was created with; this call
        ''' cannot change it.
        ''' </summary>
        Friend Shared Sub WriteText4(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' A format specifier applies only when the boxed arg is formattable. "{0:#,0}" turns the
        ''' Integer 12345 into "12,345" under en-US but leaves the String "12345" unchanged.
        ''' </summary>
        Friend Shared Function FormatText5(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        ''' <summary>
        ''' Write can throw IOException when filling the buffer triggers a write to the underlying
        ''' stream and that write fails.
        ''' </summary>
        Friend Shared Sub WriteText5(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' A custom pattern such as "{0:0.00}" with 3.14159 yields "3.14"; the digits after the
        ''' second decimal place are rounded, not truncated.
        ''' </summary>
        Friend Shared Function FormatText6(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText6(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' A standard specifier that does not fit the value's type throws FormatException; for
        ''' example "{0:D}" with a Double fails, because D is defined only for integral types.
        ''' </summary>
        Friend Shared Function FormatText7(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText7(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' Because the placeholder index is fixed at {0}, a format may repeat it, as "{0}-{0}" with
        ''' "x" gives "x-x".
        ''' </summary>
        Friend Shared Function FormatText8(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText8(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText9(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText9(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText10(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText10(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText11(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText11(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText12(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText12(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText13(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText13(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText14(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText14(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        Friend Shared Function FormatText15(format As String, arg As Object) As String
            Return String.Format(format, arg)
        End Function

        Friend Shared Sub WriteText15(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' This writes to the same kind of writer as the other WriteText functions; all of them
        ''' must finish before CloseWriter runs on that writer.
        ''' </summary>
        Friend Shared Sub WriteText16(writer As Object, text As String)
            DirectCast(writer, System.IO.StreamWriter).Write(text)
        End Sub

        ''' <summary>
        ''' Close flushes any buffered text and releases the file handle. After it, writes to the
        ''' same writer throw ObjectDisposedException, while a second Close does not throw.
        ''' </summary>
        Friend Shared Sub CloseWriter(writer As Object)
            DirectCast(writer, System.IO.StreamWriter).Close()
        End Sub

        ''' <summary>
        ''' Any IDisposable is accepted, such as a StreamWriter, dialog or form. An object that does
        ''' not implement IDisposable throws InvalidCastException. For a StreamWriter, Dispose has
        ''' the same effect as CloseWriter.
        ''' </summary>
        Friend Shared Sub DisposeObject(target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' SetProjectError loads the Visual Basic Err object from ex, so later reads of Err.Number
        ''' or Err.Description report this exception until ClearError resets it.
        ''' </summary>
        Friend Shared Sub SetError(ex As Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Message holds only the outer exception's text; the message of an InnerException is not
        ''' included.
        ''' </summary>
        Friend Shared Function GetMessage(ex As Object) As String
            Return DirectCast(ex, Exception).Message
        End Function

        ''' <summary>
        ''' MessageBox.Show blocks until the user dismisses the box and returns the button pressed,
        ''' such as DialogResult.Yes or DialogResult.No for MessageBoxButtons.YesNo. No owner is
        ''' passed, so the box is tied to the currently active window.
        ''' </summary>
        Friend Shared Function ShowMessage1(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' ClearProjectError resets Err to no error, undoing SetError; without it Err keeps
        ''' reporting the previous exception.
        ''' </summary>
        Friend Shared Sub ClearError()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Any Control is accepted. Setting Visible to True on a control whose parent is hidden
        ''' does not show it, and Visible reads False until the parent is visible too.
        ''' </summary>
        Friend Shared Sub SetVisible1(target As Object, visible As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = visible
        End Sub

        Friend Shared Sub SetVisible2(target As Object, visible As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = visible
        End Sub

        ''' <summary>
        ''' The cast targets Label specifically, so a TextBox throws InvalidCastException even
        ''' though it also has a Text property. Nothing text shows as empty.
        ''' </summary>
        Friend Shared Sub SetLabelText1(label As Object, text As String)
            DirectCast(label, System.Windows.Forms.Label).Text = text
        End Sub

        Friend Shared Sub SetVisible3(target As Object, visible As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = visible
        End Sub

        Friend Shared Sub SetLabelText2(label As Object, text As String)
            DirectCast(label, System.Windows.Forms.Label).Text = text
        End Sub

        ''' <summary>
        ''' RadioButtons in the same container with AutoCheck on are mutually exclusive, so at most
        ''' one of a group returns True, and all may return False if none was selected. Reading
        ''' Checked raises no events.
        ''' </summary>
        Friend Shared Function IsChecked1(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Setting FileName before ShowDialogBox makes it the name shown in the dialog when it
        ''' opens.
        ''' </summary>
        Friend Shared Sub SetFileName1(dialog As Object, fileName As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).FileName = fileName
        End Sub

        ''' <summary>
        ''' A filter is made of description and pattern pairs separated by "|", as "CSV
        ''' (*.csv)|*.csv|All (*.*)|*.*" for two entries. An odd number of segments throws
        ''' ArgumentException on assignment, and several patterns in one entry are separated by ";".
        ''' </summary>
        Friend Shared Sub SetFilter1(dialog As Object, filter As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Filter = filter
        End Sub

        ''' <summary>
        ''' Title sets the dialog caption; an empty title lets the system supply its default
        ''' caption.
        ''' </summary>
        Friend Shared Sub SetTitle1(dialog As Object, title As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Title = title
        End Sub

        Friend Shared Function IsChecked2(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub SetFileName2(dialog As Object, fileName As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).FileName = fileName
        End Sub

        ''' <summary>
        ''' Reassigning Filter replaces the whole list of entries rather than appending to it.
        ''' </summary>
        Friend Shared Sub SetFilter2(dialog As Object, filter As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Filter = filter
        End Sub

        Friend Shared Sub SetTitle2(dialog As Object, title As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Title = title
        End Sub

        Friend Shared Function IsChecked3(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub SetFileName3(dialog As Object, fileName As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).FileName = fileName
        End Sub

        Friend Shared Sub SetFilter3(dialog As Object, filter As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Filter = filter
        End Sub

        Friend Shared Sub SetTitle3(dialog As Object, title As String)
            DirectCast(dialog, System.Windows.Forms.FileDialog).Title = title
        End Sub

        ''' <summary>
        ''' CommonDialog is the base of both OpenFileDialog and SaveFileDialog, so either is
        ''' accepted. The call is modal and returns DialogResult.OK when the user confirms; callers
        ''' need to check for OK before treating GetFileName's value as the user's choice.
        ''' </summary>
        Friend Shared Function ShowDialogBox(dialog As Object) As System.Windows.Forms.DialogResult
            Return DirectCast(dialog, System.Windows.Forms.CommonDialog).ShowDialog()
        End Function

        Friend Shared Function IsChecked4(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' FileName is the full path, including the directory, and is an empty string when nothing
        ''' was preset or chosen.
        ''' </summary>
        Friend Shared Function GetFileName1(dialog As Object) As String
            Return DirectCast(dialog, System.Windows.Forms.FileDialog).FileName
        End Function

        ''' <summary>
        ''' Owner is Nothing unless an owner was assigned, so the result must be checked before use.
        ''' </summary>
        Friend Shared Function GetOwner1(ownedForm As Object) As System.Windows.Forms.Form
            Return DirectCast(ownedForm, System.Windows.Forms.Form).Owner
        End Function

        Friend Shared Function IsChecked5(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function GetFileName2(dialog As Object) As String
            Return DirectCast(dialog, System.Windows.Forms.FileDialog).FileName
        End Function

        Friend Shared Function GetOwner2(ownedForm As Object) As System.Windows.Forms.Form
            Return DirectCast(ownedForm, System.Windows.Forms.Form).Owner
        End Function

        Friend Shared Function IsChecked6(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function GetFileName3(dialog As Object) As String
            Return DirectCast(dialog, System.Windows.Forms.FileDialog).FileName
        End Function

        Friend Shared Function GetOwner3(ownedForm As Object) As System.Windows.Forms.Form
            Return DirectCast(ownedForm, System.Windows.Forms.Form).Owner
        End Function

        ''' <summary>
        ''' Close raises FormClosing, which a handler can cancel. A modeless form is disposed by
        ''' Close, while a form shown with ShowDialog is only hidden.
        ''' </summary>
        Friend Shared Sub CloseForm(target As Object)
            DirectCast(target, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Function IsChecked7(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked8(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked9(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked10(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked11(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked12(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked13(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked14(radio As Object) As Boolean
            Return DirectCast(radio, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Rows is the table's own row collection, so rows added to the table afterwards appear in
        ''' it.
        ''' </summary>
        Friend Shared Function GetRows1(table As Object) As System.Data.DataRowCollection
            Return DirectCast(table, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Count includes rows marked Deleted that have not yet been accepted; reading a field of
        ''' such a row throws DeletedRowInaccessibleException.
        ''' </summary>
        Friend Shared Function GetRowCount(rows As Object) As Integer
            Return DirectCast(rows, System.Data.DataRowCollection).Count
        End Function

        Friend Shared Function GetRows2(table As Object) As System.Data.DataRowCollection
            Return DirectCast(table, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Indexes are zero-based, from 0 to GetRowCount-1. For a table of 3 rows, index 3 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function GetRow(rows As Object, index As Integer) As System.Data.DataRow
            Return DirectCast(rows, System.Data.DataRowCollection)(index)
        End Function

        ''' <summary>
        ''' The column index is the zero-based ordinal. An empty field comes back as DBNull.Value,
        ''' not Nothing, which is why an IsNull function is needed before converting.
        ''' </summary>
        Friend Shared Function GetItem1(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        ''' <summary>
        ''' The value is returned unchanged, with no conversion, so a DBNull stays DBNull.
        ''' </summary>
        Friend Shared Function GetValue1(value As Object) As Object
            Return value
        End Function

        ''' <summary>
        ''' IsDBNull is True only for DBNull.Value; Nothing gives False and so passes this check.
        ''' </summary>
        Friend Shared Function IsNull1(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        ''' <summary>
        ''' The row must be a DataRow; a DataRowView throws InvalidCastException even though it can
        ''' also be indexed by ordinal.
        ''' </summary>
        Friend Shared Function GetItem2(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        ''' <summary>
        ''' CStr throws InvalidCastException on DBNull and returns Nothing for Nothing. Numbers are
        ''' converted with the current culture, so the Double 1.5 becomes "1,5" where the decimal
        ''' separator is a comma.
        ''' </summary>
        Friend Shared Function ObjectToString1(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem3(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue2(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull2(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem4(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        ''' <summary>
        ''' A Date field is turned into text by CStr in the current culture's short format, not in a
        ''' fixed layout.
        ''' </summary>
        Friend Shared Function ObjectToString2(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem5(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue3(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull3(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem6(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        ''' <summary>
        ''' A Boolean field becomes "True" or "False" through CStr, regardless of culture.
        ''' </summary>
        Friend Shared Function ObjectToString3(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem7(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue4(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull4(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem8(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString4(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem9(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue5(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull5(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem10(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString5(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem11(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue6(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull6(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem12(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString6(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem13(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue7(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull7(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem14(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString7(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem15(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue8(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull8(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem16(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString8(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem17(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue9(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull9(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem18(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString9(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem19(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue10(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull10(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem20(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString10(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem21(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue11(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull11(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem22(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString11(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem23(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue12(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull12(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem24(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString12(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem25(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue13(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull13(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem26(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString13(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem27(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue14(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull14(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem28(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString14(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem29(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function GetValue15(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull15(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem30(row As Object, index As Integer) As Object
            Return DirectCast(row, System.Data.DataRow)(index)
        End Function

        Friend Shared Function ObjectToString15(value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' In Text mode ordering follows the culture, so "a" against "B" gives -1. Binary mode
        ''' gives 1 for the same pair, because 'a' (97) is above 'B' (66).
        ''' </summary>
        Friend Shared Function CompareStrings2(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings3(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings4(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings5(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings6(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings7(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings8(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Trailing spaces count in both modes, so "a " against "a" returns 1, not 0.
        ''' </summary>
        Friend Shared Function CompareStrings9(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings10(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings11(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings12(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings13(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings14(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings15(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings16(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' CStr on an Integer adds no leading space, unlike Str: 5 gives "5" and -5 gives "-5".
        ''' </summary>
        Friend Shared Function IntToString1(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function IntToString2(value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' String.Concat treats Nothing elements as empty, so {"A", Nothing, "B"} gives "AB"; a
        ''' Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function ConcatAll1(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function CompareStrings17(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function IntToString3(value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' As with JoinTwo1, Nothing arguments count as empty, so JoinThree1("a", Nothing, "c")
        ''' gives "ac".
        ''' </summary>
        Friend Shared Function JoinThree1(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' IsNumeric is True for text that parses as a number in the current culture, including "
        ''' 12 ", "1,000" under en-US and "&amp;H1F". It is False for Nothing and "". The conversion
        ''' functions would throw InvalidCastException on text that fails this check.
        ''' </summary>
        Friend Shared Function IsNumber1(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        ''' <summary>
        ''' Length counts UTF-16 code units, so a character outside the Basic Multilingual Plane
        ''' counts as 2. Nothing throws NullReferenceException rather than giving 0.
        ''' </summary>
        Friend Shared Function GetLength1(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function IsNumber2(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function GetLength2(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function IntToString4(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll2(parts As String()) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' CInt parses the text and rounds halves to even, so "2.5" gives 2 and "3.5" gives 4. Text
        ''' beyond the Int32 range throws OverflowException, and non-numeric text throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function StringToInteger1(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function IntToString5(value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' JoinFour1("a", "-", "b", "") gives "a-b"; empty and Nothing parts add nothing.
        ''' </summary>
        Friend Shared Function JoinFour1(first As String, second As String, third As String, fourth As String) As String
            Return first & second & third & fourth
        End Function

        Friend Shared Function IntToString6(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll3(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function CompareStrings18(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function IntToString7(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function JoinThree2(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function IsNumber3(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function IntToString8(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll4(parts As String()) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' Contains is ordinal and case-sensitive. An empty value returns True, and a Nothing value
        ''' throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function ContainsText1(source As Object, value As String) As Boolean
            Return DirectCast(source, String).Contains(value)
        End Function

        ''' <summary>
        ''' CDec parses with the current culture, so "1,5" means 1.5 where the comma is the decimal
        ''' separator. Decimal keeps exact decimal digits, so 0.1 plus 0.2 equals 0.3, unlike
        ''' Double.
        ''' </summary>
        Friend Shared Function StringToDecimal(text As String) As Decimal
            Return CDec(text)
        End Function

        ''' <summary>
        ''' Rounds to a whole number, with mode settling ties: 2.5 gives 3 under AwayFromZero and 2
        ''' under ToEven, and -2.5 gives -3 under AwayFromZero.
        ''' </summary>
        Friend Shared Function RoundDecimal(value As Decimal, mode As MidpointRounding) As Decimal
            Return Math.Round(value, mode)
        End Function

        ''' <summary>
        ''' Convert.ToInt32 rounds Decimal halves to even, so 2.5 gives 2. A value already rounded
        ''' by RoundDecimal passes through unchanged, and one outside the Int32 range throws
        ''' OverflowException.
        ''' </summary>
        Friend Shared Function DecimalToInt32(value As Decimal) As Integer
            Return Convert.ToInt32(value)
        End Function

        Friend Shared Function IntToString9(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetLength3(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function IntToString10(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll5(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function CompareStrings19(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function CompareStrings20(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function IntToString11(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function CompareStrings21(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function ConcatAll6(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function CompareStrings22(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function IsNumber4(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function IntToString12(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function JoinFour2(first As String, second As String, third As String, fourth As String) As String
            Return first & second & third & fourth
        End Function

        Friend Shared Function GetLength4(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function ContainsText2(source As Object, value As String) As Boolean
            Return DirectCast(source, String).Contains(value)
        End Function

        ''' <summary>
        ''' Split breaks at any of the separator characters and keeps empty pieces: "a,,b" with ','
        ''' gives {"a", "", "b"}, and an empty source gives one empty element.
        ''' </summary>
        Friend Shared Function SplitText(source As Object, separators As Char()) As String()
            Return DirectCast(source, String).Split(separators)
        End Function

        Friend Shared Function GetLength5(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function IntToString13(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function JoinFour3(first As String, second As String, third As String, fourth As String) As String
            Return first & second & third & fourth
        End Function

        ''' <summary>
        ''' Same rules as StringToInteger1: "-7.5" gives -8, because halves round to the even
        ''' neighbour.
        ''' </summary>
        Friend Shared Function StringToInteger2(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function IntToString14(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function JoinFour4(first As String, second As String, third As String, fourth As String) As String
            Return first & second & third & fourth
        End Function

        Friend Shared Function CompareStrings23(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function ReplaceText4(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function CompareStrings24(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function StringToInteger3(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function IntToString15(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll7(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function ContainsText3(source As Object, value As String) As Boolean
            Return DirectCast(source, String).Contains(value)
        End Function

        Friend Shared Function ReplaceText5(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function IsNumber5(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function IntToString16(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll8(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function ReplaceText6(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        Friend Shared Function StringToInteger4(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function IntToString17(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll9(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function ReplaceText7(source As Object, oldValue As String, newValue As String) As String
            Return DirectCast(source, String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' CDbl parses with the current culture and throws InvalidCastException on text IsNumeric
        ''' would reject.
        ''' </summary>
        Friend Shared Function StringToDouble1(text As String) As Double
            Return CDbl(text)
        End Function

        ''' <summary>
        ''' Math.Abs(-3.7) gives 3.7; NaN stays NaN, and negative infinity becomes positive
        ''' infinity.
        ''' </summary>
        Friend Shared Function AbsValue1(value As Double) As Double
            Return Math.Abs(value)
        End Function

        ''' <summary>
        ''' Floor rounds toward negative infinity: 2.7 gives 2 and -2.3 gives -3. Applied after
        ''' AbsValue1, -2.7 becomes 2.7 and then 2, so the order of the two calls changes the
        ''' result.
        ''' </summary>
        Friend Shared Function FloorValue1(value As Double) As Double
            Return Math.Floor(value)
        End Function

        Friend Shared Function IntToString18(value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Every part must already be a String; numbers need one of the IntToString functions
        ''' first.
        ''' </summary>
        Friend Shared Function ConcatAll10(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function IsNumber6(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function IntToString19(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll11(parts As String()) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' CInt also accepts "&amp;H" hex text, so "&amp;H10" gives 16.
        ''' </summary>
        Friend Shared Function StringToInteger5(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function StringToInteger6(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function StringToInteger7(text As String) As Integer
            Return CInt(text)
        End Function

        Friend Shared Function IntToString20(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll12(parts As String()) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Function StringToDouble2(text As String) As Double
            Return CDbl(text)
        End Function

        Friend Shared Function AbsValue2(value As Double) As Double
            Return Math.Abs(value)
        End Function

        Friend Shared Function FloorValue2(value As Double) As Double
            Return Math.Floor(value)
        End Function

        Friend Shared Function IntToString21(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll13(parts As String()) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' ItemArray lists the row's values in column order; its length equals the column count,
        ''' and empty fields appear as DBNull.Value.
        ''' </summary>
        Friend Shared Function GetItemArray1(row As Object) As Object()
            Return DirectCast(row, System.Data.DataRow).ItemArray
        End Function

        Friend Shared Function GetItemArray2(row As Object) As Object()
            Return DirectCast(row, System.Data.DataRow).ItemArray
        End Function

        Friend Shared Function IntToString22(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function IntToString23(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItemArray3(row As Object) As Object()
            Return DirectCast(row, System.Data.DataRow).ItemArray
        End Function

        Friend Shared Function IntToString24(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatAll14(parts As String()) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' Behaves like ShowMessage1; the returned DialogResult is the only record of the user's
        ''' answer.
        ''' </summary>
        Friend Shared Function ShowMessage2(text As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Lookup by name ignores case unless the table has column names that differ only in case;
        ''' an unknown name throws ArgumentException.
        ''' </summary>
        Friend Shared Function GetField1(row As Object, columnName As String) As Object
            Return DirectCast(row, System.Data.DataRow)(columnName)
        End Function

        Friend Shared Function GetValue16(value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull16(value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetField2(row As Object, columnName As String) As Object
            Return DirectCast(row, System.Data.DataRow)(columnName)
        End Function

        Friend Shared Function ObjectToString16(value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function IntToString25(value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function JoinThree3(first As String, second As String, third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' IsNumeric on a boxed number is True without any parsing, so it can be passed either text
        ''' or numeric values.
        ''' </summary>
        Friend Shared Function IsNumber7(value As Object) As Boolean
            Return IsNumeric(value)
        End Function

        Friend Shared Function GetLength6(text As Object) As Integer
            Return DirectCast(text, String).Length
        End Function

        Friend Shared Function JoinTwo2(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo3(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo4(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo5(first As String, second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' A result of 0 means equal under the chosen mode, so equality tests compare the return
        ''' value with 0 rather than testing it as a Boolean.
        ''' </summary>
        Friend Shared Function CompareStrings25(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function JoinTwo6(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo7(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo8(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo9(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo10(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function CompareStrings26(left As String, right As String, textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function JoinTwo11(first As String, second As String) As String
            Return first & second
        End Function

        Friend Shared Function JoinTwo12(first As String, second As String) As String
            Return first & second
        End Function

    End Class
End Class
