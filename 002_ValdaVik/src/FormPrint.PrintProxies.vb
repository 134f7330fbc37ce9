' Thin shared wrappers let the form reach printing and Windows Forms members through values typed
' as Object. Each wrapper casts its argument with CType to one printing, control, string or
' enumerator type and then reads or writes a single member, or calls a single library function.
' Callers walk a chain by nesting calls: a PrintDocument gives PrinterSettings, which gives
' DefaultPageSettings or a paper collection, which gives a PaperSize or PaperSource, whose name or
' size ends up in a Label, RadioButton or ComboBox. Enumeration is spread over separate calls:
' GetEnumerator, then MoveNext before each Current, then Dispose. The wrappers shown keep no
' fields, so every call depends only on its arguments.
Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    Partial Friend Class Ҳ
        ''' <summary>
        ''' Cast first, then read: an argument that is not a PrintDocument throws
        ''' InvalidCastException, and Nothing passes the cast but throws NullReferenceException when
        ''' the property is read. bjsm, bjsp, bjst, bjsx and the other wrappers with this body
        ''' behave the same way.
        ''' </summary>
        Friend Shared Function bjsi(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' Second link of the chain; for example bjsl(bjsk(bjsj(bjsi(doc)))) yields the paper name
        ''' of the printer's default page for doc.
        ''' </summary>
        Friend Shared Function bjsj(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Returns the PaperSize currently set on the page settings. The argument must already be a
        ''' PageSettings, so it is normally the result of bjsj or one of its equivalents.
        ''' </summary>
        Friend Shared Function bjsk(ByVal source As Object) As System.Drawing.Printing.PaperSize
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSize
        End Function
        ''' <summary>
        ''' PaperName is whatever text the driver or the program gave the size, so string tests
        ''' against it, as in the compare and IndexOf wrappers below, depend on the driver's
        ''' wording.
        ''' </summary>
        Friend Shared Function bjsl(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        Friend Shared Function bjsm(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjsn(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' True when the default page is landscape, false when it is portrait; the later radio
        ''' button setters take a Boolean of the same kind.
        ''' </summary>
        Friend Shared Function bjso(ByVal source As Object) As Boolean
            Return CType(source, System.Drawing.Printing.PageSettings).Landscape
        End Function
        Friend Shared Function bjsp(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjsq(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Gives the PaperSource (tray or feed) chosen for the default page; bjss then reads its
        ''' display name.
        ''' </summary>
        Friend Shared Function bjsr(ByVal source As Object) As System.Drawing.Printing.PaperSource
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSource
        End Function
        ''' <summary>
        ''' SourceName is the driver's own label for the tray, and it matches entries that bjxi adds
        ''' to a combo box, so the two can be compared with bkxr.
        ''' </summary>
        Friend Shared Function bjss(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSource).SourceName
        End Function
        Friend Shared Function bjst(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjsu(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' PageSettings.Color reports whether the page prints in colour; bjxt reads the same flag
        ''' further down.
        ''' </summary>
        Friend Shared Function bjsv(ByVal source As Object) As Boolean
            Return CType(source, System.Drawing.Printing.PageSettings).Color
        End Function
        ''' <summary>
        ''' Works on any Control, not only buttons; setting false also disables the control's
        ''' children and stops user input to them.
        ''' </summary>
        Friend Shared Sub bkhh(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Enabled = value
        End Sub
        ''' <summary>
        ''' Returns the shared default arrow cursor, which pairs with the Ћ cursor setter below to
        ''' put a control's pointer back to normal.
        ''' </summary>
        Friend Shared Function bktz() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function
        ''' <summary>
        ''' One of several Ћ overloads; VB picks this one only when the second argument is a Cursor,
        ''' for example Ћ(form, bktz()).
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            CType(target, System.Windows.Forms.Control).Cursor = value
        End Sub
        ''' <summary>
        ''' Hide is equivalent to setting Visible to False; the control is not closed or disposed,
        ''' so a later Show brings it back with its state intact.
        ''' </summary>
        Friend Shared Sub bjsw(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).Hide()
        End Sub
        ''' <summary>
        ''' Returns -1, 0 or 1. With textCompare True the comparison ignores case, so
        ''' StrComp("a4","A4") gives 0; with False it compares character codes, and "a4" against
        ''' "A4" gives 1 because 'a' (97) is above 'A' (65). Nothing counts as an empty string.
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Same result as the Ћ string overload; bkuk through bkuo below differ only in name.
        ''' </summary>
        Friend Shared Function bkuj(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkuk(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkul(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkum(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkun(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkuo(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Start of a second chain to the default paper size, matching bjsi to bjsl.
        ''' </summary>
        Friend Shared Function bjsx(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjsy(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        Friend Shared Function bjsz(ByVal source As Object) As System.Drawing.Printing.PaperSize
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSize
        End Function
        Friend Shared Function bjta(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Ћ overload that reads the registry. keyName must be a full path beginning with a root
        ''' such as HKEY_CURRENT_USER or ArgumentException is thrown; the call returns Nothing when
        ''' the key is absent and defaultValue when only the value is absent. A call such as Ћ("a",
        ''' "b", True) binds to the Boolean StrComp overload instead, so a Boolean default must be
        ''' passed typed as Object.
        ''' </summary>
        Friend Shared Function Ћ(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)
        End Function
        ''' <summary>
        ''' Converts a value such as the Object returned by the registry wrapper into a String; a
        ''' value that cannot become a string throws InvalidCastException.
        ''' </summary>
        Friend Shared Function bjtb(ByVal source As Object) As String
            Return CStr(source)
        End Function
        Friend Shared Function bjtc(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjtd(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        Friend Shared Function bjte(ByVal source As Object) As System.Drawing.Printing.PaperSize
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSize
        End Function
        Friend Shared Function bjtf(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' PaperSizes lists every size the selected printer's driver reports, which is why the
        ''' enumeration wrappers below follow it.
        ''' </summary>
        Friend Shared Function bjtg(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        ''' <summary>
        ''' Begins a walk over the paper sizes; the enumerator starts before the first item, so bjtp
        ''' must return True before bjti is read.
        ''' </summary>
        Friend Shared Function bjth(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).GetEnumerator()
        End Function
        ''' <summary>
        ''' Returns the current element as Object; the caller casts it through the PaperSize
        ''' wrappers such as bjtj and bjtk.
        ''' </summary>
        Friend Shared Function bjti(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        Friend Shared Function bjtj(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        Friend Shared Function bkup(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Kind classifies the size; sizes the driver or user defined that match no standard form
        ''' report PaperKind.Custom.
        ''' </summary>
        Friend Shared Function bjtk(ByVal source As Object) As System.Drawing.Printing.PaperKind
            Return CType(source, System.Drawing.Printing.PaperSize).Kind
        End Function
        Friend Shared Function bjtl(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        Friend Shared Function bjtm(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjtn(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        Friend Shared Function bjto(ByVal source As Object) As Boolean
            Return CType(source, System.Drawing.Printing.PageSettings).Landscape
        End Function
        ''' <summary>
        ''' With AutoCheck on, checking one radio button clears the others in the same container, so
        ''' only the True call matters when a pair is set one after the other.
        ''' </summary>
        Friend Shared Sub bkhi(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub bkhj(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' Advances the enumerator from bjth; it returns False after the last element, and Current
        ''' must not be read once that happens.
        ''' </summary>
        Friend Shared Function bjtp(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        ''' <summary>
        ''' Casts to IDisposable first, so the object passed must implement that interface or
        ''' InvalidCastException is thrown before Dispose runs.
        ''' </summary>
        Friend Shared Sub bjtq(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' PaperSize dimensions are in hundredths of an inch: 1100 means 11 inches.
        ''' </summary>
        Friend Shared Function bjtr(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        ''' <summary>
        ''' Width pairs with bjtr; for a portrait sheet it is normally the smaller of the two
        ''' numbers.
        ''' </summary>
        Friend Shared Function bjts(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        ''' <summary>
        ''' Ћ overload for Double. Math.Round rounds halves to the nearest even number, so 2.5
        ''' becomes 2 and 3.5 becomes 4. An Integer argument binds to the Ћ(Integer) string overload
        ''' instead, so a caller that wants rounding must pass a Double.
        ''' </summary>
        Friend Shared Function Ћ(ByVal number As Double) As Double
            Return Math.Round(number)
        End Function
        ''' <summary>
        ''' Same half-to-even rounding as the Double overload of Ћ; 210.5 rounds down to 210, not up
        ''' to 211.
        ''' </summary>
        Friend Shared Function bkvu(ByVal number As Double) As Double
            Return Math.Round(number)
        End Function
        Friend Shared Function bjtt(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' String.IndexOf(String) compares using the current culture and returns -1 when the text
        ''' is not found, or 0 for an empty search string; a search of Nothing throws
        ''' ArgumentNullException.
        ''' </summary>
        Friend Shared Function bkna(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bknb(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        ''' <summary>
        ''' Keeps the characters before startIndex. For "A4 (210 x 297 mm)", IndexOf(" ") is 2 and
        ''' Remove(2) leaves "A4"; a negative index, such as -1 from a failed IndexOf, throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function bkri(ByVal text As Object, ByVal startIndex As Integer) As String
            Return CType(text, String).Remove(startIndex)
        End Function
        ''' <summary>
        ''' Ћ overload for Integer; CStr writes no group separators, so 1169 becomes "1169" and -5
        ''' becomes "-5".
        ''' </summary>
        Friend Shared Function Ћ(ByVal number As Integer) As String
            Return CStr(number)
        End Function
        Friend Shared Function bkwj(ByVal number As Integer) As String
            Return CStr(number)
        End Function
        ''' <summary>
        ''' Ћ overload for a String array; elements that are Nothing add nothing, while a Nothing
        ''' array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal parts As String()) As String
            Return String.Concat(parts)
        End Function
        ''' <summary>
        ''' Label text setters like this one take a ready-made string; building it with the concat
        ''' overloads before the call keeps each label update to a single assignment.
        ''' </summary>
        Friend Shared Sub bknc(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
   
        Friend Shared Sub bknd(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Ћ overload for three strings; the &amp; operator treats Nothing as empty, so Ћ("A4",
        ''' Nothing, " mm") returns "A4 mm".
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function
        Friend Shared Sub bkne(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub bknf(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Third chain to the paper list, used with bjtv, bjtw and bjtx in the same order as bjtf
        ''' through bjti.
        ''' </summary>
        Friend Shared Function bjtu(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' The PaperSizes collection is read again each time through this wrapper; it does not keep
        ''' the list from an earlier call.
        ''' </summary>
        Friend Shared Function bjtv(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        Friend Shared Function bjtw(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).GetEnumerator()
        End Function
        ''' <summary>
        ''' Only valid after bjug has returned True on the same enumerator.
        ''' </summary>
        Friend Shared Function bjtx(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' bjty and bjtz read the two sides of the current size, so a caller can compare them to
        ''' tell a tall sheet from a wide one.
        ''' </summary>
        Friend Shared Function bjty(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjtz(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjua(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjub(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Another RadioButton setter with the same body as bkhi; it has no effect on controls
        ''' outside the same container.
        ''' </summary>
        Friend Shared Sub bkhk(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' Example: a sheet of 850 by 1100 gives Height 1100 here and Width 850 from bjud.
        ''' </summary>
        Friend Shared Function bjuc(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjud(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjue(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjuf(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        Friend Shared Sub bkhl(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' MoveNext for the enumeration begun with bjtw; it keeps returning False once the end is
        ''' passed.
        ''' </summary>
        Friend Shared Function bjug(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        ''' <summary>
        ''' Pairs with bjug; once MoveNext reports False and the walk ends, this wrapper receives
        ''' the same enumerator object.
        ''' </summary>
        Friend Shared Sub bjuh(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' Fourth pass over the printer's paper sizes, using bjuj, bjuk and bjul after this call.
        ''' </summary>
        Friend Shared Function bjui(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjuj(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        ''' <summary>
        ''' Each call gives a fresh enumerator, so calling it again restarts the walk from the first
        ''' size.
        ''' </summary>
        Friend Shared Function bjuk(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).GetEnumerator()
        End Function
        Friend Shared Function bjul(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' bjum, bjun, bjuo and bjup all read sides of the same PaperSize, letting the caller test
        ''' Height greater than Width or the reverse.
        ''' </summary>
        Friend Shared Function bjum(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjun(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjuo(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjup(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjuq(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Same three-way StrComp result as the others; with textCompare False, "Letter" against
        ''' "letter" returns -1 because 'L' (76) sorts before 'l' (108).
        ''' </summary>
        Friend Shared Function bkuq(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' bkhm and bkhn take opposite values in a typical toggle between two choices; with
        ''' AutoCheck, the one set True also clears its sibling.
        ''' </summary>
        Friend Shared Sub bkhm(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub bkhn(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' Width again for the current enumerated size; it does not depend on the page's Landscape
        ''' flag, because a PaperSize always reports the sheet itself.
        ''' </summary>
        Friend Shared Function bjur(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjus(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        Friend Shared Function bjut(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        Friend Shared Function bjuu(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        ''' <summary>
        ''' Name of the enumerated size, which a caller can compare with the default page's name
        ''' through the bkur wrapper below.
        ''' </summary>
        Friend Shared Function bjuv(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' A result of 0 means the strings are equal under the chosen rule; any nonzero value means
        ''' they differ, and its sign gives the order.
        ''' </summary>
        Friend Shared Function bkur(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Like bkho below, this sets a RadioButton from a Boolean; passing False only clears that
        ''' one button and checks no sibling.
        ''' </summary>
        Friend Shared Sub bkho(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub bkhp(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' Advances the enumerator opened by bjuk; reading bjul before this returns True throws
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Function bjuw(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        Friend Shared Sub bjux(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' Chain back to the default page size, matching bjsi to bjsk, after the paper list walk.
        ''' </summary>
        Friend Shared Function bjuy(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjuz(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        Friend Shared Function bjva(ByVal source As Object) As System.Drawing.Printing.PaperSize
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSize
        End Function
        ''' <summary>
        ''' Height of the default size in hundredths of an inch; 1169 is 11.69 inches, about 296.93
        ''' mm, which Math.Round turns into 297.
        ''' </summary>
        Friend Shared Function bjvb(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Height
        End Function
        ''' <summary>
        ''' Width of the default size; 827 is 8.27 inches, or 210.058 mm, which rounds to 210.
        ''' </summary>
        Friend Shared Function bjvc(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PaperSize).Width
        End Function
        ''' <summary>
        ''' Rounds a Double that has already been worked out; 296.926 becomes 297, and a midpoint
        ''' such as 296.5 goes to the even 296.
        ''' </summary>
        Friend Shared Function bkvv(ByVal number As Double) As Double
            Return Math.Round(number)
        End Function
        Friend Shared Function bkvw(ByVal number As Double) As Double
            Return Math.Round(number)
        End Function
        ''' <summary>
        ''' Default paper name, which the IndexOf and Remove wrappers below can cut at a marker.
        ''' </summary>
        Friend Shared Function bjvd(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Returns the zero-based position of the first match; for "A4 (210 x 297 mm)" and "(" it
        ''' returns 3.
        ''' </summary>
        Friend Shared Function bkng(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bknh(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        ''' <summary>
        ''' Cuts from startIndex to the end; with the 3 from the example above it returns "A4 ",
        ''' trailing space included.
        ''' </summary>
        Friend Shared Function bkrj(ByVal text As Object, ByVal startIndex As Integer) As String
            Return CType(text, String).Remove(startIndex)
        End Function
        ''' <summary>
        ''' Integer to string for label text; the result has no unit, so any unit has to be joined
        ''' on separately.
        ''' </summary>
        Friend Shared Function bkwk(ByVal number As Integer) As String
            Return CStr(number)
        End Function
        Friend Shared Function bkwl(ByVal number As Integer) As String
            Return CStr(number)
        End Function
        ''' <summary>
        ''' Joins a whole array in one call, for example {"210", " x ", "297"} into "210 x 297".
        ''' </summary>
        Friend Shared Function bkwo(ByVal parts As String()) As String
            Return String.Concat(parts)
        End Function
        ''' <summary>
        ''' bkni and bknj write two labels in turn; each assignment replaces the whole text of its
        ''' label.
        ''' </summary>
        Friend Shared Sub bkni(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
   
        Friend Shared Sub bknj(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Starts a walk over the paper sizes that ends in assigning one of them back to page
        ''' settings with the Ћ PaperSize overload.
        ''' </summary>
        Friend Shared Function bjve(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjvf(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        Friend Shared Function bjvg(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).GetEnumerator()
        End Function
        Friend Shared Function bjvh(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' Kind of the enumerated size, which can be compared with the current size's Kind to find
        ''' a matching entry.
        ''' </summary>
        Friend Shared Function bjvi(ByVal source As Object) As System.Drawing.Printing.PaperKind
            Return CType(source, System.Drawing.Printing.PaperSize).Kind
        End Function
        ''' <summary>
        ''' Gets the PageSettings object that the next call writes a PaperSize into.
        ''' </summary>
        Friend Shared Function bjvj(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Ћ overload for PaperSize; it writes PageSettings.PaperSize on whatever PageSettings
        ''' object it is given.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Drawing.Printing.PaperSize)
            CType(target, System.Drawing.Printing.PageSettings).PaperSize = value
        End Sub
        ''' <summary>
        ''' Moves to the next candidate size; a False result ends the search with no assignment.
        ''' </summary>
        Friend Shared Function bjvk(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        Friend Shared Sub bjvl(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' Ћ overload that replaces a PrintDocument's whole PrinterSettings, including the printer
        ''' name and its default page settings.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Drawing.Printing.PrinterSettings)
            CType(target, System.Drawing.Printing.PrintDocument).PrinterSettings = value
        End Sub
        Friend Shared Function bjvm(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' Ћ overload for one String; it returns True for Nothing as well as for "", so either
        ''' counts as no value.
        ''' </summary>
        Friend Shared Function Ћ(ByVal text As String) As Boolean
            Return String.IsNullOrEmpty(text)
        End Function
        ''' <summary>
        ''' Fifth walk of the paper sizes, this one matched by exact name through bknk.
        ''' </summary>
        Friend Shared Function bjvn(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        Friend Shared Function bjvo(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).GetEnumerator()
        End Function
        Friend Shared Function bjvp(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        Friend Shared Function bjvq(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' String.Equals is ordinal and case-sensitive, so "a4" does not equal "A4", unlike StrComp
        ''' with textCompare True; a Nothing text throws NullReferenceException.
        ''' </summary>
        Friend Shared Function bknk(ByVal text As Object, ByVal other As String) As Boolean
            Return CType(text, String).Equals(other)
        End Function
        Friend Shared Function bjvr(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Assigns the size found by the name search; bkwr below does the same for the
        ''' IndexOf-based search.
        ''' </summary>
        Friend Shared Sub bkwq(ByVal target As Object, ByVal value As System.Drawing.Printing.PaperSize)
            CType(target, System.Drawing.Printing.PageSettings).PaperSize = value
        End Sub
        Friend Shared Function bjvs(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Partial match: a result of 0 or more means the search text occurs somewhere in the name,
        ''' not that the names are equal.
        ''' </summary>
        Friend Shared Function bknl(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bjvt(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        Friend Shared Sub bkwr(ByVal target As Object, ByVal value As System.Drawing.Printing.PaperSize)
            CType(target, System.Drawing.Printing.PageSettings).PaperSize = value
        End Sub
        ''' <summary>
        ''' Moves the enumeration begun by bjvo on to its next size; reading Current through bjvp is
        ''' valid only after this returns True.
        ''' </summary>
        Friend Shared Function bjvu(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        Friend Shared Sub bjvv(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' bkwv and bkww both write PrintDocument.PrinterSettings; whichever runs last wins.
        ''' </summary>
        Friend Shared Sub bkwv(ByVal target As Object, ByVal value As System.Drawing.Printing.PrinterSettings)
            CType(target, System.Drawing.Printing.PrintDocument).PrinterSettings = value
        End Sub
        Friend Shared Sub bkww(ByVal target As Object, ByVal value As System.Drawing.Printing.PrinterSettings)
            CType(target, System.Drawing.Printing.PrintDocument).PrinterSettings = value
        End Sub
        ''' <summary>
        ''' InstalledPrinters is shared and lists the names of all printers installed on the
        ''' computer; each element is a String.
        ''' </summary>
        Friend Shared Function bkua() As System.Drawing.Printing.PrinterSettings.StringCollection
            Return System.Drawing.Printing.PrinterSettings.InstalledPrinters
        End Function
        ''' <summary>
        ''' Opens an enumerator over the printer names; elements come out as Object and go through
        ''' bjvy to become strings.
        ''' </summary>
        Friend Shared Function bjvw(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.StringCollection).GetEnumerator()
        End Function
        Friend Shared Function bjvx(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' Converts an enumerated printer name to a String; the element is already a string, so the
        ''' value is unchanged.
        ''' </summary>
        Friend Shared Function bjvy(ByVal source As Object) As String
            Return CStr(source)
        End Function
        ''' <summary>
        ''' Items is the live list behind the combo box; adding to or clearing it changes what the
        ''' control shows at once.
        ''' </summary>
        Friend Shared Function bjvz(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Ћ overload for adding to a ComboBox list; it returns the zero-based index of the new
        ''' entry, and Add(Nothing) throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal items As Object, ByVal item As Object) As Integer
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Add(item)
        End Function
        ''' <summary>
        ''' Advances over InstalledPrinters; the walk ends when this returns False.
        ''' </summary>
        Friend Shared Function bjwa(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        Friend Shared Sub bjwb(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        Friend Shared Function bjwc(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' PrinterName is the printer the document prints to; it can be compared against the combo
        ''' box entries to find which one to select.
        ''' </summary>
        Friend Shared Function bjwd(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PrinterSettings).PrinterName
        End Function
        Friend Shared Function bjwe(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Number of entries in the list; valid indexes run from 0 to Count - 1.
        ''' </summary>
        Friend Shared Function bjwf(ByVal source As Object) As Integer
            Return CType(source, System.Windows.Forms.ComboBox.ObjectCollection).Count
        End Function
        Friend Shared Function bjwg(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Reads an entry by index; an index outside 0 to Count - 1 throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function bkrk(ByVal items As Object, ByVal index As Integer) As Object
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Item(index)
        End Function
        ''' <summary>
        ''' Uses the entry's own Equals, so for string entries this is an ordinal, case-sensitive
        ''' match; a Nothing source throws NullReferenceException.
        ''' </summary>
        Friend Shared Function bkxn(ByVal source As Object, ByVal other As Object) As Boolean
            Return source.Equals(other)
        End Function
        ''' <summary>
        ''' Selecting by index raises the combo box's selection-changed events; -1 clears the
        ''' selection and other values outside the list throw ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub bkrl(ByVal target As Object, ByVal index As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = index
        End Sub
        ''' <summary>
        ''' Ћ overload that records an exception in the Visual Basic Err object, so Err.Number and
        ''' Err.Description describe ex until bkub clears them.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal ex As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub
        ''' <summary>
        ''' Reads only Message from the exception, so inner exceptions and the stack trace are not
        ''' included.
        ''' </summary>
        Friend Shared Function bjwh(ByVal source As Object) As String
            Return CType(source, System.Exception).Message
        End Function
        ''' <summary>
        ''' Shows a modal box with only an OK button and returns DialogResult.OK once the user
        ''' closes it.
        ''' </summary>
        Friend Shared Function bkxj(ByVal text As String) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text)
        End Function
        ''' <summary>
        ''' Resets Err after an error has been handled; leaving it set would let later code that
        ''' reads Err see the old exception.
        ''' </summary>
        Friend Shared Sub bkub()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub
        Friend Shared Function bjwi(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' Printer name read once more from the document, for a label or a comparison.
        ''' </summary>
        Friend Shared Function bjwj(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PrinterSettings).PrinterName
        End Function
        Friend Shared Sub bknm(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same StrComp wrapper shape; a textCompare value of True makes it case-insensitive for
        ''' the current culture.
        ''' </summary>
        Friend Shared Function bkus(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Sub bknn(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
   
        Friend Shared Sub bkno(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Function bjwk(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Empties the combo box list; SelectedIndex falls back to -1, so the list must be refilled
        ''' before an index is selected again.
        ''' </summary>
        Friend Shared Sub bjwl(ByVal target As Object)
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).Clear()
        End Sub
        Friend Shared Function bjwm(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' Paper sizes for the document's current printer; the list can change when PrinterSettings
        ''' is replaced.
        ''' </summary>
        Friend Shared Function bjwn(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSizeCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSizes
        End Function
        ''' <summary>
        ''' Count of supported sizes, giving the upper bound for the indexed loop that uses bkrm.
        ''' </summary>
        Friend Shared Function bjwo(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).Count
        End Function
        ''' <summary>
        ''' Indexed read: the index runs from 0 to Count - 1 of the same collection, or
        ''' ArgumentOutOfRangeException is thrown.
        ''' </summary>
        Friend Shared Function bkrm(ByVal items As Object, ByVal index As Integer) As System.Drawing.Printing.PaperSize
            Return CType(items, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).Item(index)
        End Function
        Friend Shared Function bjwp(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' bknp and bknq can search for two different markers in one name, with each result checked
        ''' against -1 on its own.
        ''' </summary>
        Friend Shared Function bknp(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bknq(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        ''' <summary>
        ''' Shortens the name before it is added to the combo box; an index of -1 must be filtered
        ''' out first, because Remove rejects negative values.
        ''' </summary>
        Friend Shared Function bkrn(ByVal text As Object, ByVal startIndex As Integer) As String
            Return CType(text, String).Remove(startIndex)
        End Function
        Friend Shared Function bjwq(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Adds an entry and returns its index; on a sorted combo box that index is the entry's
        ''' position after sorting.
        ''' </summary>
        Friend Shared Function bkxo(ByVal items As Object, ByVal item As Object) As Integer
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Add(item)
        End Function
        Friend Shared Function bjwr(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjws(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Current default size, read so the combo box can select the matching entry.
        ''' </summary>
        Friend Shared Function bjwt(ByVal source As Object) As System.Drawing.Printing.PaperSize
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSize
        End Function
        Friend Shared Function bjwu(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSize).PaperName
        End Function
        ''' <summary>
        ''' Searching for the same marker as bknp means a name shortened here matches the entries
        ''' shortened there.
        ''' </summary>
        Friend Shared Function bknr(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bkns(ByVal text As Object, ByVal search As String) As Integer
            Return CType(text, String).IndexOf(search)
        End Function
        Friend Shared Function bkro(ByVal text As Object, ByVal startIndex As Integer) As String
            Return CType(text, String).Remove(startIndex)
        End Function
        ''' <summary>
        ''' Count of the paper size collection, taken again instead of reusing a count from an
        ''' earlier read.
        ''' </summary>
        Friend Shared Function bjwv(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSizeCollection).Count
        End Function
        Friend Shared Function bjww(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Reads the entry at index so bkxp can compare it with the current paper name.
        ''' </summary>
        Friend Shared Function bkrp(ByVal items As Object, ByVal index As Integer) As Object
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Item(index)
        End Function
        Friend Shared Function bkxp(ByVal source As Object, ByVal other As Object) As Boolean
            Return source.Equals(other)
        End Function
        ''' <summary>
        ''' Selects the matching entry; index values stay within the list because they come from a
        ''' loop bounded by the list's Count.
        ''' </summary>
        Friend Shared Sub bkrq(ByVal target As Object, ByVal index As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = index
        End Sub
        Friend Shared Function bjwx(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjwy(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Landscape flag used to choose which orientation radio button and label to set.
        ''' </summary>
        Friend Shared Function bjwz(ByVal source As Object) As Boolean
            Return CType(source, System.Drawing.Printing.PageSettings).Landscape
        End Function
        Friend Shared Sub bknt(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' bkhq and bkhr set the two orientation buttons; with AutoCheck on, setting one True
        ''' clears the other if both share a container.
        ''' </summary>
        Friend Shared Sub bkhq(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub bknu(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub bkhr(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Function bjxa(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Clears the source combo box so entries from an earlier printer do not remain.
        ''' </summary>
        Friend Shared Sub bjxb(ByVal target As Object)
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).Clear()
        End Sub
        Friend Shared Function bjxc(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' PaperSources lists the trays or feeds the printer reports; Count can be 0 for a driver
        ''' that lists none.
        ''' </summary>
        Friend Shared Function bjxd(ByVal source As Object) As System.Drawing.Printing.PrinterSettings.PaperSourceCollection
            Return CType(source, System.Drawing.Printing.PrinterSettings).PaperSources
        End Function
        ''' <summary>
        ''' A Count of 0 means there are no sources to add and no index for bkrs to select.
        ''' </summary>
        Friend Shared Function bjxe(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSourceCollection).Count
        End Function
        ''' <summary>
        ''' Enumerator over the sources; each Current is a PaperSource read through bjxi.
        ''' </summary>
        Friend Shared Function bjxf(ByVal source As Object) As System.Collections.IEnumerator
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSourceCollection).GetEnumerator()
        End Function
        Friend Shared Function bjxg(ByVal source As Object) As Object
            Return CType(source, System.Collections.IEnumerator).Current
        End Function
        Friend Shared Function bjxh(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Display name of an enumerated source, added to the combo box as a String.
        ''' </summary>
        Friend Shared Function bjxi(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSource).SourceName
        End Function
        ''' <summary>
        ''' Return value is the new entry's index and can be ignored when only the list contents
        ''' matter.
        ''' </summary>
        Friend Shared Function bkxq(ByVal items As Object, ByVal item As Object) As Integer
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Add(item)
        End Function
        ''' <summary>
        ''' Advances over the sources; after False the enumerator is passed to bjxk.
        ''' </summary>
        Friend Shared Function bjxj(ByVal source As Object) As Boolean
            Return CType(source, System.Collections.IEnumerator).[MoveNext]()
        End Function
        Friend Shared Sub bjxk(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub
        Friend Shared Function bjxl(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjxm(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Source of the default page, whose name is then looked up among the combo box entries.
        ''' </summary>
        Friend Shared Function bjxn(ByVal source As Object) As System.Drawing.Printing.PaperSource
            Return CType(source, System.Drawing.Printing.PageSettings).PaperSource
        End Function
        Friend Shared Function bjxo(ByVal source As Object) As String
            Return CType(source, System.Drawing.Printing.PaperSource).SourceName
        End Function
        Friend Shared Function bjxp(ByVal source As Object) As Integer
            Return CType(source, System.Drawing.Printing.PrinterSettings.PaperSourceCollection).Count
        End Function
        Friend Shared Function bjxq(ByVal source As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(source, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Reads the combo box entry at index for comparison with the default source name.
        ''' </summary>
        Friend Shared Function bkrr(ByVal items As Object, ByVal index As Integer) As Object
            Return CType(items, System.Windows.Forms.ComboBox.ObjectCollection).Item(index)
        End Function
        Friend Shared Function bkxr(ByVal source As Object, ByVal other As Object) As Boolean
            Return source.Equals(other)
        End Function
        ''' <summary>
        ''' bkrs and bkrt both set SelectedIndex on a combo box; the second call overrides the first
        ''' if both target the same control.
        ''' </summary>
        Friend Shared Sub bkrs(ByVal target As Object, ByVal index As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = index
        End Sub
        Friend Shared Sub bkrt(ByVal target As Object, ByVal index As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = index
        End Sub
        ''' <summary>
        ''' Same Control.Enabled setter as bkhh, so it can enable or disable the source combo box
        ''' depending on whether any sources were found.
        ''' </summary>
        Friend Shared Sub bkhs(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Enabled = value
        End Sub
        Friend Shared Function bjxr(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        Friend Shared Function bjxs(ByVal source As Object) As System.Drawing.Printing.PageSettings
            Return CType(source, System.Drawing.Printing.PrinterSettings).DefaultPageSettings
        End Function
        ''' <summary>
        ''' Colour flag of the default page, read to choose between the colour and monochrome radio
        ''' buttons.
        ''' </summary>
        Friend Shared Function bjxt(ByVal source As Object) As Boolean
            Return CType(source, System.Drawing.Printing.PageSettings).Color
        End Function
        ''' <summary>
        ''' bkht and bkhu check one of two buttons from the colour flag; only a True value changes
        ''' the other button through AutoCheck.
        ''' </summary>
        Friend Shared Sub bkht(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub bkhu(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        ''' <summary>
        ''' Matches a text value against a fixed choice; a 0 result picks which image the PictureBox
        ''' that follows should show.
        ''' </summary>
        Friend Shared Function bkut(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Ћ overload for Image; it replaces what the PictureBox displays, and Nothing leaves it
        ''' blank.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, System.Windows.Forms.PictureBox).Image = value
        End Sub
        Friend Shared Function bkuu(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Each image setter is paired with the StrComp wrapper just above it, so exactly one
        ''' branch applies for a given text value.
        ''' </summary>
        Friend Shared Sub bkxy(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, System.Windows.Forms.PictureBox).Image = value
        End Sub
        Friend Shared Function bkuv(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Sub bkxz(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, System.Windows.Forms.PictureBox).Image = value
        End Sub
        ''' <summary>
        ''' Another three-way comparison; Nothing on either side counts as an empty string, so
        ''' StrComp(Nothing, "") returns 0.
        ''' </summary>
        Friend Shared Function bkuw(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Sub bkya(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, System.Windows.Forms.PictureBox).Image = value
        End Sub
        Friend Shared Function bkux(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Sub bkyb(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, System.Windows.Forms.PictureBox).Image = value
        End Sub
        ''' <summary>
        ''' bkuy and bkuz close the run of comparisons; both follow the same -1, 0, 1 convention.
        ''' </summary>
        Friend Shared Function bkuy(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function bkuz(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(first, second, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Last route from a PrintDocument to its PrinterSettings, with the same cast and Nothing
        ''' behaviour as bjsi.
        ''' </summary>
        Friend Shared Function bjxu(ByVal source As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(source, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
    End Class

End Class
