' Gathers shared one-statement helpers, nested in FormPrint, that take loosely typed Object
' arguments, cast them to a concrete Windows Forms or System.Drawing.Printing type, and then read
' a property, assign one, or call one method. The printing helpers chain from a PrintDocument to
' its PrinterSettings, then to a PageSettings, and on to PaperSize, PaperSource and Margins. Other
' helpers read combo box selections, radio buttons and control names, and drive labels, timers,
' forms, message boxes, the registry, StrComp and string concatenation. Collections of paper
' sizes, paper sources and installed printers are walked through IEnumerator helpers, which must
' be used in the order GetEnumerator, MoveNext, Current and finally Dispose. Many names share an
' identical body (bjxv, bjxx, bjxz and bjyb all return ComboBox.SelectedItem), so editing one
' leaves its twins unchanged, and a wrong runtime type in any CType or DirectCast raises
' InvalidCastException instead of returning Nothing.
Imports Peaks.FilePath
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Threading

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    Partial Friend Class Ҳ

        ''' <summary>
        ''' Reads ComboBox.SelectedItem, which is Nothing while no item is selected; the result
        ''' stays typed Object, and CStr helpers such as bjxw turn it into text.
        ''' </summary>
        Shared Function bjxv(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        ''' <summary>
        ''' Converts with Visual Basic CStr rules rather than ToString, so a boxed Integer 827
        ''' becomes "827" and a boxed True becomes "True"; an object with no string conversion
        ''' raises InvalidCastException.
        ''' </summary>
        Shared Function bjxw(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        ''' <summary>
        ''' Assigning a name that is not an installed printer does not throw here;
        ''' PrinterSettings.IsValid then reports False, and a later Print through these settings
        ''' fails with InvalidPrinterException.
        ''' </summary>
        Shared Sub bknv(ByVal obj As Object, ByVal value As String)

            CType(obj, Printing.PrinterSettings).PrinterName = value

        End Sub

        ''' <summary>
        ''' Replaces the PrinterSettings the PrintDocument prints with, which selects the target
        ''' printer for the next Print call made through bkdc.
        ''' </summary>
        Shared Sub bkwx(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        ''' <summary>
        ''' Behaves exactly like bjxv and returns Nothing when no item is selected.
        ''' </summary>
        Shared Function bjxx(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        ''' <summary>
        ''' Identity helper that hands back the same reference it received without casting, so it
        ''' accepts Nothing and any type.
        ''' </summary>
        Shared Function bjxy(ByVal obj As Object) As Object

            Return obj

        End Function

        ''' <summary>
        ''' DirectCast accepts only a real String, so a boxed non-string raises InvalidCastException
        ''' and Nothing raises NullReferenceException on the Equals call; the comparison is ordinal
        ''' and case-sensitive, so "A4" against "a4" gives False, and an other that is not a String
        ''' also gives False.
        ''' </summary>
        Shared Function bkxs(ByVal obj As Object, ByVal other As Object) As Boolean

            Return DirectCast(obj, String).Equals(other)

        End Function

        ''' <summary>
        ''' Disabling a container also makes its child controls unresponsive, because Enabled is
        ''' inherited down the control tree.
        ''' </summary>
        Shared Sub bkhv(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        ''' <summary>
        ''' A further copy of the SelectedItem read in bjxv.
        ''' </summary>
        Shared Function bjxz(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        ''' <summary>
        ''' Same CStr conversion as bjxw.
        ''' </summary>
        Shared Function bjya(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bjyb(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bjyc(ByVal obj As Object) As Object

            Return obj

        End Function

        ''' <summary>
        ''' Same ordinal, case-sensitive String.Equals comparison as bkxs.
        ''' </summary>
        Shared Function bkxt(ByVal obj As Object, ByVal other As Object) As Boolean

            Return DirectCast(obj, String).Equals(other)

        End Function

        Shared Sub bkhw(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        ''' <summary>
        ''' First link of the chain that goes from PrintDocument to PrinterSettings to
        ''' DefaultPageSettings to PaperSize; bjye, bjyf and bjyg complete it to reach the paper
        ''' height.
        ''' </summary>
        Shared Function bjyd(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        ''' <summary>
        ''' Gives the printer's default page setup, which is a different property from the
        ''' PrintDocument.DefaultPageSettings returned by bjzz and bkac.
        ''' </summary>
        Shared Function bjye(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        ''' <summary>
        ''' PaperSize of the page setup, whose Height and Width are read by bjyg and bjyk.
        ''' </summary>
        Shared Function bjyf(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        ''' <summary>
        ''' Height is in hundredths of an inch, so an A4 sheet reports about 1169 and a Letter sheet
        ''' 1100; the value ignores Landscape, which only affects the page Bounds.
        ''' </summary>
        Shared Function bjyg(ByVal obj As Object) As Integer

            Return CType(obj, Printing.PaperSize).Height

        End Function

        ''' <summary>
        ''' Start of the second chain, which ends in bjyk for the paper width.
        ''' </summary>
        Shared Function bjyh(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bjyi(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjyj(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        ''' <summary>
        ''' Width in hundredths of an inch, for example 827 for A4 and 850 for Letter.
        ''' </summary>
        Shared Function bjyk(ByVal obj As Object) As Integer

            Return CType(obj, Printing.PaperSize).Width

        End Function

        ''' <summary>
        ''' Math.Round with one argument rounds midpoints to the even neighbour, so 2.5 gives 2 and
        ''' 3.5 gives 4; as a worked case, 827 hundredths times 0.254 is 210.058 mm, which rounds to
        ''' 210.
        ''' </summary>
        Shared Function bkvx(ByVal value As Double) As Double

            Return Math.Round(value)

        End Function

        ''' <summary>
        ''' Identical to bkvx; for instance 1169 times 0.254 gives 296.926, which rounds to 297.
        ''' </summary>
        Shared Function bkvy(ByVal value As Double) As Double

            Return Math.Round(value)

        End Function

        ''' <summary>
        ''' CStr of an Integer adds no grouping separators, so 1169 becomes "1169".
        ''' </summary>
        Shared Function bkwm(ByVal value As Integer) As String

            Return CStr(value)

        End Function

        Shared Function bkwn(ByVal value As Integer) As String

            Return CStr(value)

        End Function

        ''' <summary>
        ''' Joins the array in order, treating Nothing elements as empty; a Nothing array raises
        ''' ArgumentNullException. For {"210", " x ", "297"} the result is "210 x 297".
        ''' </summary>
        Shared Function bkwp(ByVal values() As String) As String

            Return String.Concat(values)

        End Function

        ''' <summary>
        ''' Setting Label.Text only schedules a repaint for the next paint cycle; bkdj forces
        ''' pending painting to happen immediately.
        ''' </summary>
        Shared Sub bknw(ByVal obj As Object, ByVal value As String)

            CType(obj, Windows.Forms.Label).Text = value

        End Sub

        ''' <summary>
        ''' Checked of a RadioButton; with AutoCheck on, only one button per container group is
        ''' checked at a time.
        ''' </summary>
        Shared Function bjyl(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        Shared Function bjym(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        ''' <summary>
        ''' Page setup reached through bjym, which is the kind of object bkhx writes Landscape into.
        ''' </summary>
        Shared Function bjyn(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjyo(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        ''' <summary>
        ''' Setting Landscape leaves PaperSize unchanged; only the orientation-dependent Bounds and
        ''' the printed page rotate.
        ''' </summary>
        Shared Sub bkhx(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Landscape = value

        End Sub

        Shared Function bjyp(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        Shared Sub bknx(ByVal obj As Object, ByVal value As String)

            CType(obj, Windows.Forms.Label).Text = value

        End Sub

        ''' <summary>
        ''' Another PrintDocument.PrinterSettings setter with the same effect as bkwx.
        ''' </summary>
        Shared Sub bkwy(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Function bjyq(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        Shared Sub bkhy(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        Shared Function bjyr(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bjys(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bjyt(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        ''' <summary>
        ''' True for Nothing and for "", but False for " " because whitespace is not trimmed.
        ''' </summary>
        Shared Function bkxk(ByVal value As String) As Boolean

            Return String.IsNullOrEmpty(value)

        End Function

        ''' <summary>
        ''' Paper sources, or trays, as reported by the printer driver for the current PrinterName;
        ''' the collection can be empty.
        ''' </summary>
        Shared Function bjyu(ByVal obj As Object) As Printing.PrinterSettings.PaperSourceCollection

            Return CType(obj, Printing.PrinterSettings).PaperSources

        End Function

        ''' <summary>
        ''' The enumerator starts before the first element, so bjyz (MoveNext) must run before bjyw
        ''' (Current) reads anything.
        ''' </summary>
        Shared Function bjyv(ByVal obj As Object) As System.Collections.IEnumerator

            Return CType(obj, Printing.PrinterSettings.PaperSourceCollection).GetEnumerator

        End Function

        ''' <summary>
        ''' Current is typed Object, and bjyx casts it to PaperSource; it is not valid to read
        ''' before the first MoveNext or after MoveNext has returned False.
        ''' </summary>
        Shared Function bjyw(ByVal obj As Object) As Object

            Return CType(obj, System.Collections.IEnumerator).Current

        End Function

        ''' <summary>
        ''' SourceName is the driver's display text for the tray, so it differs between printers;
        ''' bkny can search it for a substring.
        ''' </summary>
        Shared Function bjyx(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSource).SourceName

        End Function

        ''' <summary>
        ''' String.IndexOf(String) is culture-sensitive and case-sensitive. It returns the
        ''' zero-based position or -1, gives 0 for an empty search value, and raises
        ''' ArgumentNullException for Nothing. For example, "Tray 2".IndexOf("2") returns 5.
        ''' </summary>
        Shared Function bkny(ByVal obj As Object, ByVal value As String) As Integer

            Return DirectCast(obj, String).IndexOf(value)

        End Function

        Shared Function bjyy(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        ''' <summary>
        ''' One of five overloads named Ћ, and this one assigns a PaperSource; the compiler chooses
        ''' among them by the static argument types, so a second argument typed as Margins or
        ''' Boolean binds to a different overload.
        ''' </summary>
        Shared Sub Ћ(ByVal obj As Object, ByVal value As Printing.PaperSource)

            CType(obj, Printing.PageSettings).PaperSource = value

        End Sub

        ''' <summary>
        ''' Returns False once the last element has been passed, which ends the loop; the collection
        ''' must not change while the enumerator is in use.
        ''' </summary>
        Shared Function bjyz(ByVal obj As Object) As Boolean

            Return CType(obj, System.Collections.IEnumerator).MoveNext

        End Function

        ''' <summary>
        ''' The CType to IDisposable raises InvalidCastException if the enumerator does not
        ''' implement IDisposable, so only such enumerators may be passed here.
        ''' </summary>
        Shared Sub bjza(ByVal obj As Object)

            CType(obj, IDisposable).Dispose()

        End Sub

        ''' <summary>
        ''' Same PrinterSettings assignment as bkwx.
        ''' </summary>
        Shared Sub bkwz(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Sub bkxa(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Function bjzb(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bjzc(ByVal obj As Object) As Object

            Return obj

        End Function

        Shared Function bkxu(ByVal obj As Object, ByVal other As Object) As Boolean

            Return DirectCast(obj, String).Equals(other)

        End Function

        Shared Sub bkhz(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        Shared Function bjzd(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        Shared Function bjze(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bjzf(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjzg(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        ''' <summary>
        ''' Setting Color to False asks for monochrome output through this page setup; True asks for
        ''' colour.
        ''' </summary>
        Shared Sub bkia(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Color = value

        End Sub

        Shared Sub bkxb(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Function bjzh(ByVal obj As Object) As Boolean

            Return CType(obj, Windows.Forms.RadioButton).Checked

        End Function

        Shared Sub bkib(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        ''' <summary>
        ''' Control.Name is the name assigned in the designer, or "" for a control created in code
        ''' without one.
        ''' </summary>
        Shared Function bjzi(ByVal obj As Object) As String

            Return CType(obj, Windows.Forms.Control).Name

        End Function

        ''' <summary>
        ''' Same Name read as bjzi.
        ''' </summary>
        Shared Function bjzj(ByVal obj As Object) As String

            Return CType(obj, Windows.Forms.Control).Name

        End Function

        ''' <summary>
        ''' StrComp returns -1, 0 or 1 and treats Nothing as "". With textCompare True it ignores
        ''' case under the current culture, so ("btnOk", "BTNOK") gives 0. Binary mode compares
        ''' character codes and gives 1 here, because 'b' (98) sorts after 'B' (66).
        ''' </summary>
        Shared Function bkva(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        ''' <summary>
        ''' Hiding a control also hides its children, and Visible reads back False while any parent
        ''' is hidden, even after True is assigned.
        ''' </summary>
        Shared Sub bkic(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Visible = value

        End Sub

        Shared Sub bkid(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Visible = value

        End Sub

        Shared Function bjzk(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        ''' <summary>
        ''' Name of the printer these settings target; a freshly created PrinterSettings reports the
        ''' system default printer.
        ''' </summary>
        Shared Function bjzl(ByVal obj As Object) As String

            Return CType(obj, Printing.PrinterSettings).PrinterName

        End Function

        Shared Function bjzm(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjzn(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        ''' <summary>
        ''' PaperName is driver text such as "A4" or "Letter" rather than a fixed key, so
        ''' comparisons against it depend on the installed driver.
        ''' </summary>
        Shared Function bjzo(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSize).PaperName

        End Function

        Shared Function bjzp(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjzq(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Landscape

        End Function

        Shared Function bjzs(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjzt(ByVal obj As Object) As Printing.PaperSource

            Return CType(obj, Printing.PageSettings).PaperSource

        End Function

        ''' <summary>
        ''' SourceName of the tray currently selected in the printer's default page setup.
        ''' </summary>
        Shared Function bjzu(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSource).SourceName

        End Function

        Shared Function bjzv(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bjzw(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Color

        End Function

        ''' <summary>
        ''' Registry.SetValue creates the key if it is missing and picks the value kind from the
        ''' .NET type. An Integer is stored as REG_DWORD and a String as REG_SZ, while other types
        ''' such as Boolean are stored as their text, so True is saved as "True". keyName must begin
        ''' with a root such as HKEY_CURRENT_USER, otherwise ArgumentException is raised.
        ''' </summary>
        Shared Sub bkvk(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)

            Microsoft.Win32.Registry.SetValue(keyName, valueName, value)

        End Sub

        ''' <summary>
        ''' Same registry write as bkvk, with the same value-kind rules.
        ''' </summary>
        Shared Sub bkvl(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)

            Microsoft.Win32.Registry.SetValue(keyName, valueName, value)

        End Sub

        Shared Sub bkvm(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)

            Microsoft.Win32.Registry.SetValue(keyName, valueName, value)

        End Sub

        Shared Sub bkvn(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)

            Microsoft.Win32.Registry.SetValue(keyName, valueName, value)

        End Sub

        Shared Sub bkvo(ByVal keyName As String, ByVal valueName As String, ByVal value As Object)

            Microsoft.Win32.Registry.SetValue(keyName, valueName, value)

        End Sub

        ''' <summary>
        ''' Same StrComp wrapper as bkva: 0 means equal, and a negative result means left sorts
        ''' first.
        ''' </summary>
        Shared Function bkvb(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as "", so Nothing &amp; "Tray" gives "Tray"; this is
        ''' the only Ћ overload that takes two Strings and returns a String.
        ''' </summary>
        Shared Function Ћ(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkvc(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        ''' <summary>
        ''' Same concatenation as the two-String Ћ; Nothing on either side adds nothing.
        ''' </summary>
        Shared Function bkye(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkvd(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkyf(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkve(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkyg(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkvf(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkyh(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkvg(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkyi(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bkvh(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkyj(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Function bjzy(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        ''' <summary>
        ''' PrintDocument.DefaultPageSettings is the page setup the document starts each page with,
        ''' and it is a different property from the printer default read by bjzy.
        ''' </summary>
        Shared Function bjzz(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        Shared Function bkaa(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        ''' <summary>
        ''' Sets the paper size on whichever PageSettings is passed, so the effect depends on
        ''' whether the object came from a PrintDocument (bjzz) or from a PrinterSettings (bkab).
        ''' </summary>
        Shared Sub bkws(ByVal obj As Object, ByVal value As Printing.PaperSize)

            CType(obj, Printing.PageSettings).PaperSize = value

        End Sub

        Shared Function bkab(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkac(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        Shared Function bkad(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Landscape

        End Function

        ''' <summary>
        ''' Same Landscape write as bkhx.
        ''' </summary>
        Shared Sub bkie(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Landscape = value

        End Sub

        Shared Function bkae(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkaf(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        Shared Function bkag(ByVal obj As Object) As Printing.PaperSource

            Return CType(obj, Printing.PageSettings).PaperSource

        End Function

        ''' <summary>
        ''' PaperSource setter that pairs with the bkag getter, just as bkws pairs with bkaa for
        ''' paper sizes.
        ''' </summary>
        Shared Sub bkyc(ByVal obj As Object, ByVal value As Printing.PaperSource)

            CType(obj, Printing.PageSettings).PaperSource = value

        End Sub

        Shared Function bkah(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkai(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        Shared Function bkaj(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Color

        End Function

        Shared Sub bkif(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Color = value

        End Sub

        Shared Function bkak(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkal(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        ''' <summary>
        ''' Margins are in hundredths of an inch, so a value of 100 on each side gives a one-inch
        ''' border.
        ''' </summary>
        Shared Function bkam(ByVal obj As Object) As Printing.Margins

            Return CType(obj, Printing.PageSettings).Margins

        End Function

        ''' <summary>
        ''' Ћ overload for Margins, which binds when the second argument is statically typed as
        ''' Margins.
        ''' </summary>
        Shared Sub Ћ(ByVal obj As Object, ByVal value As Printing.Margins)

            CType(obj, Printing.PageSettings).Margins = value

        End Sub

        Shared Sub bkxc(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Function bkan(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkao(ByVal obj As Object) As String

            Return CType(obj, Printing.PrinterSettings).PrinterName

        End Function

        ''' <summary>
        ''' DirectCast to String makes ToString return the same text; Nothing raises
        ''' NullReferenceException, and a boxed non-string raises InvalidCastException.
        ''' </summary>
        Shared Function bkap(ByVal obj As Object) As String

            Return DirectCast(obj, String).ToString

        End Function

        ''' <summary>
        ''' Registry.GetValue returns Nothing when the key itself does not exist, but returns
        ''' defaultValue when the key exists and only the value name is missing, so absent data can
        ''' arrive in two different forms.
        ''' </summary>
        Shared Function bkvp(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object

            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)

        End Function

        ''' <summary>
        ''' CStr of a registry result; a REG_DWORD comes back as a boxed Integer, so 1 becomes "1",
        ''' while a Nothing result does not pass through the default.
        ''' </summary>
        Shared Function bkaq(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Sub bkig(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        Shared Function bkar(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        ''' <summary>
        ''' Same PrinterName assignment as bknv.
        ''' </summary>
        Shared Sub bknz(ByVal obj As Object, ByVal value As String)

            CType(obj, Printing.PrinterSettings).PrinterName = value

        End Sub

        Shared Function bkas(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        ''' <summary>
        ''' Walks back from a PageSettings to the PrinterSettings it belongs to.
        ''' </summary>
        Shared Function bkat(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PageSettings).PrinterSettings

        End Function

        Shared Function bkau(ByVal obj As Object) As String

            Return CType(obj, Printing.PrinterSettings).PrinterName

        End Function

        Shared Sub bkoa(ByVal obj As Object, ByVal value As String)

            CType(obj, Printing.PrinterSettings).PrinterName = value

        End Sub

        Shared Function bkav(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkaw(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkax(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        Shared Function bkay(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSize).PaperName

        End Function

        ''' <summary>
        ''' Same lookup rules as bkvp: Nothing for a missing key, and defaultValue for a missing
        ''' value name.
        ''' </summary>
        Shared Function bkvq(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object

            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)

        End Function

        Shared Function bkaz(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bkxl(ByVal value As String) As Boolean

            Return String.IsNullOrEmpty(value)

        End Function

        ''' <summary>
        ''' Paper sizes the driver reports for the currently selected printer, so changing
        ''' PrinterName first changes what this returns.
        ''' </summary>
        Shared Function bkba(ByVal obj As Object) As Printing.PrinterSettings.PaperSizeCollection

            Return CType(obj, Printing.PrinterSettings).PaperSizes

        End Function

        Shared Function bkbb(ByVal obj As Object) As System.Collections.IEnumerator

            Return CType(obj, Printing.PrinterSettings.PaperSizeCollection).GetEnumerator

        End Function

        Shared Function bkbc(ByVal obj As Object) As Object

            Return CType(obj, System.Collections.IEnumerator).Current

        End Function

        ''' <summary>
        ''' PaperName of the current element; it can be matched exactly with a StrComp helper such
        ''' as bkvi, or by substring with bkob.
        ''' </summary>
        Shared Function bkbd(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSize).PaperName

        End Function

        ''' <summary>
        ''' A zero result means equal; in text mode "a4" and "A4" match, but in binary mode they do
        ''' not.
        ''' </summary>
        Shared Function bkvi(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        Shared Function bkbe(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Sub bkwt(ByVal obj As Object, ByVal value As Printing.PaperSize)

            CType(obj, Printing.PageSettings).PaperSize = value

        End Sub

        ''' <summary>
        ''' End-of-collection check for a paper size walk started with bkbb.
        ''' </summary>
        Shared Function bkbf(ByVal obj As Object) As Boolean

            Return CType(obj, System.Collections.IEnumerator).MoveNext

        End Function

        ''' <summary>
        ''' Releases the paper size enumerator; the same IDisposable precondition as bjza applies.
        ''' </summary>
        Shared Sub bkbg(ByVal obj As Object)

            CType(obj, IDisposable).Dispose()

        End Sub

        Shared Function bkbh(ByVal obj As Object) As Printing.PrinterSettings.PaperSizeCollection

            Return CType(obj, Printing.PrinterSettings).PaperSizes

        End Function

        Shared Function bkbi(ByVal obj As Object) As System.Collections.IEnumerator

            Return CType(obj, Printing.PrinterSettings.PaperSizeCollection).GetEnumerator

        End Function

        Shared Function bkbj(ByVal obj As Object) As Object

            Return CType(obj, System.Collections.IEnumerator).Current

        End Function

        Shared Function bkbk(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSize).PaperName

        End Function

        ''' <summary>
        ''' Same IndexOf rules as bkny: "Letter Small".IndexOf("Letter") gives 0, and
        ''' "A4".IndexOf("Letter") gives -1.
        ''' </summary>
        Shared Function bkob(ByVal obj As Object, ByVal value As String) As Integer

            Return DirectCast(obj, String).IndexOf(value)

        End Function

        Shared Function bkbl(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Sub bkwu(ByVal obj As Object, ByVal value As Printing.PaperSize)

            CType(obj, Printing.PageSettings).PaperSize = value

        End Sub

        Shared Function bkbm(ByVal obj As Object) As Boolean

            Return CType(obj, System.Collections.IEnumerator).MoveNext

        End Function

        Shared Sub bkbn(ByVal obj As Object)

            CType(obj, IDisposable).Dispose()

        End Sub

        ''' <summary>
        ''' Same GetValue rules as bkvp.
        ''' </summary>
        Shared Function bkvr(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object

            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)

        End Function

        ''' <summary>
        ''' Calls the virtual Equals of obj, so a Nothing obj raises NullReferenceException. A boxed
        ''' Integer 1 equals another boxed Integer 1, but not the string "1" and not a boxed Long 1,
        ''' which matters when comparing raw registry values.
        ''' </summary>
        Shared Function bkxv(ByVal obj As Object, ByVal other As Object) As Boolean

            Return obj.Equals(other)

        End Function

        Shared Function bkbo(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Sub bkih(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Landscape = value

        End Sub

        Shared Function bkbp(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkbq(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkbr(ByVal obj As Object) As Printing.PaperSource

            Return CType(obj, Printing.PageSettings).PaperSource

        End Function

        Shared Function bkbs(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSource).SourceName

        End Function

        Shared Function bkvs(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object

            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)

        End Function

        Shared Function bkbt(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bkxm(ByVal value As String) As Boolean

            Return String.IsNullOrEmpty(value)

        End Function

        Shared Function bkbu(ByVal obj As Object) As Printing.PrinterSettings.PaperSourceCollection

            Return CType(obj, Printing.PrinterSettings).PaperSources

        End Function

        Shared Function bkbv(ByVal obj As Object) As System.Collections.IEnumerator

            Return CType(obj, Printing.PrinterSettings.PaperSourceCollection).GetEnumerator

        End Function

        Shared Function bkbw(ByVal obj As Object) As Object

            Return CType(obj, System.Collections.IEnumerator).Current

        End Function

        Shared Function bkbx(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSource).SourceName

        End Function

        ''' <summary>
        ''' Another copy of the IndexOf wrapper, with -1 meaning not found.
        ''' </summary>
        Shared Function bkoc(ByVal obj As Object, ByVal value As String) As Integer

            Return DirectCast(obj, String).IndexOf(value)

        End Function

        Shared Function bkby(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Sub bkyd(ByVal obj As Object, ByVal value As Printing.PaperSource)

            CType(obj, Printing.PageSettings).PaperSource = value

        End Sub

        Shared Function bkbz(ByVal obj As Object) As Boolean

            Return CType(obj, System.Collections.IEnumerator).MoveNext

        End Function

        Shared Sub bkca(ByVal obj As Object)

            CType(obj, IDisposable).Dispose()

        End Sub

        Shared Function bkvt(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object

            Return Microsoft.Win32.Registry.GetValue(keyName, valueName, defaultValue)

        End Function

        ''' <summary>
        ''' Same Equals behaviour as bkxv.
        ''' </summary>
        Shared Function bkxw(ByVal obj As Object, ByVal other As Object) As Boolean

            Return obj.Equals(other)

        End Function

        Shared Function bkcb(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Sub bkii(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PageSettings).Color = value

        End Sub

        Shared Function bkcc(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

        ''' <summary>
        ''' Margins of the document's own page setup, in hundredths of an inch.
        ''' </summary>
        Shared Function bkcd(ByVal obj As Object) As Printing.Margins

            Return CType(obj, Printing.PageSettings).Margins

        End Function

        Shared Function bkce(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        ''' <summary>
        ''' Margins setter that pairs with the bkcd getter.
        ''' </summary>
        Shared Sub bkym(ByVal obj As Object, ByVal value As Printing.Margins)

            CType(obj, Printing.PageSettings).Margins = value

        End Sub

        Shared Sub bkxd(ByVal obj As Object, ByVal value As Printing.PrinterSettings)

            CType(obj, Printing.PrintDocument).PrinterSettings = value

        End Sub

        Shared Function bkcf(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bkcg(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bkch(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bkci(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Sub bkij(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Enabled = value

        End Sub

        Shared Function bkcj(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkck(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkcl(ByVal obj As Object) As Printing.PaperSize

            Return CType(obj, Printing.PageSettings).PaperSize

        End Function

        Shared Function bkcm(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSize).PaperName

        End Function

        Shared Function bkcn(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkco(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkcp(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Landscape

        End Function

        Shared Function bkcq(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkcr(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkcs(ByVal obj As Object) As Printing.PaperSource

            Return CType(obj, Printing.PageSettings).PaperSource

        End Function

        Shared Function bkct(ByVal obj As Object) As String

            Return CType(obj, Printing.PaperSource).SourceName

        End Function

        Shared Function bkcu(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Function bkcv(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrinterSettings).DefaultPageSettings

        End Function

        Shared Function bkcw(ByVal obj As Object) As Boolean

            Return CType(obj, Printing.PageSettings).Color

        End Function

        ''' <summary>
        ''' Close raises FormClosing, where a handler can cancel it; a form shown with ShowDialog is
        ''' hidden rather than disposed, so its DialogResult stays readable.
        ''' </summary>
        Shared Sub bkcx(ByVal obj As Object)

            CType(obj, Windows.Forms.Form).Close()

        End Sub

        ''' <summary>
        ''' Process.Start raises Win32Exception when the file cannot be started, and it can return
        ''' Nothing when the request goes to an already running process, so the result needs a check
        ''' before use.
        ''' </summary>
        Shared Function bkyk(ByVal fileName As String, ByVal arguments As String) As Diagnostics.Process

            Return Diagnostics.Process.Start(fileName, arguments)

        End Function

        ''' <summary>
        ''' A Windows Forms Timer raises Tick on the UI thread, and setting Enabled to False stops
        ''' further ticks.
        ''' </summary>
        Shared Sub bkik(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Timer).Enabled = value

        End Sub

        Shared Function bkcy(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bkcz(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        Shared Function bkda(ByVal obj As Object) As Object

            Return CType(obj, Windows.Forms.ComboBox).SelectedItem

        End Function

        Shared Function bkdb(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        ''' <summary>
        ''' Print runs synchronously on the calling thread. It raises BeginPrint, then PrintPage
        ''' repeatedly while HasMorePages is True, then EndPrint; an invalid printer name raises
        ''' InvalidPrinterException.
        ''' </summary>
        Shared Sub bkdc(ByVal obj As Object)

            CType(obj, Printing.PrintDocument).Print()

        End Sub

        Shared Function bkdd(ByVal obj As Object) As Printing.PrinterSettings

            Return CType(obj, Printing.PrintDocument).PrinterSettings

        End Function

        Shared Sub bkil(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Visible = value

        End Sub

        ''' <summary>
        ''' Timer.Enabled setter identical to bkik.
        ''' </summary>
        Shared Sub bkim(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Timer).Enabled = value

        End Sub

        ''' <summary>
        ''' Same Close as bkcx.
        ''' </summary>
        Shared Sub bkde(ByVal obj As Object)

            CType(obj, Windows.Forms.Form).Close()

        End Sub

        ''' <summary>
        ''' Records ex in the Visual Basic Err object, as a Catch block does; bkuc clears that state
        ''' again.
        ''' </summary>
        Shared Sub bkxx(ByVal ex As Exception)

            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)

        End Sub

        ''' <summary>
        ''' Activate brings the form to the front and gives it focus when the application is active;
        ''' otherwise the taskbar entry can flash instead.
        ''' </summary>
        Shared Sub bkdf(ByVal obj As Object)

            CType(obj, Windows.Forms.Form).Activate()

        End Sub

        ''' <summary>
        ''' Ћ overload with four parameters; MessageBox.Show blocks until the user answers and
        ''' returns the button pressed, such as Yes or No for MessageBoxButtons.YesNo.
        ''' </summary>
        Shared Function Ћ(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult

            Return MessageBox.Show(text, caption, buttons, icon)

        End Function

        ''' <summary>
        ''' Resets Err after an error recorded through bkxx has been handled.
        ''' </summary>
        Shared Sub bkuc()

            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()

        End Sub

        Shared Sub bkin(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Timer).Enabled = value

        End Sub

        ''' <summary>
        ''' ShowDialog blocks the caller until the form closes and returns its DialogResult, which
        ''' is Cancel when the user closes the form from the title bar.
        ''' </summary>
        Shared Function bkdg(ByVal obj As Object) As DialogResult

            Return CType(obj, Windows.Forms.Form).ShowDialog()

        End Function

        Shared Sub bkdh(ByVal obj As Object)

            CType(obj, Windows.Forms.Form).Close()

        End Sub

        Shared Sub bkio(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Timer).Enabled = value

        End Sub

        Shared Sub bkod(ByVal obj As Object, ByVal value As String)

            CType(obj, Windows.Forms.Label).Text = value

        End Sub

        ''' <summary>
        ''' With OriginAtMargins True, the PrintPage Graphics origin sits at the top-left margin
        ''' corner, so with a left margin of 100, x = 0 lands one inch from the paper edge; with
        ''' False, the origin sits at the corner of the printable area.
        ''' </summary>
        Shared Sub bkip(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Printing.PrintDocument).OriginAtMargins = value

        End Sub

        ''' <summary>
        ''' Monitor.Enter with a lockTaken flag requires the flag to be False on entry, or
        ''' ArgumentException is raised. It sets the flag True only once the lock is held, so a
        ''' Finally block can call bkdi exactly when lockTaken is True. A Nothing lockObject raises
        ''' ArgumentNullException.
        ''' </summary>
        Shared Sub Ћ(ByVal lockObject As Object, ByRef lockTaken As Boolean)

            Monitor.Enter(lockObject, lockTaken)

        End Sub

        ''' <summary>
        ''' Monitor.Exit must run on the thread that holds the lock; calling it without owning the
        ''' lock raises SynchronizationLockException.
        ''' </summary>
        Shared Sub bkdi(ByVal lockObject As Object)

            System.Threading.Monitor.Exit(lockObject)

        End Sub

        Shared Sub bkiq(ByVal obj As Object, ByVal value As Boolean)

            CType(obj, Windows.Forms.Control).Visible = value

        End Sub

        ''' <summary>
        ''' Same &amp; concatenation as the two-String Ћ.
        ''' </summary>
        Shared Function bkyl(ByVal first As String, ByVal second As String) As String

            Return first & second

        End Function

        Shared Sub bkoe(ByVal obj As Object, ByVal value As String)

            CType(obj, Windows.Forms.Label).Text = value

        End Sub

        ''' <summary>
        ''' Update paints regions that are already invalid right away instead of waiting for the
        ''' message loop, which matters when the UI thread is about to block, such as inside Print;
        ''' it does not invalidate anything itself.
        ''' </summary>
        Shared Sub bkdj(ByVal obj As Object)

            CType(obj, Windows.Forms.Control).Update()

        End Sub

        ''' <summary>
        ''' Names of the printers installed on the machine, as a StringCollection that is empty when
        ''' no printer is installed.
        ''' </summary>
        Shared Function bkud() As Printing.PrinterSettings.StringCollection

            Return Printing.PrinterSettings.InstalledPrinters

        End Function

        Shared Function bkdk(ByVal obj As Object) As System.Collections.IEnumerator

            Return CType(obj, Printing.PrinterSettings.StringCollection).GetEnumerator

        End Function

        Shared Function bkdl(ByVal obj As Object) As Object

            Return CType(obj, System.Collections.IEnumerator).Current

        End Function

        ''' <summary>
        ''' CStr of Current yields a printer name, which bkvj can compare.
        ''' </summary>
        Shared Function bkdm(ByVal obj As Object) As String

            Return CStr(obj)

        End Function

        ''' <summary>
        ''' In text mode the comparison ignores case, so "Printer A" and "printer a" compare as 0.
        ''' </summary>
        Shared Function bkvj(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer

            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))

        End Function

        ''' <summary>
        ''' Returns False after the last printer name, which ends the walk begun with bkdk.
        ''' </summary>
        Shared Function bkdn(ByVal obj As Object) As Boolean

            Return CType(obj, System.Collections.IEnumerator).MoveNext

        End Function

        ''' <summary>
        ''' Disposes the printer-name enumerator; the IDisposable cast precondition of bjza applies.
        ''' </summary>
        Shared Sub bkdo(ByVal obj As Object)

            CType(obj, IDisposable).Dispose()

        End Sub

        ''' <summary>
        ''' Document-level page setup, the same property read by bjzz, bkac and the other
        ''' PrintDocument.DefaultPageSettings helpers.
        ''' </summary>
        Shared Function bkdp(ByVal obj As Object) As Printing.PageSettings

            Return CType(obj, Printing.PrintDocument).DefaultPageSettings

        End Function

    End Class

End Class
