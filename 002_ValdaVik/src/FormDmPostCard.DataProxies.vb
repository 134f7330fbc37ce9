' Wraps single operations on data tables, Windows Forms controls, GDI+ images, file dialogs,
' message boxes and SQL Server commands as shared one-line functions and subs, most of which take
' an Object, cast it with DirectCast and forward one call. A wrong runtime type throws
' InvalidCastException, and Nothing passes the cast but fails at the member access. Data values
' flow from a DataTable through Rows, a row index and a column name into CStr, CBool, CInt or
' IsDBNull. Control values flow from NumericUpDown Decimal values into Double or Integer, and from
' split strings through CDec back into NumericUpDown. Image scaling needs FromImage,
' InterpolationMode, DrawImage and Dispose in that order, and SQL work needs CreateCommand, Open,
' BeginTransaction, assigning the transaction, adding parameters, setting CommandText and
' ExecuteNonQuery; none of these members reads or writes a field.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports Peaks.Common64

Partial Public Class FormDmPostCard
    Inherits Form

    Partial Friend Class Λ
        ''' <summary>
        ''' CStr on an Object uses the Visual Basic conversion rules: a boxed 12 becomes "12", and
        ''' DBNull.Value throws InvalidCastException, so a nullable column needs a bhup or bhut test
        ''' before reaching here.
        ''' </summary>
        Friend Shared Function bhui(ByVal a As Object) As String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Reads a field through the DataRow indexer by column name. An unknown name throws
        ''' ArgumentException, and a database NULL comes back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function binu(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhuj(ByVal a As Object) As String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Uses the &amp; operator, which treats a Nothing string as empty, so "A" &amp; Nothing
        ''' gives "A" instead of throwing.
        ''' </summary>
        Friend Shared Function bixk(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        ''' <summary>
        ''' Passes the three strings to CustBarCode.GetCustBarCode and returns its Image as is;
        ''' nothing here disposes that image, so whoever receives it owns it, for example to save it
        ''' through bioa.
        ''' </summary>
        Friend Shared Function biyy(ByVal a As String, ByVal b As String, ByVal c As String) As Image
            Return CustBarCode.GetCustBarCode(a, b, c)
        End Function
        ''' <summary>
        ''' Writes through the DataRow indexer. A value the column's type cannot hold throws
        ''' ArgumentException, and on a row already in a table an Unchanged row becomes Modified
        ''' until AcceptChanges runs.
        ''' </summary>
        Friend Shared Sub bjbz(ByVal a As Object, ByVal b As String, ByVal c As Object)
            DirectCast(a, DataRow)(b) = c
        End Sub
        ''' <summary>
        ''' Returns the table's live row collection, not a copy, so rows added through Ћ(Object,
        ''' DataRow) show up in later reads of the same table.
        ''' </summary>
        Friend Shared Function bhuk(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        ''' <summary>
        ''' DataRowCollection.Add accepts only a row made by this table's NewRow that is not yet in
        ''' any table; otherwise it throws ArgumentException, and a duplicate primary key throws
        ''' ConstraintException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As DataRow)
            DirectCast(a, DataRowCollection).Add(b)
        End Sub
        Friend Shared Function bhul(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        ''' <summary>
        ''' Row indexes are zero-based. On an empty table, index 0 throws IndexOutOfRangeException,
        ''' so reading row 0 needs Rows.Count greater than zero first.
        ''' </summary>
        Friend Shared Function biuf(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function binv(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' CBool on an Object: a Boolean column passes straight through, the strings "True" and "1"
        ''' both give True, and DBNull throws InvalidCastException.
        ''' </summary>
        Friend Shared Function bhum(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Function bhun(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biug(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function binw(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' Returns the argument unchanged and still boxed, so a DBNull field value reaches the
        ''' caller without any conversion that could throw.
        ''' </summary>
        Friend Shared Function bhuo(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' IsDBNull is True for DBNull.Value and False for Nothing, so a null reference passes this
        ''' test and fails later at its conversion.
        ''' </summary>
        Friend Shared Function bhup(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function bhuq(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biuh(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function binx(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhur(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biui(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function biny(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhus(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function bhut(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function bhuu(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biuj(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function binz(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' TypeConverter.ConvertFrom lets the converter decide which source types it accepts;
        ''' unsupported input throws NotSupportedException, and string input is parsed under the
        ''' current culture.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        ''' <summary>
        ''' Image.Save with a path alone does not take the format from the file extension, so a
        ''' ".jpg" name can still receive another encoding. An existing file is overwritten, and a
        ''' missing folder makes the call throw.
        ''' </summary>
        Friend Shared Sub bioa(ByVal a As Object, ByVal b As String)
            DirectCast(a, Image).Save(b)
        End Sub
        ''' <summary>
        ''' Joins three strings with no separator, so "a" &amp; "-" &amp; "b" gives "a-b"; any
        ''' delimiter has to be one of the arguments.
        ''' </summary>
        Friend Shared Function biyz(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function
        Friend Shared Function bixl(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function bixm(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function bixn(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function bixo(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function bixp(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function biza(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function
        ''' <summary>
        ''' CheckBox.Checked is also True in the Indeterminate state of a three-state box, so this
        ''' read does not tell those two states apart.
        ''' </summary>
        Friend Shared Function bhuv(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Function bhuw(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        ''' <summary>
        ''' CStr of an Integer writes plain digits with no group separators: 1500 gives "1500" and
        ''' -3 gives "-3".
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Integer) As String
            Return CStr(a)
        End Function
        Friend Shared Function bixq(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        ''' <summary>
        ''' Reading NumericUpDown.Value makes the control validate any text still being edited, so a
        ''' half-typed number is committed or reverted before the Decimal is returned, and the
        ''' result stays within Minimum and Maximum.
        ''' </summary>
        Friend Shared Function bhux(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' Converting Decimal to Double keeps only about 15 to 17 significant digits, and 0.1D
        ''' becomes the nearest binary double, so equality tests on the result need a tolerance.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bjch(ByVal a As Integer) As String
            Return CStr(a)
        End Function
        Friend Shared Function bixr(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        Friend Shared Function bhuy(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' Same Decimal-to-Double conversion as Ћ(Decimal). A value such as 12.5 converts exactly
        ''' because it is a sum of powers of two.
        ''' </summary>
        Friend Shared Function bjcm(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhuz(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcn(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhva(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' CInt on a Decimal rounds half to even, so 2.5 gives 2, 3.5 gives 4 and 2.6 gives 3; a
        ''' value outside the Int32 range throws OverflowException.
        ''' </summary>
        Friend Shared Function bjco(ByVal a As Decimal) As Integer
            Return CInt(a)
        End Function
        ''' <summary>
        ''' Another NumericUpDown read. Value is Decimal, so when the result is widened to Double by
        ''' its paired wrapper, it can lose precision past roughly 15 digits.
        ''' </summary>
        Friend Shared Function bhvb(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcp(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvc(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcq(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvd(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcr(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhve(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcs(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvf(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjct(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvg(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcu(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvh(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcv(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvi(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcw(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvj(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcx(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvk(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcy(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvl(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjcz(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvm(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjda(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvn(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdb(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvo(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdc(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvp(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdd(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvq(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjde(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvr(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdf(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvs(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdg(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvt(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdh(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        Friend Shared Function bhvu(ByVal a As Object) As Decimal
            Return DirectCast(a, NumericUpDown).Value
        End Function
        Friend Shared Function bjdi(ByVal a As Decimal) As Double
            Return CDbl(a)
        End Function
        ''' <summary>
        ''' Same Checked read as bhuv, with the same Indeterminate behaviour for three-state boxes.
        ''' </summary>
        Friend Shared Function bhvv(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Function bhvw(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Function bhvx(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Function bhvy(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        ''' <summary>
        ''' ProjectData.SetProjectError copies the exception into the Visual Basic Err object, so
        ''' Err.Number and Err.Description describe it until bieg clears them.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Exception)
            ProjectData.SetProjectError(a)
        End Sub
        ''' <summary>
        ''' Casts to Exception before reading Message; a non-Exception argument throws
        ''' InvalidCastException instead of returning text.
        ''' </summary>
        Friend Shared Function bhvz(ByVal a As Object) As String
            Return DirectCast(a, Exception).Message
        End Function
        ''' <summary>
        ''' MessageBox.Show with text only has no owner, an empty caption and one OK button, so it
        ''' returns DialogResult.OK after blocking the calling thread until dismissed.
        ''' </summary>
        Friend Shared Function biym(ByVal a As String) As DialogResult
            Return MessageBox.Show(a)
        End Function
        ''' <summary>
        ''' Err.Clear resets Err.Number to 0 and empties Description, undoing what Ћ(Exception)
        ''' recorded.
        ''' </summary>
        Friend Shared Sub bieg()
            Err.Clear()
        End Sub
        Friend Shared Function bhwa(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biuk(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function biob(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' CInt on an Object: "7" gives 7, "7.5" gives 8 by half-to-even rounding, and DBNull
        ''' throws InvalidCastException.
        ''' </summary>
        Friend Shared Function bhwb(ByVal a As Object) As Integer
            Return CInt(a)
        End Function
        ''' <summary>
        ''' Setting CheckBox.Checked raises CheckedChanged only when the value actually changes, so
        ''' assigning the current value runs no handler.
        ''' </summary>
        Friend Shared Sub bicc(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        ''' <summary>
        ''' Setting a RadioButton's Checked to True unchecks the other radio buttons in the same
        ''' container when AutoCheck is on; setting it to False checks no other button.
        ''' </summary>
        Friend Shared Sub bicd(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bice(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        ''' <summary>
        ''' Setting Enabled to False blocks input on the control and on its child controls;
        ''' assigning the current value raises no EnabledChanged.
        ''' </summary>
        Friend Shared Sub bicf(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        ''' <summary>
        ''' String.Equals with a StringComparison: Nothing in a throws NullReferenceException after
        ''' the cast, while Nothing in b just gives False. With OrdinalIgnoreCase, ".PNG" equals
        ''' ".png".
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        ''' <summary>
        ''' ConvertFrom again; the returned Object needs a further cast, and a bad value surfaces as
        ''' an exception from the converter, not as Nothing.
        ''' </summary>
        Friend Shared Function bjca(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        Friend Shared Function bjcb(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        Friend Shared Sub bicg(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bich(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Sub bici(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Sub bicj(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bick(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Sub bicl(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Sub bicm(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bicn(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Sub bico(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Sub bicp(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bicq(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Sub bicr(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        ''' <summary>
        ''' Width of the image in pixels, used with Height to size a scaled copy.
        ''' </summary>
        Friend Shared Function bhwc(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhwd(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        ''' <summary>
        ''' Graphics.FromImage throws for images with an indexed pixel format, such as palette
        ''' bitmaps. The returned Graphics holds a GDI+ handle until bhwg disposes it.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Image) As Graphics
            Return Graphics.FromImage(a)
        End Function
        ''' <summary>
        ''' InterpolationMode must be set before DrawImage, because it decides how pixels are
        ''' resampled when the drawing is scaled.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As InterpolationMode)
            DirectCast(a, Graphics).InterpolationMode = b
        End Sub
        Friend Shared Function bhwe(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhwf(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        ''' <summary>
        ''' DrawImage into a rectangle scales the source to fit: a 400 by 200 image drawn at 0, 0
        ''' with width 100 and height 50 shrinks by four in each direction.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As Image, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, ByVal f As Integer)
            DirectCast(a, Graphics).DrawImage(b, c, d, e, f)
        End Sub
        ''' <summary>
        ''' Disposing the Graphics frees its handle but leaves the image it drew on intact and
        ''' usable.
        ''' </summary>
        Friend Shared Sub bhwg(ByVal a As Object)
            DirectCast(a, Graphics).Dispose()
        End Sub
        ''' <summary>
        ''' Disposes through IDisposable, so it works for any disposable object; an image disposed
        ''' while a PictureBox still shows it makes the next repaint throw.
        ''' </summary>
        Friend Shared Sub bhwh(ByVal a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' Assigning PictureBox.Image does not dispose the previous image, and assigning Nothing
        ''' clears the display.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As Image)
            DirectCast(a, PictureBox).Image = b
        End Sub
        ''' <summary>
        ''' Control.Update paints invalidated areas at once instead of waiting for the next paint
        ''' message, so a new image appears before further long work on the same thread.
        ''' </summary>
        Friend Shared Sub bhwi(ByVal a As Object)
            DirectCast(a, Control).Update()
        End Sub
        Friend Shared Function bhwj(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biul(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function bioc(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' Same CBool conversion as bhum; a stored string "False" or "0" gives False.
        ''' </summary>
        Friend Shared Function bhwk(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub bics(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Function bhwl(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function bium(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function biod(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhwm(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub bict(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Function bhwn(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biun(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function bioe(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhwo(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub bicu(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Function bhwp(ByVal a As Object) As DataRowCollection
            Return DirectCast(a, DataTable).Rows
        End Function
        Friend Shared Function biuo(ByVal a As Object, ByVal b As Integer) As DataRow
            Return DirectCast(a, DataRowCollection)(b)
        End Function
        Friend Shared Function biof(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        ''' <summary>
        ''' CStr on a field value before splitting it; a DBNull field throws here, before any split
        ''' happens.
        ''' </summary>
        Friend Shared Function bhwq(ByVal a As Object) As String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' String.Split keeps empty entries and does no trimming: "10;20" split on ";"c gives "10"
        ''' and "20", while "10;;20" gives three parts, the middle one empty.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As Char()) As String()
            Return DirectCast(a, String).Split(b)
        End Function
        ''' <summary>
        ''' CDec on a string parses with the current culture's decimal separator, so "1.5" and "1,5"
        ''' can read differently on different machines; an empty or non-numeric string throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function biyn(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        ''' <summary>
        ''' Setting NumericUpDown.Value outside Minimum to Maximum throws
        ''' ArgumentOutOfRangeException rather than clamping, so a parsed value must already be in
        ''' range.
        ''' </summary>
        Friend Shared Sub biwi(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function biyo(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwj(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        ''' <summary>
        ''' Indexer read as in binu; the column name has to match the table's column exactly as the
        ''' table defines it.
        ''' </summary>
        Friend Shared Function biog(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhwr(ByVal a As Object) As String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Same split as Ћ(Object, Char()); a value with no separator comes back as a one-element
        ''' array holding the whole string.
        ''' </summary>
        Friend Shared Function bjej(ByVal a As Object, ByVal b As Char()) As String()
            Return DirectCast(a, String).Split(b)
        End Function
        Friend Shared Function biyp(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwk(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function biyq(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwl(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function bioh(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhws(ByVal a As Object) As String
            Return CStr(a)
        End Function
        Friend Shared Function bjek(ByVal a As Object, ByVal b As Char()) As String()
            Return DirectCast(a, String).Split(b)
        End Function
        Friend Shared Function biyr(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwm(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function biys(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwn(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function bioi(ByVal a As Object, ByVal b As String) As Object
            Return DirectCast(a, DataRow)(b)
        End Function
        Friend Shared Function bhwt(ByVal a As Object) As String
            Return CStr(a)
        End Function
        Friend Shared Function bjel(ByVal a As Object, ByVal b As Char()) As String()
            Return DirectCast(a, String).Split(b)
        End Function
        Friend Shared Function biyt(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwo(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        Friend Shared Function biyu(ByVal a As String) As Decimal
            Return CDec(a)
        End Function
        Friend Shared Sub biwp(ByVal a As Object, ByVal b As Decimal)
            DirectCast(a, NumericUpDown).Value = b
        End Sub
        ''' <summary>
        ''' Five-argument MessageBox.Show: the default-button argument picks which button Enter
        ''' presses, and the return value is the button clicked, such as DialogResult.Yes.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As String, ByVal b As String, ByVal c As MessageBoxButtons, ByVal d As MessageBoxIcon, ByVal e As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(a, b, c, d, e)
        End Function
        ''' <summary>
        ''' Setting Form.DialogResult to anything but None on a form shown with ShowDialog closes
        ''' it, and ShowDialog returns this value.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As DialogResult)
            DirectCast(a, Form).DialogResult = b
        End Sub
        Friend Shared Sub bjem(ByVal a As Object, ByVal b As DialogResult)
            DirectCast(a, Form).DialogResult = b
        End Sub
        ''' <summary>
        ''' ButtonBase.Text includes any mnemonic ampersand, so "&amp;Save" compares unequal to
        ''' "Save".
        ''' </summary>
        Friend Shared Function bhwu(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        Friend Shared Function bhwv(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        ''' <summary>
        ''' Operators.CompareString returns 0 for equal strings and a negative or positive number
        ''' otherwise. True in c compares text without regard to case under the current culture,
        ''' False compares binary values, and Nothing counts as "".
        ''' </summary>
        Friend Shared Function bjao(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        ''' <summary>
        ''' Enabled setter as in bicf; typically paired with the comparison just before it, though
        ''' nothing here links the two.
        ''' </summary>
        Friend Shared Sub bicv(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Function bhww(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        Friend Shared Function bjap(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        Friend Shared Sub bicw(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Function bhwx(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        Friend Shared Function bjaq(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        Friend Shared Sub bicx(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Function bhwy(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        Friend Shared Function bjar(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        Friend Shared Sub bicy(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Function bhwz(ByVal a As Object) As String
            Return DirectCast(a, ButtonBase).Text
        End Function
        Friend Shared Function bjas(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        Friend Shared Sub bicz(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Function bjds(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        Friend Shared Function bjcc(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        Friend Shared Function bjcd(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        ''' <summary>
        ''' Image width in pixels for a second scaling path identical to bhwc through bhwi.
        ''' </summary>
        Friend Shared Function bhxa(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhxb(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        ''' <summary>
        ''' Same Graphics.FromImage as Ћ(Image), with the same rule on indexed pixel formats.
        ''' </summary>
        Friend Shared Function bjdz(ByVal a As Image) As Graphics
            Return Graphics.FromImage(a)
        End Function
        Friend Shared Sub bjeb(ByVal a As Object, ByVal b As InterpolationMode)
            DirectCast(a, Graphics).InterpolationMode = b
        End Sub
        Friend Shared Function bhxc(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhxd(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        ''' <summary>
        ''' Same scaling DrawImage: the last two integers are the target width and height, not a
        ''' bottom-right corner.
        ''' </summary>
        Friend Shared Sub bjed(ByVal a As Object, ByVal b As Image, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, ByVal f As Integer)
            DirectCast(a, Graphics).DrawImage(b, c, d, e, f)
        End Sub
        Friend Shared Sub bhxe(ByVal a As Object)
            DirectCast(a, Graphics).Dispose()
        End Sub
        Friend Shared Sub bjef(ByVal a As Object, ByVal b As Image)
            DirectCast(a, PictureBox).Image = b
        End Sub
        Friend Shared Sub bhxf(ByVal a As Object)
            DirectCast(a, Control).Update()
        End Sub
        ''' <summary>
        ''' CheckBox setter; CheckedChanged runs synchronously inside this call whenever the value
        ''' changes.
        ''' </summary>
        Friend Shared Sub bida(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        Friend Shared Sub bidb(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
        ''' <summary>
        ''' RadioButton setter. Checking several buttons of one container in sequence leaves only
        ''' the last one checked while AutoCheck is on.
        ''' </summary>
        Friend Shared Sub bidc(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bidd(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bide(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bidf(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Sub bidg(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        ''' <summary>
        ''' Checked read used alone, with no paired conversion.
        ''' </summary>
        Friend Shared Function bhxg(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Sub bidh(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        ''' <summary>
        ''' PictureBox image assignment as in Ћ(Object, Image); the earlier image, if any, remains
        ''' undisposed.
        ''' </summary>
        Friend Shared Sub bjeg(ByVal a As Object, ByVal b As Image)
            DirectCast(a, PictureBox).Image = b
        End Sub
        Friend Shared Sub bidi(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        Friend Shared Sub bjeh(ByVal a As Object, ByVal b As Image)
            DirectCast(a, PictureBox).Image = b
        End Sub
        ''' <summary>
        ''' RadioButton.Checked read. In a container with AutoCheck buttons, at most one of them
        ''' reports True after user clicks.
        ''' </summary>
        Friend Shared Function bhxh(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Function bhxi(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Function bhxj(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Function bhxk(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Function bhxl(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Sub bidj(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, RadioButton).Checked = b
        End Sub
        Friend Shared Function bhxm(ByVal a As Object) As Boolean
            Return DirectCast(a, CheckBox).Checked
        End Function
        Friend Shared Sub bidk(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, Control).Enabled = b
        End Sub
        ''' <summary>
        ''' Sets the dialog's title bar text; an empty string leaves the system default title.
        ''' </summary>
        Friend Shared Sub bioj(ByVal a As Object, ByVal b As String)
            DirectCast(a, FileDialog).Title = b
        End Sub
        ''' <summary>
        ''' RestoreDirectory True puts the process's current directory back after the dialog closes,
        ''' so later relative paths are not redirected by the user's browsing.
        ''' </summary>
        Friend Shared Sub bidl(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, FileDialog).RestoreDirectory = b
        End Sub
        ''' <summary>
        ''' Presets FileName, which the dialog shows as the suggested name; after OK the same
        ''' property holds the user's full path.
        ''' </summary>
        Friend Shared Sub biok(ByVal a As Object, ByVal b As String)
            DirectCast(a, FileDialog).FileName = b
        End Sub
        ''' <summary>
        ''' ShowDialog blocks until the dialog closes and returns OK or Cancel; FileName is
        ''' meaningful only after OK.
        ''' </summary>
        Friend Shared Function bhxn(ByVal a As Object) As DialogResult
            Return DirectCast(a, CommonDialog).ShowDialog()
        End Function
        Friend Shared Function bhxo(ByVal a As Object) As String
            Return DirectCast(a, FileDialog).FileName
        End Function
        ''' <summary>
        ''' Path.GetExtension keeps the dot and the original case: "card.JPG" gives ".JPG", and a
        ''' name without an extension gives "". A case-insensitive comparison is therefore needed to
        ''' match ".jpg".
        ''' </summary>
        Friend Shared Function biyv(ByVal a As String) As String
            Return Path.GetExtension(a)
        End Function
        ''' <summary>
        ''' Extension comparison wrapper; with StringComparison.OrdinalIgnoreCase, ".Jpg" and ".jpg"
        ''' are equal.
        ''' </summary>
        Friend Shared Function bjdt(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        Friend Shared Function bjdu(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        Friend Shared Function bjdv(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        Friend Shared Function bjdw(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        Friend Shared Function bjdx(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        ''' <summary>
        ''' Four-argument MessageBox.Show: the first button is the default, and the result is the
        ''' button pressed.
        ''' </summary>
        Friend Shared Function bize(ByVal a As String, ByVal b As String, ByVal c As MessageBoxButtons, ByVal d As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(a, b, c, d)
        End Function
        Friend Shared Function bhxp(ByVal a As Object) As String
            Return DirectCast(a, FileDialog).FileName
        End Function
        Friend Shared Function bjdy(ByVal a As Object, ByVal b As String, ByVal c As StringComparison) As Boolean
            Return DirectCast(a, String).Equals(b, c)
        End Function
        ''' <summary>
        ''' ConvertFrom as in Ћ(Object, Object); the converter passed in decides what the result is.
        ''' </summary>
        Friend Shared Function bjce(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        Friend Shared Function bhxq(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhxr(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        ''' <summary>
        ''' Third copy of the FromImage, InterpolationMode, DrawImage and Dispose sequence, with the
        ''' same order rules.
        ''' </summary>
        Friend Shared Function bjea(ByVal a As Image) As Graphics
            Return Graphics.FromImage(a)
        End Function
        Friend Shared Sub bjec(ByVal a As Object, ByVal b As InterpolationMode)
            DirectCast(a, Graphics).InterpolationMode = b
        End Sub
        Friend Shared Function bhxs(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Width
        End Function
        Friend Shared Function bhxt(ByVal a As Object) As Integer
            Return DirectCast(a, Image).Height
        End Function
        Friend Shared Sub bjee(ByVal a As Object, ByVal b As Image, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer, ByVal f As Integer)
            DirectCast(a, Graphics).DrawImage(b, c, d, e, f)
        End Sub
        Friend Shared Sub bhxu(ByVal a As Object)
            DirectCast(a, Graphics).Dispose()
        End Sub
        ''' <summary>
        ''' Dispose through IDisposable; after this call the object must not be used again,
        ''' including by a PictureBox that still references it.
        ''' </summary>
        Friend Shared Sub bhxv(ByVal a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub
        Friend Shared Function bjcf(ByVal a As Object, ByVal b As Object) As Object
            Return DirectCast(a, TypeConverter).ConvertFrom(b)
        End Function
        Friend Shared Sub bjei(ByVal a As Object, ByVal b As Image)
            DirectCast(a, PictureBox).Image = b
        End Sub
        Friend Shared Sub bhxw(ByVal a As Object)
            DirectCast(a, Control).Update()
        End Sub
        ''' <summary>
        ''' NumericUpDown.Text is the displayed text, which can differ from Value while the user is
        ''' still typing.
        ''' </summary>
        Friend Shared Function bhxx(ByVal a As Object) As String
            Return DirectCast(a, NumericUpDown).Text
        End Function
        ''' <summary>
        ''' String.Length after a cast; Nothing throws NullReferenceException, and "" gives 0.
        ''' </summary>
        Friend Shared Function bhxy(ByVal a As Object) As Integer
            Return DirectCast(a, String).Length
        End Function
        ''' <summary>
        ''' UpDownBase.Select(start, length) highlights text in the edit box: for "125", Select(0,
        ''' 3) selects all of it.
        ''' </summary>
        Friend Shared Sub bjav(ByVal a As Object, ByVal b As Integer, ByVal c As Integer)
            DirectCast(a, UpDownBase).Select(b, c)
        End Sub
        ''' <summary>
        ''' KeyCode leaves out modifier keys, so Ctrl+Enter still reports Keys.Enter.
        ''' </summary>
        Friend Shared Function bhxz(ByVal a As Object) As Keys
            Return DirectCast(a, KeyEventArgs).KeyCode
        End Function
        ''' <summary>
        ''' Setting SuppressKeyPress to True also sets Handled, so no KeyPress event follows and the
        ''' control does not receive the character.
        ''' </summary>
        Friend Shared Sub bidm(ByVal a As Object, ByVal b As Boolean)
            DirectCast(a, KeyEventArgs).SuppressKeyPress = b
        End Sub
        ''' <summary>
        ''' SendKeys.Send queues keystrokes to the active window, so "{TAB}" moves focus to the next
        ''' control; it needs a running message loop.
        ''' </summary>
        Friend Shared Sub biyw(ByVal a As String)
            SendKeys.Send(a)
        End Sub
        ''' <summary>
        ''' CreateCommand binds the new command to this connection but does not open it.
        ''' </summary>
        Friend Shared Function bhya(ByVal a As Object) As SqlCommand
            Return DirectCast(a, SqlConnection).CreateCommand()
        End Function
        ''' <summary>
        ''' Open must come before BeginTransaction and before any execution; opening an already open
        ''' connection throws InvalidOperationException.
        ''' </summary>
        Friend Shared Sub bhyb(ByVal a As Object)
            DirectCast(a, SqlConnection).Open()
        End Sub
        ''' <summary>
        ''' BeginTransaction needs an open connection, and SqlClient allows only one pending
        ''' transaction per connection, so a second call before commit or rollback throws.
        ''' </summary>
        Friend Shared Function bhyc(ByVal a As Object) As SqlTransaction
            Return DirectCast(a, SqlConnection).BeginTransaction()
        End Function
        ''' <summary>
        ''' A command on a connection with a pending transaction must have Transaction set to it;
        ''' otherwise ExecuteNonQuery throws InvalidOperationException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As SqlTransaction)
            DirectCast(a, SqlCommand).Transaction = b
        End Sub
        Friend Shared Function bhyd(ByVal a As Object) As Boolean
            Return DirectCast(a, RadioButton).Checked
        End Function
        Friend Shared Function bhye(ByVal a As Object) As SqlParameterCollection
            Return DirectCast(a, SqlCommand).Parameters
        End Function
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As String, ByVal c As SqlDbType, ByVal d As Integer) As SqlParameter
            Return DirectCast(a, SqlParameterCollection).Add(b, c, d)
        End Function
        ''' <summary>
        ''' A Value of Nothing leaves the parameter unsupplied, and the server rejects the command;
        ''' DBNull.Value sends SQL NULL instead.
        ''' </summary>
        Friend Shared Sub bjcg(ByVal a As Object, ByVal b As Object)
            DirectCast(a, SqlParameter).Value = b
        End Sub
        Friend Shared Sub biol(ByVal a As Object, ByVal b As String)
            DirectCast(a, SqlCommand).CommandText = b
        End Sub
        ''' <summary>
        ''' Reads back CommandText, so the text set through biol can be compared before execution.
        ''' </summary>
        Friend Shared Function bhyf(ByVal a As Object) As String
            Return DirectCast(a, SqlCommand).CommandText
        End Function
        Friend Shared Function bjat(ByVal a As String, ByVal b As String, ByVal c As Boolean) As Integer
            Return Operators.CompareString(a, b, c)
        End Function
        ''' <summary>
        ''' ExecuteNonQuery returns the number of rows affected by INSERT, UPDATE or DELETE and -1
        ''' for other statements. A server error throws SqlException and leaves any transaction open
        ''' for the caller to roll back.
        ''' </summary>
        Friend Shared Function bhyg(ByVal a As Object) As Integer
            Return DirectCast(a, SqlCommand).ExecuteNonQuery()
        End Function
    End Class
End Class
