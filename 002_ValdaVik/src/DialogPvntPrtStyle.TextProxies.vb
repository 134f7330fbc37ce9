' Static helpers each take their target as Object, cast it with DirectCast to one Windows Forms,
' SqlClient or StringBuilder type, and do a single property read, property write or call on it.
' Many helpers share a body and differ only by numeric suffix, so either name gives the same
' result. A target of the wrong type throws InvalidCastException at the cast, and Nothing passes
' the cast but throws NullReferenceException at the member access. There is no shared state, and
' only DisposeDialog fixes an order of calls.
Imports R_Common
Imports System.Text
Imports C1.C1Excel
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports C1.C1Report
Imports C1.Win.C1Command
Imports C1.Win.C1SuperTooltip
Imports Peaks.Common64

Partial Public Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class Ύ

        ''' <summary>
        ''' Resets the Visual Basic Err object, so later reads of Err.Number see 0 and
        ''' Err.Description is empty.
        ''' </summary>
        Friend Shared Sub ClearError()
            Err.Clear()
        End Sub

        ''' <summary>
        ''' Close can be called on an already closed SqlConnection without raising an error.
        ''' </summary>
        Friend Shared Sub CloseConnection(a As Object)
            DirectCast(a, SqlConnection).Close()
        End Sub

        ''' <summary>
        ''' Takes any IDisposable; an object that does not implement it fails at the cast before
        ''' anything is released.
        ''' </summary>
        Friend Shared Sub DisposeObject(a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' On a form shown with ShowDialog, setting any value other than DialogResult.None closes
        ''' the form and makes ShowDialog return that value.
        ''' </summary>
        Friend Shared Sub SetDialogResult(a As Object, b As DialogResult)
            DirectCast(a, Form).DialogResult = b
        End Sub

        ''' <summary>
        ''' Gives the same result as SetDialogResult.
        ''' </summary>
        Friend Shared Sub SetDialogResult2(a As Object, b As DialogResult)
            DirectCast(a, Form).DialogResult = b
        End Sub

        ''' <summary>
        ''' Value stays within the control's Minimum and Maximum, and as a Decimal it keeps any
        ''' fractional digits.
        ''' </summary>
        Friend Shared Function GetNumericValue(a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function

        ''' <summary>
        ''' CInt rounds halves to the nearest even number, so 2.5 gives 2 and 3.5 gives 4; a value
        ''' outside the Integer range throws OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger(a As Decimal) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' Gives the same result as GetNumericValue; ToInteger2 below matches ToInteger.
        ''' </summary>
        Friend Shared Function GetNumericValue2(a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function

        Friend Shared Function ToInteger2(a As Decimal) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' The point is in the client coordinates of the control's parent.
        ''' </summary>
        Friend Shared Sub SetLocation(a As Object, b As Point)
            DirectCast(a, Control).Location = b
        End Sub

        ''' <summary>
        ''' The &amp; operator treats Nothing as an empty string, so Concat(Nothing, "x") gives "x".
        ''' </summary>
        Friend Shared Function Concat(a As String, b As String) As String
            Return a & b
        End Function

        ''' <summary>
        ''' Returns the same builder it was given, so calls can be chained; appending Nothing adds
        ''' nothing. AppendText2 through AppendText8 behave the same.
        ''' </summary>
        Friend Shared Function AppendText1(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' SelectedIndex is -1 when no item is selected, so callers must treat -1 as "no choice"
        ''' rather than as a list position.
        ''' </summary>
        Friend Shared Function GetSelectedIndex1(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        ''' <summary>
        ''' Reads only the two-state Checked flag; an indeterminate CheckBox also reports True.
        ''' </summary>
        Friend Shared Function IsBoxChecked1(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked1(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function IsBoxChecked2(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' The array becomes the argument list, so FormatText1("{0}-{1}", {3, "a"}) gives "3-a"; a
        ''' placeholder index past the end of the array throws FormatException.
        ''' </summary>
        Friend Shared Function FormatText1(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText2(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function GetSelectedIndex2(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Function IsBoxChecked3(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked2(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function FormatText2(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText3(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function GetSelectedIndex3(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Function IsBoxChecked4(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked3(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function FormatText3(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText4(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function GetSelectedIndex4(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Function IsBoxChecked5(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked4(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function IsBoxChecked6(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function FormatText4(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText5(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function GetSelectedIndex5(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Function IsBoxChecked7(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked5(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function FormatText5(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText6(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function GetSelectedIndex6(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Function IsBoxChecked8(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsOptionChecked6(a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function

        Friend Shared Function IsBoxChecked9(a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function FormatText6(a As String, b As Object()) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function AppendText7(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function AppendText8(a As Object, b As String) As StringBuilder
            Return DirectCast(a, StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Returns a snapshot, so text appended later does not change a string already returned.
        ''' </summary>
        Friend Shared Function BuilderToString(a As Object) As String
            Return DirectCast(a, StringBuilder).ToString()
        End Function

        Friend Shared Function GetSelectedIndex7(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        ''' <summary>
        ''' Disabling a container also makes every control inside it report Enabled as False.
        ''' SetEnabled2 through SetEnabled14 do the same.
        ''' </summary>
        Friend Shared Sub SetEnabled1(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Function GetSelectedIndex8(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Sub SetEnabled2(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Function GetSelectedIndex9(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Sub SetEnabled3(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Function GetSelectedIndex10(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Sub SetEnabled4(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled5(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled6(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled7(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled8(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        ''' <summary>
        ''' Changing Checked also updates CheckState and raises CheckedChanged, so handlers on that
        ''' box run during this call.
        ''' </summary>
        Friend Shared Sub SetChecked(a As Object, b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub

        Friend Shared Sub SetEnabled9(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Function GetSelectedIndex11(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Sub SetEnabled10(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        ''' <summary>
        ''' Text holds what is in the edit box, which can differ from Value while the user is still
        ''' typing.
        ''' </summary>
        Friend Shared Function GetNumericText(a As Object) As String
            Return DirectCast(a, NumericUpDown).Text
        End Function

        ''' <summary>
        ''' The argument must be a String; GetLength(GetNumericText(box)) gives the length of the
        ''' visible text.
        ''' </summary>
        Friend Shared Function GetLength(a As Object) As Integer
            Return DirectCast(a, String).Length
        End Function

        ''' <summary>
        ''' Selects c characters starting at position b; SelectText(box, 0,
        ''' GetLength(GetNumericText(box))) selects all of the box's text.
        ''' </summary>
        Friend Shared Sub SelectText(a As Object, b As Integer, c As Integer)
            DirectCast(a, UpDownBase).Select(b, c)
        End Sub

        ''' <summary>
        ''' KeyCode leaves out Shift, Ctrl and Alt, so Ctrl+Enter and Enter both read as Keys.Enter.
        ''' </summary>
        Friend Shared Function GetKeyCode(a As Object) As Keys
            Return DirectCast(a, KeyEventArgs).KeyCode
        End Function

        ''' <summary>
        ''' Setting this to True also sets Handled and stops the KeyPress event for the same key.
        ''' </summary>
        Friend Shared Sub SetSuppressKeyPress(a As Object, b As Boolean)
            DirectCast(a, KeyEventArgs).SuppressKeyPress = b
        End Sub

        ''' <summary>
        ''' Sends the keystrokes to the active window as though typed; braces and the characters + ^
        ''' % ~ have special meaning, so "{TAB}" sends a Tab key. With GetKeyCode and
        ''' SetSuppressKeyPress, a key handler can swallow one key and send another in its place.
        ''' </summary>
        Friend Shared Sub SendKeyText(a As String)
            SendKeys.Send(a)
        End Sub

        Friend Shared Function GetSelectedIndex12(a As Object) As Integer
            Return DirectCast(a, ComboBox).SelectedIndex
        End Function

        Friend Shared Sub SetEnabled11(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled12(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled13(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        Friend Shared Sub SetEnabled14(a As Object, b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub

        ''' <summary>
        ''' When b is True and the dialog's zy field is set, that field is passed to Ћ first; then,
        ''' in the Finally block, Ћ is called with a and b. Because of the Finally, the second call
        ''' runs even when the first throws, including an InvalidCastException when a is not a
        ''' DialogPvntPrtStyle. When b is False, zy is not read.
        ''' </summary>
        Friend Shared Sub DisposeDialog(a As Object, b As Boolean)
            Try
                If b AndAlso DirectCast(a, DialogPvntPrtStyle).zy IsNot Nothing Then
                    Ћ(CObj(DirectCast(a, DialogPvntPrtStyle).zy))
                End If
            Finally
                Ћ(a, b)
            End Try
        End Sub

    End Class

End Class
