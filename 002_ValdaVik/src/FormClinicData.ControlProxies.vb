' Gives the form's code a flat set of shared one-line helpers, each of which casts an Object
' argument to a Windows Forms, GDI+, data or string type and then reads, sets or calls one member
' on it. The helpers fall into groups: reading control state (checked, text, numeric value),
' setting visibility, enabled state and geometry, reading and assigning fonts, setting up file
' dialogs and reading their result, scaling, capturing and saving images through Graphics,
' filtering DataTables and reading row fields, and comparing strings. The class keeps no fields,
' so no state is shared between calls. For the casting helpers, a wrong runtime type raises
' InvalidCastException at the CType, and Nothing raises NullReferenceException at the member
' access. Call order matters only where the wrapped API requires it, such as disposing a Graphics
' after drawing, or releasing a device context before that Graphics is disposed.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text

Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

    Partial Friend Class Б

        ''' <summary>
        ''' Casts to RadioButton specifically, so passing a CheckBox fails with InvalidCastException
        ''' even though it also has Checked; the CheckBox readers such as ovv are for that case.
        ''' </summary>
        Friend Shared Function ovq(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Returns the same builder it appended to, so calls can be nested: pyj(pyk(sb, "A"), "B")
        ''' leaves "AB" in sb. Appending Nothing as b leaves the builder unchanged.
        ''' </summary>
        Friend Shared Function pyj(ByVal a As Object, ByVal b As String) As StringBuilder
            Return CType(a, StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Same body as pyj; pyl and pym below are identical as well, so any of the four gives the
        ''' same append.
        ''' </summary>
        Friend Shared Function pyk(ByVal a As Object, ByVal b As String) As StringBuilder
            Return CType(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function pyl(ByVal a As Object, ByVal b As String) As StringBuilder
            Return CType(a, StringBuilder).Append(b)
        End Function

        Friend Shared Function pym(ByVal a As Object, ByVal b As String) As StringBuilder
            Return CType(a, StringBuilder).Append(b)
        End Function

        ''' <summary>
        ''' Takes a snapshot of the text built so far; appends made afterwards do not change a
        ''' string already returned, so call it only once building is finished.
        ''' </summary>
        Friend Shared Function ovr(ByVal a As Object) As String
            Return CType(a, StringBuilder).ToString
        End Function

        ''' <summary>
        ''' Reads the box's current text as typed. An empty box yields an empty string, so an
        ''' emptiness check has to happen in the caller.
        ''' </summary>
        Friend Shared Function ovs(ByVal a As Object) As String
            Return CType(a, Windows.Forms.TextBox).Text
        End Function

        ''' <summary>
        ''' Replaces the label's whole text. To build up multi-part text, assemble it first with the
        ''' StringBuilder helpers and ovr, then pass the result here.
        ''' </summary>
        Friend Shared Sub pyn(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Function ovt(ByVal a As Object) As String
            Return CType(a, Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub pyo(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Same RadioButton read as ovq; ovw, ovy and oyb below repeat it.
        ''' </summary>
        Friend Shared Function ovu(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Casts to the Control base class rather than a concrete type, so any control can be shown
        ''' or hidden; hiding a container also hides everything drawn inside it. The many pk* subs
        ''' that follow share this exact body.
        ''' </summary>
        Friend Shared Sub pke(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' CheckBox.Checked is True both for the Checked state and for Indeterminate when the box
        ''' is three-state, so this cannot tell those two apart.
        ''' </summary>
        Friend Shared Function ovv(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Sub pkf(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkg(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkh(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pki(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkj(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Function ovw(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub pkk(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkl(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkm(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkn(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pko(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkp(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Function ovx(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Function ovy(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub pkq(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkr(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pks(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pkt(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub pku(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' NumericUpDown.Value is a Decimal that the control keeps between its Minimum and Maximum;
        ''' convert it with qsb when an Integer is needed.
        ''' </summary>
        Friend Shared Function ovz(ByVal a As Object) As Decimal
            Return CType(a, Windows.Forms.NumericUpDown).Value
        End Function

        ''' <summary>
        ''' Convert.ToInt32 rounds half to even, so 2.5 gives 2 and 3.5 gives 4, while 2.6 gives 3.
        ''' A value outside the Int32 range throws OverflowException instead of clamping.
        ''' </summary>
        Friend Shared Function qsb([single] As Decimal) As Integer
            Return Convert.ToInt32([single])
        End Function

        ''' <summary>
        ''' Formats the integer with no grouping separators, so 12345 gives "12345" and -7 gives
        ''' "-7".
        ''' </summary>
        Friend Shared Function qrz(ByVal a As Integer) As String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Same Label text assignment as pyn and pyo.
        ''' </summary>
        Friend Shared Sub pyp(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Returns the control's effective font, which is inherited from its parent when no font
        ''' was set on the control itself. Reading it does not create a new font.
        ''' </summary>
        Friend Shared Function owa(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        ''' <summary>
        ''' The family read here pairs with a size and style from owc or owi when a caller builds a
        ''' new Font to assign back through pnt.
        ''' </summary>
        Friend Shared Function owb(ByVal a As Object) As Drawing.FontFamily
            Return CType(a, Drawing.Font).FontFamily
        End Function

        ''' <summary>
        ''' FontStyle is a flags value, so Bold and Italic can be set together; test a single style
        ''' with And rather than with equality.
        ''' </summary>
        Friend Shared Function owc(ByVal a As Object) As Drawing.FontStyle
            Return CType(a, Drawing.Font).Style
        End Function

        ''' <summary>
        ''' The MarshalAs attribute only affects the parameter when it is marshalled across COM
        ''' interop; a plain managed call assigns the font exactly as passed. Assigning Nothing
        ''' makes the control fall back to its inherited font.
        ''' </summary>
        Friend Shared Sub pnt(ByVal a As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As Drawing.Font)
            CType(a, Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' The three helpers from here to pnu repeat the read-font, read-family, read-style,
        ''' assign-font sequence above with identical bodies.
        ''' </summary>
        Friend Shared Function owd(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function owe(ByVal a As Object) As Drawing.FontFamily
            Return CType(a, Drawing.Font).FontFamily
        End Function

        Friend Shared Function owf(ByVal a As Object) As Drawing.FontStyle
            Return CType(a, Drawing.Font).Style
        End Function

        Friend Shared Sub pnu(ByVal a As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As Drawing.Font)
            CType(a, Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Function owg(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function owh(ByVal a As Object) As Drawing.FontFamily
            Return CType(a, Drawing.Font).FontFamily
        End Function

        ''' <summary>
        ''' Size is measured in the font's Unit, which is points for a font built from just a family
        ''' and a size; it is a Single, so fractional sizes such as 8.25 are kept.
        ''' </summary>
        Friend Shared Function owi(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        ''' <summary>
        ''' Same CheckBox read as ovv, with the same Indeterminate caveat.
        ''' </summary>
        Friend Shared Function owj(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        ''' <summary>
        ''' Same font assignment as pnt; pnv and pnw differ only in name.
        ''' </summary>
        Friend Shared Sub pnv(ByVal a As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As Drawing.Font)
            CType(a, Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Function owk(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function owl(ByVal a As Object) As Drawing.FontFamily
            Return CType(a, Drawing.Font).FontFamily
        End Function

        Friend Shared Function owm(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function own(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Sub pnw(ByVal a As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As Drawing.Font)
            CType(a, Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Same TextBox read as ovs and ovt.
        ''' </summary>
        Friend Shared Function owo(ByVal a As Object) As String
            Return CType(a, Windows.Forms.TextBox).Text
        End Function

        Friend Shared Sub pyq(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Sets the caption shown on the dialog window; it has effect only if it is set before owp
        ''' shows the dialog.
        ''' </summary>
        Friend Shared Sub pyr(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.FileDialog).Title = b
        End Sub

        ''' <summary>
        ''' When True, the dialog restores the process's current directory after it closes, so
        ''' browsing elsewhere does not change how relative paths resolve later.
        ''' </summary>
        Friend Shared Sub pkv(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.FileDialog).RestoreDirectory = b
        End Sub

        ''' <summary>
        ''' Presets the name box. It must be set before owp to act as a suggestion; after a
        ''' successful dialog, owq, owr and ows read back the name the user chose.
        ''' </summary>
        Friend Shared Sub pys(ByVal a As Object, ByVal b As String)
            CType(a, Windows.Forms.FileDialog).FileName = b
        End Sub

        ''' <summary>
        ''' Shows the dialog modally and blocks until it closes. The result is usually OK or Cancel,
        ''' and the chosen file name is meaningful only after OK.
        ''' </summary>
        Friend Shared Function owp(ByVal a As Object) As Windows.Forms.DialogResult
            Return CType(a, Windows.Forms.CommonDialog).ShowDialog
        End Function

        Friend Shared Function owq(ByVal a As Object) As String
            Return CType(a, Windows.Forms.FileDialog).FileName
        End Function

        ''' <summary>
        ''' Returns the extension including its period, so "C:\scans\p1.BMP" gives ".BMP" and a name
        ''' with no extension gives an empty string. Compare it case-insensitively, for example with
        ''' the helper below.
        ''' </summary>
        Friend Shared Function qsg(ByVal a As String) As String
            Return Path.GetExtension(a)
        End Function

        ''' <summary>
        ''' Overloaded Ћ: this one takes an Object, a String and a StringComparison. Using
        ''' OrdinalIgnoreCase, ".BMP" matches ".bmp", whereas Ordinal does not. A Nothing value for
        ''' a throws before any comparison happens.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        ''' <summary>
        ''' qsu through qsy have the same body as this Ћ overload; the chosen StringComparison
        ''' argument alone decides the outcome.
        ''' </summary>
        Friend Shared Function qsu(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        Friend Shared Function qsv(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        Friend Shared Function qsw(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        Friend Shared Function qsx(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        Friend Shared Function qsy(ByVal a As Object, ByVal value As String, ByVal comparisonType As StringComparison) As Boolean
            Return CType(a, String).Equals(value, comparisonType)
        End Function

        ''' <summary>
        ''' Shows a modal message box and returns the button the user pressed, for example Yes or No
        ''' when buttons is YesNo, so callers can branch on it.
        ''' </summary>
        Friend Shared Function qra(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Returns -1, 0 or 1. With textCompare False the comparison is by character code, so
        ''' StrComp("a","B") is 1 because 97 is greater than 66; with True it ignores case and gives
        ''' -1. Nothing is treated as an empty string rather than throwing.
        ''' </summary>
        Friend Shared Function qog(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
            Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function owr(ByVal a As Object) As String
            Return CType(a, Windows.Forms.FileDialog).FileName
        End Function

        Friend Shared Function ows(ByVal a As Object) As String
            Return CType(a, Windows.Forms.FileDialog).FileName
        End Function

        ''' <summary>
        ''' Outer width of the control in pixels, including any border; owu reads the height the
        ''' same way.
        ''' </summary>
        Friend Shared Function owt(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function owu(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Overloaded Ћ taking only an Image: it opens a Graphics that draws onto that image. It
        ''' throws for images with an indexed pixel format, and the returned Graphics must be
        ''' disposed, for example through owx, once drawing is done.
        ''' </summary>
        Friend Shared Function Ћ(ByVal image As System.Drawing.Image) As System.Drawing.Graphics
            Return Global.System.Drawing.Graphics.FromImage(image)
        End Function

        ''' <summary>
        ''' Delegates to whatever TypeConverter instance is passed in; the kind of value accepted
        ''' and the exception raised for an unsupported source both come from that converter.
        ''' </summary>
        Friend Shared Function qoa(ByVal a As Object, ByVal value As Object) As Object
            Return CType(a, ComponentModel.TypeConverter).ConvertFrom(value)
        End Function

        ''' <summary>
        ''' Image dimensions in pixels; these are the source sizes to compare against a control's
        ''' Width and Height when working out a scaled drawing rectangle.
        ''' </summary>
        Friend Shared Function owv(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Width
        End Function

        Friend Shared Function oww(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Height
        End Function

        ''' <summary>
        ''' Draws the whole image stretched into the given rectangle, so an 800x600 image drawn with
        ''' width 200 and height 150 is reduced to a quarter of its size on each side. Unequal scale
        ''' factors distort the picture.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal image As System.Drawing.Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            CType(a, Drawing.Graphics).DrawImage(image, x, y, width, height)
        End Sub

        ''' <summary>
        ''' Frees the Graphics opened by Ћ(image) or qtd; drawing done before this call stays in the
        ''' target image.
        ''' </summary>
        Friend Shared Sub owx(ByVal a As Object)
            CType(a, Drawing.Graphics).Dispose()
        End Sub

        ''' <summary>
        ''' Image.Clone returns Object, so the caller has to cast the result back to Image or Bitmap
        ''' before using it as one.
        ''' </summary>
        Friend Shared Function owy(ByVal a As Object) As Object
            Return CType(a, Drawing.Image).Clone
        End Function

        ''' <summary>
        ''' Assigning Nothing clears the picture box. qne, qnf, qng and qnh below share this body.
        ''' </summary>
        Friend Shared Sub qnd(ByVal a As Object, ByVal value As System.Drawing.Image)
            CType(a, Windows.Forms.PictureBox).Image = value
        End Sub

        ''' <summary>
        ''' Turns a runtime type handle into its Type, for example the destinationType passed to
        ''' qsc.
        ''' </summary>
        Friend Shared Function plz(ByVal handle As System.RuntimeTypeHandle) As System.Type
            Return Global.System.Type.GetTypeFromHandle(handle)
        End Function

        ''' <summary>
        ''' Asks the given converter to turn value into destinationType; a converter that cannot
        ''' handle that target throws NotSupportedException.
        ''' </summary>
        Friend Shared Function qsc(ByVal a As Object, ByVal value As Object, ByVal destinationType As System.Type) As Object
            Return CType(a, ComponentModel.TypeConverter).ConvertTo(value, destinationType)
        End Function

        ''' <summary>
        ''' Reads the combo box's displayed text, which may be free text typed by the user and not
        ''' one of its items.
        ''' </summary>
        Friend Shared Function owz(ByVal a As Object) As String
            Return CType(a, Windows.Forms.ComboBox).Text
        End Function

        ''' <summary>
        ''' The &amp; operator treats Nothing as an empty string, so "a" &amp; Nothing &amp; "c"
        ''' gives "ac". qrv and qrw below are identical.
        ''' </summary>
        Friend Shared Function qru(ByVal left As String, ByVal middle As String, ByVal right As String) As String
            Return left & middle & right
        End Function

        ''' <summary>
        ''' Returns the matching rows as an array, which is empty rather than Nothing when nothing
        ''' matches. A filter expression with bad syntax throws when this is called.
        ''' </summary>
        Friend Shared Function pyt(ByVal a As Object, ByVal filterExpression As String) As System.Data.DataRow()
            Return CType(a, Data.DataTable).Select(filterExpression)
        End Function

        ''' <summary>
        ''' Indexing by a column name the table does not have throws ArgumentException; an empty
        ''' database cell comes back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function pyu(ByVal a As Object, ByVal columnName As String) As Object
            Return CType(a, Data.DataRow)(columnName)
        End Function

        ''' <summary>
        ''' CInt rounds half to even, so 2.5 gives 2, and it also parses numeric strings such as
        ''' "12". A DBNull read from a row throws InvalidCastException, so check the field before
        ''' converting it.
        ''' </summary>
        Friend Shared Function oxa(ByVal a As Object) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function pyv(ByVal a As Object, ByVal columnName As String) As Object
            Return CType(a, Data.DataRow)(columnName)
        End Function

        ''' <summary>
        ''' Converts a row field to text; a DBNull value throws InvalidCastException just as it does
        ''' in oxa.
        ''' </summary>
        Friend Shared Function oxb(ByVal a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function qrv(ByVal left As String, ByVal middle As String, ByVal right As String) As String
            Return left & middle & right
        End Function

        ''' <summary>
        ''' Returns False instead of throwing for Nothing, empty or malformed paths, and also
        ''' returns False when the path names a directory.
        ''' </summary>
        Friend Shared Function qsh(ByVal path As String) As Boolean
            Return File.Exists(path)
        End Function

        ''' <summary>
        ''' Same image size reads as owv and oww; oxj and oxk repeat them.
        ''' </summary>
        Friend Shared Function oxc(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Width
        End Function

        Friend Shared Function oxd(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Height
        End Function

        ''' <summary>
        ''' Same Graphics.FromImage call as the single-argument Ћ, with the same disposal duty; qte
        ''' and qtf below are identical.
        ''' </summary>
        Friend Shared Function qtd(ByVal image As System.Drawing.Image) As System.Drawing.Graphics
            Return Global.System.Drawing.Graphics.FromImage(image)
        End Function

        ''' <summary>
        ''' Overloaded Ћ taking an InterpolationMode: it sets the resampling used when the Graphics
        ''' scales an image. Set it before calling DrawImage (qtk, qtl or the Ћ overload), since it
        ''' only affects drawing done afterwards.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal value As System.Drawing.Drawing2D.InterpolationMode)
            CType(a, Drawing.Graphics).InterpolationMode = value
        End Sub

        Friend Shared Function oxe(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function oxf(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Same stretched draw as the Ћ overload with an image and four integers; qtl repeats it.
        ''' </summary>
        Friend Shared Sub qtk(ByVal a As Object, ByVal image As System.Drawing.Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            CType(a, Drawing.Graphics).DrawImage(image, x, y, width, height)
        End Sub

        Friend Shared Sub oxg(ByVal a As Object)
            CType(a, Drawing.Graphics).Dispose()
        End Sub

        Friend Shared Sub qne(ByVal a As Object, ByVal value As System.Drawing.Image)
            CType(a, Windows.Forms.PictureBox).Image = value
        End Sub

        ''' <summary>
        ''' Forces the control to repaint its invalidated areas right away instead of when the
        ''' message loop next runs, so a newly assigned picture shows before a long-running step
        ''' continues.
        ''' </summary>
        Friend Shared Sub oxh(ByVal a As Object)
            CType(a, Windows.Forms.Control).Update()
        End Sub

        ''' <summary>
        ''' Disposes any IDisposable, for example an intermediate Bitmap after its clone or scaled
        ''' copy has been handed to a picture box; the object cannot be used after this.
        ''' </summary>
        Friend Shared Sub oxi(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        Friend Shared Function oxj(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Width
        End Function

        Friend Shared Function oxk(ByVal a As Object) As Integer
            Return CType(a, Drawing.Image).Height
        End Function

        Friend Shared Function qte(ByVal image As System.Drawing.Image) As System.Drawing.Graphics
            Return Global.System.Drawing.Graphics.FromImage(image)
        End Function

        Friend Shared Sub qto(ByVal a As Object, ByVal value As System.Drawing.Drawing2D.InterpolationMode)
            CType(a, Drawing.Graphics).InterpolationMode = value
        End Sub

        Friend Shared Function oxl(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function oxm(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Sub qtl(ByVal a As Object, ByVal image As System.Drawing.Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            CType(a, Drawing.Graphics).DrawImage(image, x, y, width, height)
        End Sub

        Friend Shared Sub oxn(ByVal a As Object)
            CType(a, Drawing.Graphics).Dispose()
        End Sub

        Friend Shared Sub qnf(ByVal a As Object, ByVal value As System.Drawing.Image)
            CType(a, Windows.Forms.PictureBox).Image = value
        End Sub

        Friend Shared Sub oxo(ByVal a As Object)
            CType(a, Windows.Forms.Control).Update()
        End Sub

        Friend Shared Sub oxp(ByVal a As Object)
            CType(a, IDisposable).Dispose()
        End Sub

        Friend Shared Sub qng(ByVal a As Object, ByVal value As System.Drawing.Image)
            CType(a, Windows.Forms.PictureBox).Image = value
        End Sub

        Friend Shared Sub qnh(ByVal a As Object, ByVal value As System.Drawing.Image)
            CType(a, Windows.Forms.PictureBox).Image = value
        End Sub

        ''' <summary>
        ''' Width and height reads, the same as owt and owu; pairs of these recur throughout the
        ''' rest of the class.
        ''' </summary>
        Friend Shared Function oxq(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function oxr(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Function oxs(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function oxt(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Overloaded Ћ: it renders the control into bmp within targetBounds. For a 300x200
        ''' control, use a 300x200 bitmap and Rectangle(0, 0, 300, 200) so the capture is neither
        ''' clipped nor offset.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal bmp As System.Drawing.Bitmap, ByVal targetBounds As System.Drawing.Rectangle)
            CType(a, Windows.Forms.Control).DrawToBitmap(bmp, targetBounds)
        End Sub

        ''' <summary>
        ''' Supplies the format for the Save overload below, so the file is written as a bitmap
        ''' whatever extension its name carries.
        ''' </summary>
        Friend Shared Function qlw() As System.Drawing.Imaging.ImageFormat
            Return Global.System.Drawing.Imaging.ImageFormat.Bmp
        End Function

        ''' <summary>
        ''' Overloaded Ћ: it writes the image to filename in the given format. GDI+ failures, such
        ''' as a missing folder, surface as ExternalException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal filename As String, ByVal format As System.Drawing.Imaging.ImageFormat)
            CType(a, Drawing.Image).Save(filename, format)
        End Sub

        Friend Shared Function oxu(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Width
        End Function

        Friend Shared Function oxv(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Function qtf(ByVal image As System.Drawing.Image) As System.Drawing.Graphics
            Return Global.System.Drawing.Graphics.FromImage(image)
        End Function

        ''' <summary>
        ''' Takes the Graphics' native device context. Until the matching Ћ(Graphics, hdc) release,
        ''' the Graphics should not be used for other drawing, and the release must happen before
        ''' oxy disposes it.
        ''' </summary>
        Friend Shared Function oxw(ByVal a As Object) As IntPtr
            Return CType(a, Drawing.Graphics).GetHdc
        End Function

        ''' <summary>
        ''' Reading Control.Handle creates the window handle if it does not exist yet, so this call
        ''' can force handle creation.
        ''' </summary>
        Friend Shared Function oxx(ByVal a As Object) As IntPtr
            Return CType(a, Windows.Forms.Control).Handle
        End Function

        ''' <summary>
        ''' Overloaded Ћ: this one releases the device context obtained from oxw. Pass the exact
        ''' IntPtr that oxw returned.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal hdc As System.IntPtr)
            CType(a, Drawing.Graphics).ReleaseHdc(hdc)
        End Sub

        Friend Shared Sub oxy(ByVal a As Object)
            CType(a, Drawing.Graphics).Dispose()
        End Sub

        Friend Shared Function oxz(ByVal a As Object) As String
            Return CType(a, Windows.Forms.ComboBox).Text
        End Function

        Friend Shared Function qrw(ByVal left As String, ByVal middle As String, ByVal right As String) As String
            Return left & middle & right
        End Function

        ''' <summary>
        ''' Same filter-and-read sequence as pyt, pyu and oxa, with the same empty-array and DBNull
        ''' rules.
        ''' </summary>
        Friend Shared Function pyw(ByVal a As Object, ByVal filterExpression As String) As System.Data.DataRow()
            Return CType(a, Data.DataTable).Select(filterExpression)
        End Function

        Friend Shared Function pyx(ByVal a As Object, ByVal columnName As String) As Object
            Return CType(a, Data.DataRow)(columnName)
        End Function

        Friend Shared Function oya(ByVal a As Object) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function oyb(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' A disabled control stays visible but greyed out and ignores input, unlike the Visible
        ''' setters, which remove it from view.
        ''' </summary>
        Friend Shared Sub pkw(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Enabled = b
        End Sub

        ''' <summary>
        ''' Sets size in pixels; qfn sets the height. Values that break the control's MinimumSize or
        ''' MaximumSize are adjusted by the control.
        ''' </summary>
        Friend Shared Sub qfm(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Width = b
        End Sub

        Friend Shared Sub qfn(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Height = b
        End Sub

        Friend Shared Sub pkx(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' Moves the control horizontally within its parent's client area; the vertical position is
        ''' untouched.
        ''' </summary>
        Friend Shared Sub qfo(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function oyc(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qfp(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        ''' <summary>
        ''' From here the helpers come in runs of reading a control's font, the font's Size, and a
        ''' Left or Top position, then writing a new position. The helpers do no arithmetic
        ''' themselves; any offset worked out from font size happens where they are called.
        ''' </summary>
        Friend Shared Function oyd(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        ''' <summary>
        ''' Font size as a Single; when it is used as an offset, the result needs converting back to
        ''' Integer before being passed to a Left or Top setter.
        ''' </summary>
        Friend Shared Function oye(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyf(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qfq(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function oyg(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        ''' <summary>
        ''' Bottom equals Top plus Height, so a control at Top 40 with Height 25 has Bottom 65; qfr
        ''' can then place another control directly below it.
        ''' </summary>
        Friend Shared Function oyh(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Bottom
        End Function

        Friend Shared Function oyi(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Sets the vertical position in the parent's client area; qfs through qfy repeat this
        ''' setter.
        ''' </summary>
        Friend Shared Sub qfr(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oyj(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        ''' <summary>
        ''' Same Size read as oye; each repeated getter below returns the same value for the same
        ''' font.
        ''' </summary>
        Friend Shared Function oyk(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyl(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qfs(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oym(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function oyn(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyo(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qft(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oyp(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function oyq(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyr(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qfu(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oys(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function oyt(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyu(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qfv(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oyv(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function oyw(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oyx(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qfw(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function oyy(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function oyz(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function oza(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qfx(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' Top and Height reads that, together with Bottom, are enough to stack controls
        ''' vertically.
        ''' </summary>
        Friend Shared Function ozb(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Function ozc(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Function ozd(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Overloaded Ћ taking a Double: Math.Round rounds half to even, so 2.5 gives 2 and 3.5
        ''' gives 4. The result is still a Double, so converting it to Integer is left to the
        ''' caller.
        ''' </summary>
        Friend Shared Function Ћ(ByVal d As Double) As Double
            Return Math.Round(d)
        End Function

        Friend Shared Sub qfy(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' Width and Height setters again; qfz and qga match qfm and qfn.
        ''' </summary>
        Friend Shared Sub qfz(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Width = b
        End Sub

        Friend Shared Sub qga(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Height = b
        End Sub

        Friend Shared Sub pky(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub qgb(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        ''' <summary>
        ''' Left reads and writes continue the horizontal positioning pattern begun at oyc.
        ''' </summary>
        Friend Shared Function oze(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgc(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function ozf(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozg(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozh(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgd(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function ozi(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozj(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozk(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qge(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        ''' <summary>
        ''' CheckBox read with the Indeterminate caveat noted at ovv; here it is followed by Bottom,
        ''' Height and Top accessors, the same run as at oyg.
        ''' </summary>
        Friend Shared Function ozl(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Function ozm(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Bottom
        End Function

        Friend Shared Function ozn(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Sub qgf(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' The font and Top runs from here to qgk mirror those between oyj and qfx.
        ''' </summary>
        Friend Shared Function ozo(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozp(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozq(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgg(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function ozr(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozs(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozt(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgh(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function ozu(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozv(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozw(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgi(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function ozx(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function ozy(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function ozz(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgj(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function paa(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pab(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pac(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgk(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' Top and two Height reads, followed by qtr, repeat the sequence at ozb through the
        ''' rounding Ћ overload.
        ''' </summary>
        Friend Shared Function pad(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Function pae(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Function paf(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        ''' <summary>
        ''' Same half-to-even rounding as the Double overload of Ћ.
        ''' </summary>
        Friend Shared Function qtr(ByVal d As Double) As Double
            Return Math.Round(d)
        End Function

        Friend Shared Sub qgl(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' Enabled, size and visibility setters identical to pkw, qfm, qfn and pkx.
        ''' </summary>
        Friend Shared Sub pkz(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Enabled = b
        End Sub

        Friend Shared Sub qgm(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Width = b
        End Sub

        Friend Shared Sub qgn(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Height = b
        End Sub

        Friend Shared Sub pla(ByVal a As Object, ByVal b As Boolean)
            CType(a, Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' Right equals Left plus Width, so a control at Left 10 with Width 120 has Right 130,
        ''' which a caller can use to place a neighbour to its right.
        ''' </summary>
        Friend Shared Function pag(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Right
        End Function

        Friend Shared Sub qgo(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pah(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgp(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        ''' <summary>
        ''' Left-position runs from pai to qgw repeat the pattern of reading the font size and then
        ''' setting Left.
        ''' </summary>
        Friend Shared Function pai(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function paj(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pak(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgq(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pal(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pam(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pan(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgr(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pao(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pap(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function paq(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgs(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function par(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pas(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pat(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgt(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pau(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pav(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function paw(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgu(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pax(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pay(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function paz(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgv(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        Friend Shared Function pba(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbb(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbc(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Left
        End Function

        Friend Shared Sub qgw(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Left = b
        End Sub

        ''' <summary>
        ''' Another CheckBox-then-Bottom run, the same as oyg and ozl.
        ''' </summary>
        Friend Shared Function pbd(ByVal a As Object) As Boolean
            Return CType(a, Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Function pbe(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Bottom
        End Function

        Friend Shared Function pbf(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function

        Friend Shared Sub qgx(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' The font, Size and Top runs through qhd repeat the vertical pattern.
        ''' </summary>
        Friend Shared Function pbg(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbh(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbi(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgy(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function pbj(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbk(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbl(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qgz(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function pbm(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbn(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbo(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qha(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function pbp(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbq(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbr(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qhb(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function pbs(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbt(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbu(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qhc(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        Friend Shared Function pbv(ByVal a As Object) As Drawing.Font
            Return CType(a, Windows.Forms.Control).Font
        End Function

        Friend Shared Function pbw(ByVal a As Object) As Single
            Return CType(a, Drawing.Font).Size
        End Function

        Friend Shared Function pbx(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Sub qhd(ByVal a As Object, ByVal b As Integer)
            CType(a, Windows.Forms.Control).Top = b
        End Sub

        ''' <summary>
        ''' The last Top and Height reads, matching ozb/ozc and pad/pae: Top plus Height gives the
        ''' same value that Bottom would.
        ''' </summary>
        Friend Shared Function pby(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Top
        End Function

        Friend Shared Function pbz(ByVal a As Object) As Integer
            Return CType(a, Windows.Forms.Control).Height
        End Function
    End Class
End Class
