' Performs single framework steps for the dialog class through shared one-line helpers in the
' nested class Λ. Most take their target as Object, cast it with DirectCast and do one thing:
' write a DataRow field, read control text, compare or slice strings, fill or select combo box
' items, walk DataTable rows, show message boxes or modal forms, or record errors in the VB Err
' object. The helpers keep no state, so callers carry every value from one call to the next. For
' example, a row walk runs vhr, vhs, vhx and vht in that order, then vhy. Many helpers have
' identical bodies under different names, so editing one leaves its twins unchanged.
Option Explicit On
Option Strict On
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class Λ

        ''' <summary>
        ''' This is one of seven overloads named Ћ, and VB picks among them by argument types. A
        ''' String column name plus a value writes a DataRow field; a DataRow is added to Rows; a
        ''' DialogResult sets a form result; an IWin32Window shows a modal form; an Exception sets
        ''' Err; four Strings are joined; any other Object is added as a combo item. Form implements
        ''' IWin32Window, so Ћ(x, someForm) binds to ShowDialog rather than to item adding.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As String, d As Object)
            ' Column c must exist in the row's table, otherwise the indexer throws
            ' ArgumentException. Value d must be convertible to that column's DataType.
            DirectCast(b, DataRow)(c) = d
        End Sub

        ''' <summary>
        ''' Returns the TextBox's current Text; an empty box gives an empty string.
        ''' </summary>
        Friend Shared Function vfo(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' wmj through wno have the same body as the first Ћ overload, so choosing one name over
        ''' another changes nothing about the write.
        ''' </summary>
        Friend Shared Sub wmj(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vfp(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Sub wmk(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wml(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmm(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmn(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vfq(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Sub wmo(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vfr(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Returns a copy of b with every match of c replaced by d; for example "a-b-c" with c =
        ''' "-" and d = "/" gives "a/b/c". An empty c throws ArgumentException, a Nothing c throws
        ''' ArgumentNullException, and a Nothing d deletes the matches.
        ''' </summary>
        Friend Shared Function wkq(b As Object, c As String, d As String) As String
            Return DirectCast(b, String).Replace(c, d)
        End Function

        Friend Shared Sub wmp(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmq(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmr(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vfs(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Returns a negative number, zero or a positive number when b sorts before, equal to or
        ''' after c. When d is True the comparison is textual and case-insensitive; when False it is
        ''' binary. VB treats Nothing as an empty string here, so comparing Nothing with "" gives 0.
        ''' </summary>
        Friend Shared Function wks(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vft(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Returns b as given, with no cast or check, so Nothing passes straight through.
        ''' </summary>
        Friend Shared Function vfu(b As Object) As Object
            Return b
        End Function

        Friend Shared Sub wms(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vfv(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Strips leading and trailing white space, including tabs and line breaks: "  12 " becomes
        ''' "12", and an all-blank string becomes empty. DirectCast lets Nothing through, and the
        ''' Trim call then throws NullReferenceException.
        ''' </summary>
        Friend Shared Function vfw(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function

        Friend Shared Sub wmt(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmu(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmv(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmw(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wmx(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        ''' <summary>
        ''' Has the same identity body as vfu.
        ''' </summary>
        Friend Shared Function vfx(b As Object) As Object
            Return b
        End Function

        Friend Shared Sub wmy(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        ''' <summary>
        ''' Returns the table's live Rows collection, not a snapshot, so rows added later show up in
        ''' it.
        ''' </summary>
        Friend Shared Function vfy(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Counts every row in the collection, including rows marked Deleted but not yet accepted.
        ''' The count can therefore exceed the number of rows that vza-style Select calls return.
        ''' </summary>
        Friend Shared Function vfz(b As Object) As Integer
            Return DirectCast(b, DataRowCollection).Count
        End Function

        Friend Shared Sub wmz(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wna(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vga(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Appends row c to the collection. The row must come from the same table's NewRow and must
        ''' not already be in a table, otherwise Add throws ArgumentException. Adding sets RowState
        ''' to Added and checks constraints, so a duplicate primary key throws ConstraintException
        ''' here.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As DataRow)
            DirectCast(b, DataRowCollection).Add(c)
        End Sub

        Friend Shared Function vgb(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Sub wnb(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vgc(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Sub wnc(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wnd(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wne(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wnf(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vgd(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Sub wng(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vge(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Has the same body as wkq.
        ''' </summary>
        Friend Shared Function wkr(b As Object, c As String, d As String) As String
            Return DirectCast(b, String).Replace(c, d)
        End Function

        Friend Shared Sub wnh(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wni(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wnj(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vgf(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Has the same comparison body as wks; the helpers named wkt through wlk all behave alike.
        ''' </summary>
        Friend Shared Function wkt(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vgg(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Has the same identity body as vfu.
        ''' </summary>
        Friend Shared Function vgh(b As Object) As Object
            Return b
        End Function

        Friend Shared Sub wnk(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vgi(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function vgj(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function

        Friend Shared Sub wnl(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wnm(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Function vgk(b As Object) As Object
            Return b
        End Function

        Friend Shared Sub wnn(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        Friend Shared Sub wno(b As Object, c As String, d As Object)
            DirectCast(b, DataRow)(c) = d
        End Sub

        ''' <summary>
        ''' Sets the form's DialogResult. On a form opened with ShowDialog, any value other than
        ''' None closes it once the current handler returns, and that value becomes ShowDialog's
        ''' return value.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As DialogResult)
            DirectCast(b, Form).DialogResult = c
        End Sub

        ''' <summary>
        ''' Has the same body as the Ћ overload above, so either name sets the result.
        ''' </summary>
        Friend Shared Sub wnp(b As Object, c As DialogResult)
            DirectCast(b, Form).DialogResult = c
        End Sub

        Friend Shared Function vgl(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function wku(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        ''' <summary>
        ''' Shows message b with caption c, buttons d and icon e, and blocks until the box closes.
        ''' It returns the button pressed, for example DialogResult.Yes or DialogResult.No for
        ''' MessageBoxButtons.YesNo. wma through wme share this body.
        ''' </summary>
        Friend Shared Function wlz(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        ''' <summary>
        ''' Launches b and returns the started Process. The result can be Nothing when no new
        ''' process was started, and a target that cannot be started throws Win32Exception.
        ''' </summary>
        Friend Shared Function wlo(b As String) As Process
            Return Process.Start(b)
        End Function

        ''' <summary>
        ''' Records exception b in the VB Err object, so Err.Number and Err.Description describe it
        ''' until one of the ClearProjectError helpers, such as vnx, resets Err. Without that clear,
        ''' Err keeps describing b after the handler ends.
        ''' </summary>
        Friend Shared Sub Ћ(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        ''' <summary>
        ''' True when b begins with c, using a culture-sensitive, case-sensitive comparison. An
        ''' empty c always gives True, and a Nothing c throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function vyy(b As Object, c As String) As Boolean
            Return DirectCast(b, String).StartsWith(c)
        End Function

        ''' <summary>
        ''' DirectCast accepts any Exception subtype, so derived exceptions return their own
        ''' Message.
        ''' </summary>
        Friend Shared Function vgm(b As Object) As String
            Return DirectCast(b, Exception).Message
        End Function

        ''' <summary>
        ''' Joins with &amp;, which treats Nothing as an empty string: wkd(Nothing, "x") returns "x"
        ''' instead of failing.
        ''' </summary>
        Friend Shared Function wkd(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function wma(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        Friend Shared Function vgn(b As Object) As String
            Return DirectCast(b, Exception).Message
        End Function

        ''' <summary>
        ''' Joins four strings in order; "a", "-", "b" and Nothing give "a-b", because Nothing
        ''' counts as empty.
        ''' </summary>
        Friend Shared Function Ћ(b As String, c As String, d As String, e As String) As String
            Return b & c & d & e
        End Function

        Friend Shared Function wmb(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        ''' <summary>
        ''' Resets Err to no error; this is the counterpart of the SetProjectError helpers.
        ''' </summary>
        Friend Shared Sub vnx()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vgo(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function wkv(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        ''' <summary>
        ''' Disabling a container also disables its child controls, and a disabled control takes no
        ''' focus or clicks. vni through vnn share this body.
        ''' </summary>
        Friend Shared Sub vni(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Sub vnj(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Sub vnk(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Sub vnl(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Sub vnm(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Sub vnn(b As Object, c As Boolean)
            DirectCast(b, Control).Enabled = c
        End Sub

        Friend Shared Function vgp(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        ''' <summary>
        ''' Has the same Trim body as vfw, so a Nothing b throws here as well.
        ''' </summary>
        Friend Shared Function vgq(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function

        Friend Shared Function wkw(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wke(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function vgr(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function vgs(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function

        Friend Shared Function wkx(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wkf(b As String, c As String) As String
            Return b & c
        End Function

        ''' <summary>
        ''' Returns the combo box's edit text. In DropDown style this can be typed text that matches
        ''' no item.
        ''' </summary>
        Friend Shared Function vgt(b As Object) As String
            Return DirectCast(b, ComboBox).Text
        End Function

        ''' <summary>
        ''' Returns b from index c to the end, so "AB123" with c = 2 gives "123". A c equal to the
        ''' length gives an empty string; a c below zero or above the length throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function wfo(b As Object, c As Integer) As String
            Return DirectCast(b, String).Substring(c)
        End Function

        Friend Shared Function wky(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wkg(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function vgu(b As Object) As String
            Return DirectCast(b, ComboBox).Text
        End Function

        ''' <summary>
        ''' Has the same body as wfo, with the same index range.
        ''' </summary>
        Friend Shared Function wfp(b As Object, c As Integer) As String
            Return DirectCast(b, String).Substring(c)
        End Function

        Friend Shared Function wkz(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wkh(b As String, c As String) As String
            Return b & c
        End Function

        Friend Shared Function wki(b As String, c As String) As String
            Return b & c
        End Function

        ''' <summary>
        ''' Returns the form's caption text.
        ''' </summary>
        Friend Shared Function vgv(b As Object) As String
            Return DirectCast(b, Form).Text
        End Function

        Friend Shared Function wmc(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        ''' <summary>
        ''' True when b can be read as a number, including " 12 ", "1.5" and hex such as "&amp;H1F".
        ''' A True result does not make the Integer conversions below safe: "1.5" is rounded and
        ''' "9999999999" overflows.
        ''' </summary>
        Friend Shared Function vgw(b As Object) As Boolean
            Return IsNumeric(b)
        End Function

        ''' <summary>
        ''' Converts with VB rules: fractions round to the nearest even number ("2.5" gives 2, "3.5"
        ''' gives 4), and Nothing gives 0. Non-numeric text throws InvalidCastException, and values
        ''' outside Int32 throw OverflowException. wlq and wlr share this body.
        ''' </summary>
        Friend Shared Function wlp(b As String) As Integer
            Return CInt(b)
        End Function

        Friend Shared Function wlq(b As String) As Integer
            Return CInt(b)
        End Function

        Friend Shared Function vgx(b As Object) As String
            Return DirectCast(b, Form).Text
        End Function

        Friend Shared Function wmd(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        ''' <summary>
        ''' Returns a Label's text; vhe, vhj and vjm do the same.
        ''' </summary>
        Friend Shared Function vgy(b As Object) As String
            Return DirectCast(b, Label).Text
        End Function

        Friend Shared Function vgz(b As Object) As String
            Return DirectCast(b, TextBox).Text
        End Function

        Friend Shared Function wlr(b As String) As Integer
            Return CInt(b)
        End Function

        Friend Shared Function wkj(b As String, c As String) As String
            Return b & c
        End Function

        ''' <summary>
        ''' Joins three strings; Nothing parts count as empty, so "a", Nothing, "c" gives "ac".
        ''' </summary>
        Friend Shared Function whi(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        ''' <summary>
        ''' Returns a new array of the current rows that match filter expression c, leaving out
        ''' Deleted rows. No match gives an empty array, not Nothing, and an empty filter returns
        ''' every current row. String values in c go in single quotes, and a malformed expression
        ''' throws an exception from System.Data.
        ''' </summary>
        Friend Shared Function vza(b As Object, c As String) As DataRow()
            Return DirectCast(b, DataTable).Select(c)
        End Function

        ''' <summary>
        ''' Reads column c of row b. A missing column throws ArgumentException, reading a Deleted
        ''' row throws DeletedRowInaccessibleException, and a null field returns DBNull.Value rather
        ''' than Nothing.
        ''' </summary>
        Friend Shared Function vzb(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        ''' <summary>
        ''' Converts with VB rules: Nothing gives Nothing, but DBNull.Value throws
        ''' InvalidCastException. A field read through vzb therefore has to be tested for DBNull
        ''' before it comes here.
        ''' </summary>
        Friend Shared Function vha(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wla(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function whj(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function vzc(b As Object, c As String) As DataRow()
            Return DirectCast(b, DataTable).Select(c)
        End Function

        Friend Shared Function whk(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function vhb(b As Object) As String
            Return DirectCast(b, Form).Text
        End Function

        Friend Shared Function wme(b As String, c As String, d As MessageBoxButtons, e As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(b, c, d, e)
        End Function

        Friend Shared Function whl(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function vzd(b As Object, c As String) As DataRow()
            Return DirectCast(b, DataTable).Select(c)
        End Function

        Friend Shared Function vze(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vhc(b As Object) As String
            Return CStr(b)
        End Function

        ''' <summary>
        ''' Has the same Err-recording body as the Ћ(Exception) overload.
        ''' </summary>
        Friend Shared Sub wnq(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vny()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function whm(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function vzf(b As Object, c As String) As DataRow()
            Return DirectCast(b, DataTable).Select(c)
        End Function

        Friend Shared Function vzg(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vhd(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Sub wnr(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vnz()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vhe(b As Object) As String
            Return DirectCast(b, Label).Text
        End Function

        ''' <summary>
        ''' Returns d characters of b starting at index c, and c + d must not exceed the length.
        ''' With "ABCDEF", c = 2 and d = 3 give "CDE", while c = 4 and d = 3 throw
        ''' ArgumentOutOfRangeException because 7 &gt; 6.
        ''' </summary>
        Friend Shared Function wgu(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' Shows form b modally with owner c and blocks until it closes, then returns its
        ''' DialogResult. Calling it on a form that is already visible throws
        ''' InvalidOperationException. A form closed this way is hidden, not disposed, so the caller
        ''' still owns it.
        ''' </summary>
        Friend Shared Function Ћ(b As Object, c As IWin32Window) As DialogResult
            Return DirectCast(b, Form).ShowDialog(c)
        End Function

        Friend Shared Function whn(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        ''' <summary>
        ''' Assigns the label's text; the change shows when the control next paints.
        ''' </summary>
        Friend Shared Sub vzh(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Returns the control's own item list, not a copy, so vhg's count and later edits through
        ''' it apply to the combo box itself.
        ''' </summary>
        Friend Shared Function vhf(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function vhg(b As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Count
        End Function

        Friend Shared Function vhh(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        ''' <summary>
        ''' Returns item c unchanged, as the object that was added. Valid c runs from 0 to Count −
        ''' 1, and any other value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function wfq(b As Object, c As Integer) As Object
            Return DirectCast(b, ComboBox.ObjectCollection)(c)
        End Function

        Friend Shared Function vhi(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzi(b As Object, c As String) As Boolean
            Return DirectCast(b, String).StartsWith(c)
        End Function

        ''' <summary>
        ''' Selects item c. A value of −1 clears the selection, and values below −1 or at or above
        ''' the item count throw ArgumentOutOfRangeException. SelectedIndexChanged fires only when
        ''' the index actually changes.
        ''' </summary>
        Friend Shared Sub wfr(b As Object, c As Integer)
            DirectCast(b, ComboBox).SelectedIndex = c
        End Sub

        Friend Shared Function vhj(b As Object) As String
            Return DirectCast(b, Label).Text
        End Function

        Friend Shared Function wgv(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' Has the same body as the ShowDialog overload of Ћ, with the same rules about visibility
        ''' and ownership.
        ''' </summary>
        Friend Shared Function woa(b As Object, c As IWin32Window) As DialogResult
            Return DirectCast(b, Form).ShowDialog(c)
        End Function

        Friend Shared Function who(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Sub vzj(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Function vhk(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function vhl(b As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Count
        End Function

        Friend Shared Function vhm(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function wfs(b As Object, c As Integer) As Object
            Return DirectCast(b, ComboBox.ObjectCollection)(c)
        End Function

        Friend Shared Function vhn(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzk(b As Object, c As String) As Boolean
            Return DirectCast(b, String).StartsWith(c)
        End Function

        Friend Shared Sub wft(b As Object, c As Integer)
            DirectCast(b, ComboBox).SelectedIndex = c
        End Sub

        Friend Shared Function vho(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        ''' <summary>
        ''' Removes every item, and SelectedIndex becomes −1 afterwards.
        ''' </summary>
        Friend Shared Sub vhp(b As Object)
            DirectCast(b, ComboBox.ObjectCollection).Clear()
        End Sub

        Friend Shared Function vzl(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vhq(b As Object) As String
            Return CStr(b)
        End Function

        ''' <summary>
        ''' Has the same Substring body as wgu, so c + d must stay within the length of b.
        ''' </summary>
        Friend Shared Function wgw(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        Friend Shared Function vhr(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Starts a row walk. Call vhx (MoveNext) first and read vht (Current) only while it
        ''' returns True; Current has no defined row before the first MoveNext or after a False.
        ''' Finish by calling vhy.
        ''' </summary>
        Friend Shared Function vhs(b As Object) As IEnumerator
            Return DirectCast(b, DataRowCollection).GetEnumerator()
        End Function

        ''' <summary>
        ''' Current is typed Object, so the row needs a DataRow cast before its fields are read; vzm
        ''' does that cast itself.
        ''' </summary>
        Friend Shared Function vht(b As Object) As Object
            Return DirectCast(b, IEnumerator).Current
        End Function

        Friend Shared Function vzm(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vhu(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzn(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vhv(b As Object) As String
            Return CStr(b)
        End Function

        ''' <summary>
        ''' Has the same comparison body as wks.
        ''' </summary>
        Friend Shared Function wlb(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wlc(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vhw(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function whp(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        ''' <summary>
        ''' Appends c and returns its index, which is 3 when three items already exist. When Sorted
        ''' is on, the item goes to its sorted place and that index is returned instead.
        ''' </summary>
        Friend Shared Function Ћ(b As Object, c As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Add(c)
        End Function

        ''' <summary>
        ''' Advances to the next row and returns False once the rows are exhausted; an empty table
        ''' gives False on the first call.
        ''' </summary>
        Friend Shared Function vhx(b As Object) As Boolean
            Return DirectCast(b, IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Disposes b through IDisposable. DirectCast throws InvalidCastException if b does not
        ''' implement that interface.
        ''' </summary>
        Friend Shared Sub vhy(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Sub wns(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub voa()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vhz(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        ''' <summary>
        ''' Has the same Clear body as vhp.
        ''' </summary>
        Friend Shared Sub via(b As Object)
            DirectCast(b, ComboBox.ObjectCollection).Clear()
        End Sub

        Friend Shared Function vzo(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vib(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wgx(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        Friend Shared Function vic(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        ''' <summary>
        ''' Starts a second row walk. The order is the same as with vhs: vii before vie, then vij,
        ''' and each walk needs its own enumerator.
        ''' </summary>
        Friend Shared Function vid(b As Object) As IEnumerator
            Return DirectCast(b, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function vie(b As Object) As Object
            Return DirectCast(b, IEnumerator).Current
        End Function

        Friend Shared Function vzp(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vif(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzq(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vig(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wld(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wle(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wlf(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vih(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function whq(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function wob(b As Object, c As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Add(c)
        End Function

        ''' <summary>
        ''' A False result ends the walk, and after that vij has to release the enumerator.
        ''' </summary>
        Friend Shared Function vii(b As Object) As Boolean
            Return DirectCast(b, IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Releases the enumerator obtained from vid. This belongs in a Finally block so that it
        ''' still runs when reading a row throws.
        ''' </summary>
        Friend Shared Sub vij(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Sub wnt(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vob()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vik(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Sub vil(b As Object)
            DirectCast(b, ComboBox.ObjectCollection).Clear()
        End Sub

        Friend Shared Function vzr(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vim(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wgy(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' vin, vio, vip, vit and viu repeat the same row walk again with their own names.
        ''' </summary>
        Friend Shared Function vin(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        Friend Shared Function vio(b As Object) As IEnumerator
            Return DirectCast(b, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function vip(b As Object) As Object
            Return DirectCast(b, IEnumerator).Current
        End Function

        Friend Shared Function vzs(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function viq(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzt(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vir(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wlg(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wlh(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vis(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function whr(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        Friend Shared Function woc(b As Object, c As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Add(c)
        End Function

        Friend Shared Function vit(b As Object) As Boolean
            Return DirectCast(b, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub viu(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Sub wnu(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub voc()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function viv(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Sub viw(b As Object)
            DirectCast(b, ComboBox.ObjectCollection).Clear()
        End Sub

        Friend Shared Function vzu(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vix(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wgz(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' viy, viz, vja, vje and vjf form a further copy of that walk, in the same order.
        ''' </summary>
        Friend Shared Function viy(b As Object) As DataRowCollection
            Return DirectCast(b, DataTable).Rows
        End Function

        Friend Shared Function viz(b As Object) As IEnumerator
            Return DirectCast(b, DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function vja(b As Object) As Object
            Return DirectCast(b, IEnumerator).Current
        End Function

        Friend Shared Function vzv(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vjb(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzw(b As Object, c As String) As Object
            Return DirectCast(b, DataRow)(c)
        End Function

        Friend Shared Function vjc(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function wli(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wlj(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function wlk(b As String, c As String, d As Boolean) As Integer
            Return Operators.CompareString(b, c, d)
        End Function

        Friend Shared Function vjd(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function whs(b As String, c As String, d As String) As String
            Return b & c & d
        End Function

        ''' <summary>
        ''' Has the same body as the Ћ(Object, Object) overload, including the index it returns when
        ''' Sorted is on.
        ''' </summary>
        Friend Shared Function wod(b As Object, c As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Add(c)
        End Function

        Friend Shared Function vje(b As Object) As Boolean
            Return DirectCast(b, IEnumerator).MoveNext()
        End Function

        Friend Shared Sub vjf(b As Object)
            DirectCast(b, IDisposable).Dispose()
        End Sub

        Friend Shared Sub wnv(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vod()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vjg(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        ''' <summary>
        ''' Counts items in the collection from vjg; indexes from 0 to this count minus 1 are valid
        ''' for wfu.
        ''' </summary>
        Friend Shared Function vjh(b As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Count
        End Function

        Friend Shared Function vji(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function wfu(b As Object, c As Integer) As Object
            Return DirectCast(b, ComboBox.ObjectCollection)(c)
        End Function

        Friend Shared Function vjj(b As Object) As String
            Return CStr(b)
        End Function

        ''' <summary>
        ''' Matches case-sensitively, so "abc" does not start with "A"; an empty prefix always
        ''' matches.
        ''' </summary>
        Friend Shared Function vzx(b As Object, c As String) As Boolean
            Return DirectCast(b, String).StartsWith(c)
        End Function

        Friend Shared Sub wfv(b As Object, c As Integer)
            DirectCast(b, ComboBox).SelectedIndex = c
        End Sub

        Friend Shared Sub wnw(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub voe()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Returns the selected index, or −1 when nothing is selected.
        ''' </summary>
        Friend Shared Function vjk(b As Object) As Integer
            Return DirectCast(b, ComboBox).SelectedIndex
        End Function

        Friend Shared Function vjl(b As Object) As String
            Return DirectCast(b, ComboBox).Text
        End Function

        ''' <summary>
        ''' Has the same Substring body as wgu, with the same bounds rule.
        ''' </summary>
        Friend Shared Function wha(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        Friend Shared Function vjm(b As Object) As String
            Return DirectCast(b, Label).Text
        End Function

        Friend Shared Function whb(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function

        ''' <summary>
        ''' Joins two strings, treating Nothing as empty.
        ''' </summary>
        Friend Shared Function wkk(b As String, c As String) As String
            Return b & c
        End Function

        ''' <summary>
        ''' Has the same body as vzh.
        ''' </summary>
        Friend Shared Sub vzy(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Records the exception in Err; vof clears it again.
        ''' </summary>
        Friend Shared Sub wnx(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vof()
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function vjn(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        ''' <summary>
        ''' An empty item list gives 0 here, and in that case wfw has no valid index.
        ''' </summary>
        Friend Shared Function vjo(b As Object) As Integer
            Return DirectCast(b, ComboBox.ObjectCollection).Count
        End Function

        Friend Shared Function vjp(b As Object) As ComboBox.ObjectCollection
            Return DirectCast(b, ComboBox).Items
        End Function

        Friend Shared Function wfw(b As Object, c As Integer) As Object
            Return DirectCast(b, ComboBox.ObjectCollection)(c)
        End Function

        Friend Shared Function vjq(b As Object) As String
            Return CStr(b)
        End Function

        Friend Shared Function vzz(b As Object, c As String) As Boolean
            Return DirectCast(b, String).StartsWith(c)
        End Function

        ''' <summary>
        ''' Has the same body as wfr: −1 clears the selection, and other out-of-range values throw.
        ''' </summary>
        Friend Shared Sub wfx(b As Object, c As Integer)
            DirectCast(b, ComboBox).SelectedIndex = c
        End Sub

        Friend Shared Sub wny(b As Exception)
            ProjectData.SetProjectError(b)
        End Sub

        Friend Shared Sub vog()
            ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' Has the same read as vjk. A result of −1 means no selection, so passing it straight to
        ''' wfw as an index throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function vjr(b As Object) As Integer
            Return DirectCast(b, ComboBox).SelectedIndex
        End Function
    End Class

End Class
