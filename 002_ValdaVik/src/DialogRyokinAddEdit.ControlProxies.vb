' Gives the DialogRyokinAddEdit form a nested class њ of Shared one-step helpers. Each takes its
' target as Object, casts it with DirectCast to the WinForms, string or data type it expects, then
' reads or sets one property, attaches one event handler, converts or compares a value, or sends
' keys. No helper keeps state: the control, event argument or dialog is passed in on every call
' and the result goes straight back, so the calls need no particular order. Many helpers repeat
' another's body under a numbered name, and each copy changes independently of the others. A
' wrong-typed argument throws InvalidCastException in the cast, and for the casting helpers
' Nothing throws NullReferenceException at the member access; DisposeDialog and GetFormValue are
' the only members here that touch the dialog's own fields, amx and ana.
Partial Public Class DialogRyokinAddEdit
    Inherits Form

    Partial Friend Class њ

        ''' <summary>
        ''' Setting Handled to True stops the receiving control from inserting the typed character,
        ''' and False lets it through. An argument of any other event type fails the cast, and
        ''' Nothing throws NullReferenceException on the assignment.
        ''' </summary>
        Friend Shared Sub SetKeyPressHandled1(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        ''' <summary>
        ''' Reads Text from any ButtonBase, so a Button, CheckBox or RadioButton all pass the cast,
        ''' while a Label or plain Control does not. The result is a plain string, ready for the
        ''' CompareText helpers.
        ''' </summary>
        Friend Shared Function GetButtonText1(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        ''' <summary>
        ''' StrComp returns -1, 0 or 1. With c = True it uses CompareMethod.Text, which ignores case
        ''' under the current culture, so "abc" against "ABC" gives 0. With c = False it compares
        ''' binary character codes, so the same pair gives 1, because "a" (97) sorts after "A" (65).
        ''' Nothing on either side counts as an empty string rather than throwing.
        ''' </summary>
        Friend Shared Function CompareText1(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Assigning Text raises the button's TextChanged event when the new value differs from the
        ''' current one, so any handler on that event runs inside this call.
        ''' </summary>
        Friend Shared Sub SetButtonText1(ByVal a As Object, ByVal b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub

        ''' <summary>
        ''' The cast is to TextBox, not TextBoxBase, so a RichTextBox or MaskedTextBox passed here
        ''' throws InvalidCastException, even though the SelectAll and Clear helpers accept those
        ''' controls.
        ''' </summary>
        Friend Shared Function GetTextBoxText1(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' VB IsNumeric returns True for text that converts to a number under the current culture,
        ''' such as "12", "-3" or, where "." is the decimal separator, "1.5". It returns False for
        ''' "" and Nothing. True here does not promise that Integer.TryParse accepts the same text:
        ''' "1.5" passes IsNumeric but fails TryParse.
        ''' </summary>
        Friend Shared Function IsNumericValue1(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        ''' <summary>
        ''' Writing Text replaces the whole content, raises TextChanged when the value changes and
        ''' resets the caret to the start. A caller that wants the caret at the end sets it
        ''' afterwards with a SetSelectionStart helper.
        ''' </summary>
        Friend Shared Sub SetTextBoxText1(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        ''' <summary>
        ''' Same cast and read as GetTextBoxText1, but a separate copy, so an edit to one reader
        ''' does not reach this one.
        ''' </summary>
        Friend Shared Function GetTextBoxText2(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' CInt uses VB conversion rules. "2.5" rounds to 2 and "3.5" to 4 (round half to even),
        ''' "abc" or "" throws InvalidCastException, and values beyond 2147483647 or below
        ''' -2147483648 throw OverflowException. Check the text with IsNumericValue first, or use
        ''' TryParseInteger, to avoid the exceptions.
        ''' </summary>
        Friend Shared Function ToInteger1(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' Math.Abs turns -150 into 150. The one Integer it cannot handle is -2147483648, which has
        ''' no positive counterpart and throws OverflowException.
        ''' </summary>
        Friend Shared Function AbsValue1(ByVal a As Integer) As Integer
            Return Math.Abs(a)
        End Function

        ''' <summary>
        ''' CStr formats an Integer without thousands separators, so 1500 becomes "1500" and -7
        ''' becomes "-7", which TryParseInteger can read back unchanged.
        ''' </summary>
        Friend Shared Function IntegerToString1(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Same as SetTextBoxText1, including the TextChanged event and the caret reset to the
        ''' start.
        ''' </summary>
        Friend Shared Sub SetTextBoxText2(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        ''' <summary>
        ''' SelectAll marks the whole text. With the default HideSelection setting, the highlight
        ''' only shows while the control has focus, which is why the FocusControl helpers sit
        ''' alongside.
        ''' </summary>
        Friend Shared Sub SelectAllText1(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>
        ''' Focus returns False rather than throwing when the control cannot take focus, for example
        ''' while it is hidden, disabled or not yet created, so a caller that ignores the result
        ''' gets no error.
        ''' </summary>
        Friend Shared Function FocusControl1(ByVal a As Object) As Boolean
            Return DirectCast(a, Control).Focus()
        End Function

        ''' <summary>
        ''' Same assignment as SetButtonText1; the new text also raises TextChanged on the button
        ''' when it differs.
        ''' </summary>
        Friend Shared Sub SetButtonText2(ByVal a As Object, ByVal b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub

        Friend Shared Function GetTextBoxText3(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' The source arrives as Object and is cast to String, so passing the TextBox itself
        ''' instead of its Text throws InvalidCastException. Replace swaps every occurrence:
        ''' "1,200,000" with b = "," and c = "" gives "1200000". An empty b throws
        ''' ArgumentException, b = Nothing throws ArgumentNullException, and a = Nothing throws
        ''' NullReferenceException.
        ''' </summary>
        Friend Shared Function ReplaceText1(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' Integer.TryParse never throws on bad text. On failure it returns False and sets b to 0,
        ''' overwriting whatever the caller held in b. It accepts surrounding whitespace and a
        ''' leading sign but rejects decimals and thousands separators, so " 42 " yields 42, while
        ''' "1,000" and "4.0" yield False.
        ''' </summary>
        Friend Shared Function TryParseInteger1(ByVal a As String, ByRef b As Integer) As Boolean
            Return Integer.TryParse(a, b)
        End Function

        ''' <summary>
        ''' Same formatting as IntegerToString1, for example 0 becomes "0".
        ''' </summary>
        Friend Shared Function IntegerToString2(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Sub SetTextBoxText3(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        ''' <summary>
        ''' Same as SelectAllText1: it accepts any TextBoxBase, unlike the TextBox-only text getters
        ''' and setters.
        ''' </summary>
        Friend Shared Sub SelectAllText2(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>
        ''' Same as FocusControl1, so check the returned Boolean if focus must really move.
        ''' </summary>
        Friend Shared Function FocusControl2(ByVal a As Object) As Boolean
            Return DirectCast(a, Control).Focus()
        End Function

        ''' <summary>
        ''' Clear empties the text and raises TextChanged. Unlike SetTextBoxText with "", it accepts
        ''' any TextBoxBase, including RichTextBox and MaskedTextBox.
        ''' </summary>
        Friend Shared Sub ClearText1(ByVal a As Object)
            DirectCast(a, TextBoxBase).Clear()
        End Sub

        Friend Shared Function GetButtonText2(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        ''' <summary>
        ''' Same rules as CompareText1: a result of 0 means equal, and c chooses between
        ''' case-insensitive text comparison and binary comparison.
        ''' </summary>
        Friend Shared Function CompareText2(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function GetTextBoxText4(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' Same as ReplaceText1. The replacements run left to right without overlap, so replacing
        ''' "aa" with "a" in "aaaa" gives "aa", not "a".
        ''' </summary>
        Friend Shared Function ReplaceText2(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' IsNumeric also passes text that CInt will round, so "7.6" is accepted here and ToInteger
        ''' then returns 8 rather than rejecting it.
        ''' </summary>
        Friend Shared Function IsNumericValue2(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function GetTextBoxText5(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ReplaceText3(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' Same conversion as ToInteger1: it rounds half to even and throws on non-numeric or
        ''' out-of-range text.
        ''' </summary>
        Friend Shared Function ToInteger2(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Sub SetTextBoxText4(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        ''' <summary>
        ''' Setting SelectionStart to the text length, for example 4 for "1234", puts the caret
        ''' after the last character. A larger value is clamped to the end, and a negative value
        ''' throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub SetSelectionStart1(ByVal a As Object, ByVal b As Integer)
            DirectCast(a, TextBoxBase).SelectionStart = b
        End Sub

        ''' <summary>
        ''' KeyEventArgs comes from KeyDown and KeyUp and is a different class from
        ''' KeyPressEventArgs, so passing the wrong one fails the cast. Setting Handled here does
        ''' not set SuppressKeyPress, so the matching KeyPress event can still fire.
        ''' </summary>
        Friend Shared Sub SetKeyHandled1(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyEventArgs).Handled = b
        End Sub

        Friend Shared Function GetButtonText3(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        ''' <summary>
        ''' Same three-way result as CompareText1. Callers testing for a match compare the result
        ''' with 0, because nonzero values can be -1 or 1.
        ''' </summary>
        Friend Shared Function CompareText3(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Sub SetButtonText3(ByVal a As Object, ByVal b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub

        Friend Shared Function GetTextBoxText6(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' Same as IsNumericValue1; an Object that is already a number, such as an Integer, also
        ''' returns True.
        ''' </summary>
        Friend Shared Function IsNumericValue3(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Sub SetTextBoxText5(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Function GetTextBoxText7(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ToInteger3(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' Same as AbsValue1, including the OverflowException for -2147483648.
        ''' </summary>
        Friend Shared Function AbsValue2(ByVal a As Integer) As Integer
            Return Math.Abs(a)
        End Function

        Friend Shared Function IntegerToString3(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Sub SetTextBoxText6(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Sub SelectAllText3(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        Friend Shared Function FocusControl3(ByVal a As Object) As Boolean
            Return DirectCast(a, Control).Focus()
        End Function

        Friend Shared Sub SetButtonText4(ByVal a As Object, ByVal b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub

        Friend Shared Function GetTextBoxText8(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ReplaceText4(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' Same as TryParseInteger1: b is 0 after any failure, so it cannot tell a failed parse
        ''' from the text "0" without the returned Boolean.
        ''' </summary>
        Friend Shared Function TryParseInteger2(ByVal a As String, ByRef b As Integer) As Boolean
            Return Integer.TryParse(a, b)
        End Function

        Friend Shared Sub SetTextBoxText7(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Sub SelectAllText4(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        Friend Shared Function FocusControl4(ByVal a As Object) As Boolean
            Return DirectCast(a, Control).Focus()
        End Function

        ''' <summary>
        ''' Same as ClearText1, with TextChanged raised only when the box was not already empty.
        ''' </summary>
        Friend Shared Sub ClearText2(ByVal a As Object)
            DirectCast(a, TextBoxBase).Clear()
        End Sub

        Friend Shared Function GetButtonText4(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        Friend Shared Function CompareText4(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function GetTextBoxText9(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ReplaceText5(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' Same culture-dependent check as IsNumericValue1.
        ''' </summary>
        Friend Shared Function IsNumericValue4(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function GetTextBoxText10(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ReplaceText6(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        Friend Shared Function ToInteger4(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' Same assignment as SetTextBoxText1; the caret returns to the start unless a
        ''' SetSelectionStart helper moves it.
        ''' </summary>
        Friend Shared Sub SetTextBoxText8(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Sub SetSelectionStart2(ByVal a As Object, ByVal b As Integer)
            DirectCast(a, TextBoxBase).SelectionStart = b
        End Sub

        ''' <summary>
        ''' Same as SetKeyHandled1; it applies to KeyDown or KeyUp arguments only.
        ''' </summary>
        Friend Shared Sub SetKeyHandled2(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyEventArgs).Handled = b
        End Sub

        ''' <summary>
        ''' AddHandler appends rather than replaces, so attaching the same delegate twice makes it
        ''' run twice on each Enter. Enter fires when the control becomes active, whether by Tab,
        ''' mouse click or code.
        ''' </summary>
        Friend Shared Sub AddEnterHandler1(ByVal a As Object, ByVal b As EventHandler)
            AddHandler DirectCast(a, Control).Enter, b
        End Sub

        ''' <summary>
        ''' The MouseEventArgs passed to the handler carries the button pressed in that event, which
        ''' can differ from what GetMouseButtons reads later.
        ''' </summary>
        Friend Shared Sub AddMouseDownHandler1(ByVal a As Object, ByVal b As MouseEventHandler)
            AddHandler DirectCast(a, Control).MouseDown, b
        End Sub

        ''' <summary>
        ''' Leave fires as focus moves away from the control, before its Validating event, so a
        ''' handler here sees the text before validation runs.
        ''' </summary>
        Friend Shared Sub AddLeaveHandler1(ByVal a As Object, ByVal b As EventHandler)
            AddHandler DirectCast(a, Control).Leave, b
        End Sub

        Friend Shared Sub SelectAllText5(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>
        ''' Control.MouseButtons is Shared and reports the buttons held down at the moment of the
        ''' call, not the ones behind an earlier event. Once the button has been released, it
        ''' returns MouseButtons.None.
        ''' </summary>
        Friend Shared Function GetMouseButtons1() As MouseButtons
            Return Control.MouseButtons
        End Function

        Friend Shared Sub SelectAllText6(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>
        ''' Same as AddEnterHandler1; each call adds one more subscription.
        ''' </summary>
        Friend Shared Sub AddEnterHandler2(ByVal a As Object, ByVal b As EventHandler)
            AddHandler DirectCast(a, Control).Enter, b
        End Sub

        Friend Shared Sub AddMouseDownHandler2(ByVal a As Object, ByVal b As MouseEventHandler)
            AddHandler DirectCast(a, Control).MouseDown, b
        End Sub

        Friend Shared Sub AddLeaveHandler2(ByVal a As Object, ByVal b As EventHandler)
            AddHandler DirectCast(a, Control).Leave, b
        End Sub

        Friend Shared Function GetTextBoxText11(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' Same as ReplaceText1. Chaining it with ReplaceText8 strips two different characters in
        ''' two passes, for example "," and then a space.
        ''' </summary>
        Friend Shared Function ReplaceText7(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        Friend Shared Function ReplaceText8(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        ''' <summary>
        ''' Same as ToInteger1, so the text must already be numeric and within Integer range.
        ''' </summary>
        Friend Shared Function ToInteger5(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function IntegerToString4(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Sub SetTextBoxText9(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Sub SelectAllText7(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>
        ''' Same live read as GetMouseButtons1; two calls in one handler can return different values
        ''' if the user changes the buttons between them.
        ''' </summary>
        Friend Shared Function GetMouseButtons2() As MouseButtons
            Return Control.MouseButtons
        End Function

        Friend Shared Sub SelectAllText8(ByVal a As Object)
            DirectCast(a, TextBoxBase).SelectAll()
        End Sub

        Friend Shared Function GetTextBoxText12(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function IsNumericValue5(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function GetTextBoxText13(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' Same as ToInteger1; "" throws InvalidCastException, so an empty text box must be checked
        ''' before the call.
        ''' </summary>
        Friend Shared Function ToInteger6(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Sub SetTextBoxText10(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Function GetTextBoxText14(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ReplaceText9(ByVal a As Object, ByVal b As String, ByVal c As String) As String
            Return DirectCast(a, String).Replace(b, c)
        End Function

        Friend Shared Function IsNumericValue6(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function GetTextBoxText15(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function ToInteger7(ByVal a As String) As Integer
            Return CInt(a)
        End Function

        ''' <summary>
        ''' Same as AbsValue1: the result is never negative, except that -2147483648 throws instead
        ''' of returning.
        ''' </summary>
        Friend Shared Function AbsValue3(ByVal a As Integer) As Integer
            Return Math.Abs(a)
        End Function

        ''' <summary>
        ''' Name is the control's identifier and is independent of its Text, so it stays the same
        ''' when the caption changes. It returns "" when no name was ever set.
        ''' </summary>
        Friend Shared Function GetControlName1(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        Friend Shared Function GetControlName2(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        ''' <summary>
        ''' Same as CompareText1, and typically paired with GetControlName to match a control name,
        ''' with c choosing case sensitivity.
        ''' </summary>
        Friend Shared Function CompareText5(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function GetControlName3(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        Friend Shared Function GetControlName4(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        Friend Shared Function CompareText6(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Same as GetButtonText1; the text is read fresh on every call, so an earlier
        ''' SetButtonText change is visible here.
        ''' </summary>
        Friend Shared Function GetButtonText5(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        Friend Shared Function CompareText7(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function GetControlName5(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        Friend Shared Function GetControlName6(ByVal a As Object) As String
            Return DirectCast(a, Control).Name
        End Function

        Friend Shared Function CompareText8(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function GetButtonText6(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function

        Friend Shared Function CompareText9(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as an empty string, so ConcatText1(Nothing, "x")
        ''' returns "x" instead of throwing.
        ''' </summary>
        Friend Shared Function ConcatText1(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function

        Friend Shared Sub SetTextBoxText11(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Function IntegerToString5(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Same rule as ConcatText1 for three parts: ConcatText2("a", Nothing, "c") returns "ac".
        ''' </summary>
        Friend Shared Function ConcatText2(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function

        Friend Shared Sub SetTextBoxText12(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        ''' <summary>
        ''' KeyChar is the character after keyboard layout and Shift are applied, so "A" and "a"
        ''' differ. Control keys also arrive as characters, such as ChrW(8) for Backspace and
        ''' ChrW(13) for Enter.
        ''' </summary>
        Friend Shared Function GetKeyChar1(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Sub SetKeyPressHandled2(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        ''' <summary>
        ''' SendKeys.Send queues keystrokes to the active window through the message loop and
        ''' returns without waiting for them to be processed. The characters + ^ % ~ ( ) { } [ ]
        ''' have special meaning and must be wrapped in braces to be typed literally.
        ''' </summary>
        Friend Shared Sub SendKeys1(ByVal a As String)
            SendKeys.Send(a)
        End Sub

        Friend Shared Function GetKeyChar2(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar3(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar4(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar5(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        ''' <summary>
        ''' Same as SetKeyPressHandled1; after True, the character read with GetKeyChar is not
        ''' inserted.
        ''' </summary>
        Friend Shared Sub SetKeyPressHandled3(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetKeyChar6(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetTextBoxText16(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' Same as CompareText1; StrComp compares the whole strings, so "12" against "120" gives -1
        ''' rather than a prefix match.
        ''' </summary>
        Friend Shared Function CompareText10(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Sub SetKeyPressHandled4(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetKeyChar7(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar8(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetTextBoxText17(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function CompareText11(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Sub SetKeyPressHandled5(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetKeyChar9(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        ''' <summary>
        ''' CStr on a Char yields a one-character string, so "5"c becomes "5", ready for ConcatText
        ''' or SetTextBoxText.
        ''' </summary>
        Friend Shared Function CharToString1(ByVal a As Char) As String
            Return CStr(a)
        End Function

        Friend Shared Sub SetTextBoxText13(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Function GetTextBoxText18(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        ''' <summary>
        ''' The argument is cast to String, so it must be the text itself, not the TextBox. Length
        ''' counts UTF-16 code units, and passing it to SetSelectionStart puts the caret after the
        ''' last character; Nothing throws NullReferenceException.
        ''' </summary>
        Friend Shared Function GetLength1(ByVal a As Object) As Integer
            Return DirectCast(a, String).Length
        End Function

        Friend Shared Sub SetSelectionStart3(ByVal a As Object, ByVal b As Integer)
            DirectCast(a, TextBoxBase).SelectionStart = b
        End Sub

        Friend Shared Function GetKeyChar10(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Sub SetKeyPressHandled6(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        ''' <summary>
        ''' Same as SendKeys1: the keys are delivered asynchronously after the current handler
        ''' returns to the message loop.
        ''' </summary>
        Friend Shared Sub SendKeys2(ByVal a As String)
            SendKeys.Send(a)
        End Sub

        Friend Shared Function GetKeyChar11(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar12(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar13(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetKeyChar14(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Sub SetKeyPressHandled7(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetKeyChar15(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function GetTextBoxText19(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function CompareText12(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Same as SetKeyPressHandled1: True suppresses the character, and False leaves it to the
        ''' control.
        ''' </summary>
        Friend Shared Sub SetKeyPressHandled8(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetTextBoxText20(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function CompareText13(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Sub SetKeyPressHandled9(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyPressEventArgs).Handled = b
        End Sub

        Friend Shared Function GetKeyChar16(ByVal a As Object) As Char
            Return DirectCast(a, KeyPressEventArgs).KeyChar
        End Function

        Friend Shared Function CharToString2(ByVal a As Char) As String
            Return CStr(a)
        End Function

        Friend Shared Sub SetTextBoxText14(ByVal a As Object, ByVal b As String)
            DirectCast(a, TextBox).Text = b
        End Sub

        Friend Shared Function GetTextBoxText21(ByVal a As Object) As String
            Return DirectCast(a, TextBox).Text
        End Function

        Friend Shared Function GetLength2(ByVal a As Object) As Integer
            Return DirectCast(a, String).Length
        End Function

        Friend Shared Sub SetSelectionStart4(ByVal a As Object, ByVal b As Integer)
            DirectCast(a, TextBoxBase).SelectionStart = b
        End Sub

        ''' <summary>
        ''' ComboBox.Text returns the typed text in an editable combo or the display text of the
        ''' selected item, and "" when nothing is selected or typed.
        ''' </summary>
        Friend Shared Function GetComboBoxText(ByVal a As Object) As String
            Return DirectCast(a, ComboBox).Text
        End Function

        ''' <summary>
        ''' Same rule as ConcatText2: Nothing parts count as empty, which makes it handy for
        ''' building a filter such as "Col = " &amp; value &amp; "" for SelectRows.
        ''' </summary>
        Friend Shared Function ConcatText3(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function

        ''' <summary>
        ''' DataTable.Select treats b as a filter expression, such as "Code = 3" or "Name = 'x'",
        ''' and returns an empty array when no row matches. Single quotes inside a string value must
        ''' be doubled, and a malformed expression throws.
        ''' </summary>
        Friend Shared Function SelectRows(ByVal a As Object, ByVal b As String) As DataRow()
            Return DirectCast(a, DataTable).Select(b)
        End Function

        ''' <summary>
        ''' Looking up Item by column name throws ArgumentException when the table has no such
        ''' column. A database null comes back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function GetRowValue(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow).Item(b)
        End Function

        ''' <summary>
        ''' CStr on DBNull.Value throws InvalidCastException, so a null column read through
        ''' GetRowValue fails here unless checked first. Numbers are formatted with the current
        ''' culture.
        ''' </summary>
        Friend Shared Function ObjectToString(ByVal a As Object) As String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Assigning Label.Text redraws the label. With AutoSize on, the label also resizes to the
        ''' new text.
        ''' </summary>
        Friend Shared Sub SetLabelText(ByVal a As Object, ByVal b As String)
            DirectCast(a, Label).Text = b
        End Sub

        ''' <summary>
        ''' Checked is True for both the Checked and Indeterminate states of a three-state CheckBox,
        ''' so it cannot tell them apart; CheckState would be needed for that.
        ''' </summary>
        Friend Shared Function IsChecked1(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked2(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked3(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked4(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked5(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked6(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked7(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked8(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Setting Visible to False hides the control and its children. A hidden control cannot
        ''' take focus, so FocusControl calls on it return False.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked9(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked10(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked11(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked12(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked13(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked14(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as SetVisible1; setting True shows the control only if its parent is also visible.
        ''' </summary>
        Friend Shared Sub SetVisible2(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked15(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked16(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible3(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Sub SetVisible4(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked17(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked18(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked19(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked20(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked21(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as IsChecked1; the value is read at call time, so it reflects the box as the user
        ''' left it.
        ''' </summary>
        Friend Shared Function IsChecked22(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked23(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible5(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked24(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked25(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked26(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked27(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked28(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked29(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible6(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked30(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as SetVisible1; a False value also hides every child control inside a container.
        ''' </summary>
        Friend Shared Sub SetVisible7(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked31(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked32(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked33(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked34(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked35(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked36(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked37(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible8(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Sub SetVisible9(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked38(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked39(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as IsChecked1, including True for the Indeterminate state.
        ''' </summary>
        Friend Shared Function IsChecked40(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked41(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked42(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked43(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked44(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible10(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked45(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked46(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as SetVisible1; toggling it repeatedly with the same value has no further effect.
        ''' </summary>
        Friend Shared Sub SetVisible11(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        Friend Shared Function IsChecked47(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked48(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked49(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked50(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Function IsChecked51(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same as IsChecked1; an argument that is not a CheckBox, such as a RadioButton, fails the
        ''' cast.
        ''' </summary>
        Friend Shared Function IsChecked52(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function

        Friend Shared Sub SetVisible12(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Visible = b
        End Sub

        ''' <summary>
        ''' The Try/Finally makes Ћ(a, b) run even when the first step throws, including an
        ''' InvalidCastException from the cast. That exception still propagates once the Finally
        ''' call completes.
        ''' </summary>
        Friend Shared Sub DisposeDialog(ByVal a As Object, ByVal b As Boolean)
            Try
                ' AndAlso short-circuits, so with b = False the dialog cast and the amx read are
                ' skipped and only the Finally call runs. The same holds when b is True but amx is
                ' Nothing.
                If b AndAlso DirectCast(a, DialogRyokinAddEdit).amx IsNot Nothing Then
                    Ћ(CObj(DirectCast(a, DialogRyokinAddEdit).amx))
                End If
            Finally
                Ћ(a, b)
            End Try
        End Sub

        ''' <summary>
        ''' Shared, so the dialog instance must be passed in as a. It returns the current value of
        ''' its ana field, and any other type fails the cast.
        ''' </summary>
        Friend Shared Function GetFormValue(ByVal a As Object) As Integer
            Return DirectCast(a, DialogRyokinAddEdit).ana
        End Function

    End Class

End Class
