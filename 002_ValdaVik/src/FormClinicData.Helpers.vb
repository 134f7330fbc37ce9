' Collects, in the nested Helpers class of FormClinicData, shared one-line wrappers that take
' their target as Object, cast it with DirectCast to a Windows Forms or System.Drawing type, and
' then read, write or call one member on it. Many wrappers differ only in their numeric suffix and
' have the same body. Helpers holds no fields, so calls share no state. The order that matters is
' the one the types impose: a Font from GetFont before GetFontSize, and a Graphics before GetHdc,
' then ReleaseHdc, then disposal. CaptureControl follows that sequence to copy a window into a
' Bitmap, and DisposeForm runs the form's teardown.
Option Explicit On
Option Strict Off

Imports System.ComponentModel
Imports System.Drawing

Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

    Partial Friend Class Helpers

        ''' <summary>
        ''' DirectCast performs no conversion, so a target that is not a Control or a derived type
        ''' raises InvalidCastException. A Nothing target passes the cast and then fails with
        ''' NullReferenceException on the member access. Every Object-taking wrapper below follows
        ''' this rule for its own cast type.
        ''' </summary>
        Friend Shared Function GetHeight1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        ''' <summary>
        ''' Math.Round with one argument sends midpoints to the nearest even number: 2.5 becomes 2,
        ''' 3.5 becomes 4 and -2.5 becomes -2. The result is still a Double, so assigning it to an
        ''' Integer property relies on the implicit narrowing that Option Strict Off permits.
        ''' </summary>
        Friend Shared Function Round1(ByVal value As Double) As Double
            Return Math.Round(value)
        End Function

        ''' <summary>
        ''' Top is in pixels from the top of the parent's client area. A negative value places the
        ''' control partly above the visible region.
        ''' </summary>
        Friend Shared Sub SetTop1(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        ''' <summary>
        ''' The Width and Height setters are limited by the control's MinimumSize and MaximumSize,
        ''' so the stored value can differ from the one passed in. Read it back through a getter
        ''' when the exact result matters.
        ''' </summary>
        Friend Shared Sub SetWidth1(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Width = value
        End Sub

        ''' <summary>
        ''' Changing Height raises the control's Resize and layout handling inside this call, before
        ''' the caller's next statement runs.
        ''' </summary>
        Friend Shared Sub SetHeight1(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        ''' <summary>
        ''' False hides the control together with all of its children. Reading Visible later returns
        ''' False whenever any parent is hidden, even if this control's own flag is True.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        ''' <summary>
        ''' Right is Left plus Width in parent coordinates: a control at Left 12 with Width 100
        ''' returns 112, the first pixel column past its right edge.
        ''' </summary>
        Friend Shared Function GetRight1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Right
        End Function

        ''' <summary>
        ''' Left is measured from the parent's client-area origin. The SetLeft wrappers numbered 1
        ''' through 9 all assign it in the same way.
        ''' </summary>
        Friend Shared Sub SetLeft1(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        ''' <summary>
        ''' Behaves the same as the other GetLeft wrappers. Reading Left and then writing a changed
        ''' value through a SetLeft wrapper is how a control is shifted sideways.
        ''' </summary>
        Friend Shared Function GetLeft1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft2(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        ''' <summary>
        ''' Returns the control's effective Font, which is inherited from the parent when none was
        ''' set on the control itself.
        ''' </summary>
        Friend Shared Function GetFont1(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        ''' <summary>
        ''' Casts to Font, not Control, so the argument must be the Font returned by a GetFont
        ''' wrapper, not the control. Size is the em size in the font's own Unit, so a 9-point font
        ''' returns 9 whatever the display scaling.
        ''' </summary>
        Friend Shared Function GetFontSize1(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetLeft2(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft3(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetFont2(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        ''' <summary>
        ''' Same as GetFontSize1. Passing the control here instead of its Font raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function GetFontSize2(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetLeft3(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft4(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetFont3(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize3(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetLeft4(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft5(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetFont4(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize4(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetLeft5(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft6(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetFont5(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize5(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetLeft6(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft7(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        ''' <summary>
        ''' Casts to CheckBox specifically, so a RadioButton passed here raises InvalidCastException
        ''' even though it also has a Checked property.
        ''' </summary>
        Friend Shared Function GetChecked1(ByVal target As Object) As Boolean
            Return DirectCast(target, CheckBox).Checked
        End Function

        ''' <summary>
        ''' Bottom is Top plus Height: Top 40 and Height 23 give 63, the first row below the
        ''' control, where a control stacked beneath it can start.
        ''' </summary>
        Friend Shared Function GetBottom1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Bottom
        End Function

        Friend Shared Function GetHeight2(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Sub SetTop2(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetFont6(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize6(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        ''' <summary>
        ''' Top is read in the parent's client coordinates. Pairing it with a SetTop wrapper moves a
        ''' control vertically relative to its current place.
        ''' </summary>
        Friend Shared Function GetTop1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Sub SetTop3(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetFont7(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize7(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetTop2(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Sub SetTop4(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetFont8(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize8(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetTop3(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Sub SetTop5(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetFont9(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize9(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetTop4(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Sub SetTop6(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetFont10(ByVal target As Object) As System.Drawing.Font
            Return DirectCast(target, Control).Font
        End Function

        Friend Shared Function GetFontSize10(ByVal target As Object) As Single
            Return DirectCast(target, System.Drawing.Font).Size
        End Function

        Friend Shared Function GetTop5(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Sub SetTop7(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Function GetTop6(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Function GetHeight3(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Function GetHeight4(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        ''' <summary>
        ''' Rounds exactly like Round1: 10.5 becomes 10 and 11.5 becomes 12.
        ''' </summary>
        Friend Shared Function Round2(ByVal value As Double) As Double
            Return Math.Round(value)
        End Function

        Friend Shared Sub SetTop8(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        ''' <summary>
        ''' Assigning a value different from the current one raises CheckedChanged, so its handlers
        ''' run synchronously inside this call. Assigning the current value raises nothing.
        ''' </summary>
        Friend Shared Sub SetChecked1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, CheckBox).Checked = value
        End Sub

        ''' <summary>
        ''' Disabling a container also blocks input to its children. While the parent is disabled, a
        ''' child's Enabled property reads False regardless of its own setting.
        ''' </summary>
        Friend Shared Sub SetEnabled1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Enabled = value
        End Sub

        Friend Shared Sub SetWidth2(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Width = value
        End Sub

        Friend Shared Sub SetHeight2(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        Friend Shared Sub SetVisible2(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Function GetLeft7(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft8(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetTop7(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Function GetHeight5(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Sub SetTop9(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        Friend Shared Sub SetWidth3(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Width = value
        End Sub

        Friend Shared Sub SetHeight3(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        Friend Shared Sub SetVisible3(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Function GetLeft8(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Left
        End Function

        Friend Shared Sub SetLeft9(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Left = value
        End Sub

        Friend Shared Function GetTop8(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Top
        End Function

        Friend Shared Function GetHeight6(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Sub SetTop10(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Top = value
        End Sub

        ''' <summary>
        ''' CreateGraphics returns a new Graphics for the control's client area, which the caller
        ''' owns and must dispose, for example through DisposeGraphics1 or DisposeGraphics2.
        ''' Anything drawn on it is lost at the control's next repaint.
        ''' </summary>
        Friend Shared Function CreateGraphics1(ByVal target As Object) As System.Drawing.Graphics
            Return DirectCast(target, Control).CreateGraphics()
        End Function

        ''' <summary>
        ''' ClientRectangle always starts at (0, 0) and excludes borders and scroll bars. Its Width
        ''' and Height are therefore the drawable area, not the outer size that the GetWidth and
        ''' GetHeight wrappers return.
        ''' </summary>
        Friend Shared Function GetClientRectangle1(ByVal target As Object) As System.Drawing.Rectangle
            Return DirectCast(target, Control).ClientRectangle
        End Function

        Friend Shared Function GetClientRectangle2(ByVal target As Object) As System.Drawing.Rectangle
            Return DirectCast(target, Control).ClientRectangle
        End Function

        ''' <summary>
        ''' Graphics.FromImage throws when the image has an indexed pixel format. The returned
        ''' Graphics draws straight into the image's pixels and must be disposed by the caller.
        ''' </summary>
        Friend Shared Function GraphicsFromImage1(ByVal picture As System.Drawing.Image) As System.Drawing.Graphics
            Return System.Drawing.Graphics.FromImage(picture)
        End Function

        ''' <summary>
        ''' While this device context is held, GDI+ calls on the same Graphics fail. Each GetHdc
        ''' must therefore be matched by ReleaseHdc with the same handle before the Graphics is used
        ''' again or disposed.
        ''' </summary>
        Friend Shared Function GetHdc1(ByVal target As Object) As IntPtr
            Return DirectCast(target, System.Drawing.Graphics).GetHdc()
        End Function

        Friend Shared Function GetHdc2(ByVal target As Object) As IntPtr
            Return DirectCast(target, System.Drawing.Graphics).GetHdc()
        End Function

        ''' <summary>
        ''' Image Width and Height are the bitmap's pixel dimensions and are independent of any
        ''' control showing the image. Comparing them with a control's size gives the scale factor
        ''' for drawing.
        ''' </summary>
        Friend Shared Function GetImageWidth1(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Width
        End Function

        Friend Shared Function GetImageHeight1(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Height
        End Function

        ''' <summary>
        ''' Pass the exact handle that GetHdc returned on the same Graphics. Releasing it is what
        ''' allows the GDI+ drawing or Dispose that follows to succeed.
        ''' </summary>
        Friend Shared Sub ReleaseHdc1(ByVal target As Object, ByVal hdc As IntPtr)
            DirectCast(target, System.Drawing.Graphics).ReleaseHdc(hdc)
        End Sub

        Friend Shared Sub ReleaseHdc2(ByVal target As Object, ByVal hdc As IntPtr)
            DirectCast(target, System.Drawing.Graphics).ReleaseHdc(hdc)
        End Sub

        ''' <summary>
        ''' Disposing releases the GDI+ object. For a Graphics obtained from an image, the pixels
        ''' already drawn stay in that image.
        ''' </summary>
        Friend Shared Sub DisposeGraphics1(ByVal target As Object)
            DirectCast(target, System.Drawing.Graphics).Dispose()
        End Sub

        Friend Shared Sub DisposeGraphics2(ByVal target As Object)
            DirectCast(target, System.Drawing.Graphics).Dispose()
        End Sub

        ''' <summary>
        ''' Label.Text is never Nothing when read back: assigning Nothing stores an empty string.
        ''' </summary>
        Friend Shared Function GetLabelText1(ByVal target As Object) As String
            Return DirectCast(target, Label).Text
        End Function

        ''' <summary>
        ''' Changing Text on a label with AutoSize True resizes the label immediately, which can
        ''' shift its Right and Bottom values.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub

        ''' <summary>
        ''' Returns the effective visibility: False while the label or any parent is hidden,
        ''' including while the form has not yet been shown.
        ''' </summary>
        Friend Shared Function GetVisible1(ByVal target As Object) As Boolean
            Return DirectCast(target, Control).Visible
        End Function

        Friend Shared Sub SetVisible4(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Function GetLabelText2(ByVal target As Object) As String
            Return DirectCast(target, Label).Text
        End Function

        Friend Shared Sub SetLabelText2(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub

        Friend Shared Function GetVisible2(ByVal target As Object) As Boolean
            Return DirectCast(target, Control).Visible
        End Function

        Friend Shared Sub SetVisible5(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        ''' <summary>
        ''' Width is the outer width including borders, which is larger than the ClientRectangle
        ''' width for a bordered control.
        ''' </summary>
        Friend Shared Function GetWidth1(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetHeight7(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        ''' <summary>
        ''' Assigning Size sets width and height in one step, so the control is laid out once
        ''' instead of once per dimension.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub

        ''' <summary>
        ''' KeyCode carries no modifier flags, so Ctrl+Enter and Enter both give Keys.Enter. Check
        ''' the event's Modifiers when the distinction matters.
        ''' </summary>
        Friend Shared Function GetKeyCode1(ByVal target As Object) As Keys
            Return DirectCast(target, KeyEventArgs).KeyCode
        End Function

        ''' <summary>
        ''' Setting SuppressKeyPress to True also sets Handled. The KeyPress event for this key then
        ''' does not fire and the control does not receive the character.
        ''' </summary>
        Friend Shared Sub SetSuppressKeyPress1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, KeyEventArgs).SuppressKeyPress = value
        End Sub

        ''' <summary>
        ''' SendKeys.Send queues keystrokes to the active application without waiting for them to be
        ''' processed. The characters +, ^, %, ~, parentheses and braces have special meaning, so
        ''' literal ones must be wrapped in braces.
        ''' </summary>
        Friend Shared Sub SendKeys1(ByVal keyText As String)
            System.Windows.Forms.SendKeys.Send(keyText)
        End Sub

        Friend Shared Sub SetVisible6(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible7(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible8(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible9(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible10(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible11(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible12(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible13(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetDialogTitle1(ByVal target As Object, ByVal value As String)
            DirectCast(target, FileDialog).Title = value
        End Sub

        ''' <summary>
        ''' With RestoreDirectory True, the process's current directory is put back when the dialog
        ''' closes. Relative paths used elsewhere then do not follow the folder the user browsed to.
        ''' </summary>
        Friend Shared Sub SetRestoreDirectory1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, FileDialog).RestoreDirectory = value
        End Sub

        ''' <summary>
        ''' A FileName set before ShowDialog is the name offered initially. After the dialog returns
        ''' OK, the FileName wrappers read the full path the user chose.
        ''' </summary>
        Friend Shared Sub SetFileName1(ByVal target As Object, ByVal value As String)
            DirectCast(target, FileDialog).FileName = value
        End Sub

        ''' <summary>
        ''' Casting to CommonDialog accepts both open and save dialogs. The call blocks until the
        ''' user closes the dialog and returns OK or Cancel.
        ''' </summary>
        Friend Shared Function ShowDialog1(ByVal target As Object) As DialogResult
            Return DirectCast(target, CommonDialog).ShowDialog()
        End Function

        Friend Shared Function GetFileName1(ByVal target As Object) As String
            Return DirectCast(target, FileDialog).FileName
        End Function

        ''' <summary>
        ''' Path.GetExtension keeps the leading dot and the original case: "C:\img\photo.PNG" gives
        ''' ".PNG", a name without a dot gives an empty string, and Nothing gives Nothing.
        ''' </summary>
        Friend Shared Function GetExtension1(ByVal path As String) As String
            Return System.IO.Path.GetExtension(path)
        End Function

        ''' <summary>
        ''' The comparison argument decides case handling: with StringComparison.OrdinalIgnoreCase
        ''' ".PNG" equals ".png", while Ordinal treats them as different. A Nothing target fails
        ''' with NullReferenceException, whereas a Nothing value simply returns False.
        ''' </summary>
        Friend Shared Function StringEquals1(ByVal target As Object, ByVal value As String, ByVal comparison As StringComparison) As Boolean
            Return DirectCast(target, String).Equals(value, comparison)
        End Function

        Friend Shared Function StringEquals2(ByVal target As Object, ByVal value As String, ByVal comparison As StringComparison) As Boolean
            Return DirectCast(target, String).Equals(value, comparison)
        End Function

        Friend Shared Function StringEquals3(ByVal target As Object, ByVal value As String, ByVal comparison As StringComparison) As Boolean
            Return DirectCast(target, String).Equals(value, comparison)
        End Function

        Friend Shared Function StringEquals4(ByVal target As Object, ByVal value As String, ByVal comparison As StringComparison) As Boolean
            Return DirectCast(target, String).Equals(value, comparison)
        End Function

        ''' <summary>
        ''' MessageBox.Show blocks until the user answers and returns the DialogResult of the button
        ''' pressed, for example Yes or No with MessageBoxButtons.YesNo.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Function GetFileName2(ByVal target As Object) As String
            Return DirectCast(target, FileDialog).FileName
        End Function

        ''' <summary>
        ''' TypeConverter.ConvertFrom throws NotSupportedException when the converter cannot read
        ''' the value's type. The result is typed Object, so the caller casts it to the expected
        ''' type.
        ''' </summary>
        Friend Shared Function ConvertFrom1(ByVal target As Object, ByVal value As Object) As Object
            Return DirectCast(target, TypeConverter).ConvertFrom(value)
        End Function

        Friend Shared Function GetImageSize1(ByVal target As Object) As System.Drawing.Size
            Return DirectCast(target, System.Drawing.Image).Size
        End Function

        ''' <summary>
        ''' After Dispose the image can no longer be drawn. A PictureBox still pointing at it would
        ''' fail on its next paint, so detach it first.
        ''' </summary>
        Friend Shared Sub DisposeImage1(ByVal target As Object)
            DirectCast(target, System.Drawing.Image).Dispose()
        End Sub

        Friend Shared Function GetSize1(ByVal target As Object) As System.Drawing.Size
            Return DirectCast(target, Control).Size
        End Function

        Friend Shared Sub SetSize2(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub

        ''' <summary>
        ''' With AutoScroll True, the container shows scroll bars once its child controls extend
        ''' past its client area, and it moves those children as the user scrolls.
        ''' </summary>
        Friend Shared Sub SetAutoScroll1(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ScrollableControl).AutoScroll = value
        End Sub

        Friend Shared Function GetWidth2(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetHeight8(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Function GetImageHeight2(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Height
        End Function

        ''' <summary>
        ''' Border3DSize is the system's three-dimensional border thickness in pixels. If it is 2, a
        ''' 200-pixel outer width leaves 196 inside, after one border is subtracted per side.
        ''' </summary>
        Friend Shared Function GetBorder3DSize1() As System.Drawing.Size
            Return SystemInformation.Border3DSize
        End Function

        Friend Shared Function GetImageWidth2(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Width
        End Function

        Friend Shared Function GraphicsFromImage2(ByVal picture As System.Drawing.Image) As System.Drawing.Graphics
            Return System.Drawing.Graphics.FromImage(picture)
        End Function

        Friend Shared Function ConvertFrom2(ByVal target As Object, ByVal value As Object) As Object
            Return DirectCast(target, TypeConverter).ConvertFrom(value)
        End Function

        ''' <summary>
        ''' Drawing into a destination rectangle scales the whole image to fit it. A 400 by 300
        ''' image drawn at width 200 and height 150 is halved in each direction, while a different
        ''' aspect ratio stretches it.
        ''' </summary>
        Friend Shared Sub DrawImage1(ByVal target As Object, ByVal picture As System.Drawing.Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            DirectCast(target, System.Drawing.Graphics).DrawImage(picture, x, y, width, height)
        End Sub

        ''' <summary>
        ''' Accepts any IDisposable, so the same helper releases a Graphics, an Image, a Brush or
        ''' another GDI+ object.
        ''' </summary>
        Friend Shared Sub Dispose1(ByVal target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Image.Clone returns a separate Image, typed as Object, which the caller must cast and
        ''' later dispose independently of the source.
        ''' </summary>
        Friend Shared Function CloneImage1(ByVal target As Object) As Object
            Return DirectCast(target, System.Drawing.Image).Clone()
        End Function

        Friend Shared Sub DisposeImage2(ByVal target As Object)
            DirectCast(target, System.Drawing.Image).Dispose()
        End Sub

        ''' <summary>
        ''' Assigning Image does not dispose the image previously shown, so the caller still owns
        ''' both the old and the new image.
        ''' </summary>
        Friend Shared Sub SetPictureImage1(ByVal target As Object, ByVal picture As System.Drawing.Image)
            DirectCast(target, PictureBox).Image = picture
        End Sub

        Friend Shared Function GetHeight9(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Function GetBorder3DSize2() As System.Drawing.Size
            Return SystemInformation.Border3DSize
        End Function

        Friend Shared Function GetWidth3(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetBorder3DSize3() As System.Drawing.Size
            Return SystemInformation.Border3DSize
        End Function

        Friend Shared Function GetBorder3DSize4() As System.Drawing.Size
            Return SystemInformation.Border3DSize
        End Function

        Friend Shared Sub SetWidth4(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Width = value
        End Sub

        Friend Shared Function GetHeight10(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        ''' <summary>
        ''' HorizontalScrollBarHeight is the system height of a horizontal scroll bar in pixels.
        ''' Subtracting it from a container's height leaves the space above a visible bar.
        ''' </summary>
        Friend Shared Function GetHorizontalScrollBarHeight1() As Integer
            Return SystemInformation.HorizontalScrollBarHeight
        End Function

        Friend Shared Sub SetHeight4(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        Friend Shared Sub SetAutoScroll2(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ScrollableControl).AutoScroll = value
        End Sub

        ''' <summary>
        ''' AutoScrollPosition reads back as negative offsets: after scrolling 40 pixels right and
        ''' 120 down, the getter returns (-40, -120).
        ''' </summary>
        Friend Shared Function GetAutoScrollPosition1(ByVal target As Object) As System.Drawing.Point
            Return DirectCast(target, ScrollableControl).AutoScrollPosition
        End Function

        Friend Shared Function GetAutoScrollPosition2(ByVal target As Object) As System.Drawing.Point
            Return DirectCast(target, ScrollableControl).AutoScrollPosition
        End Function

        Friend Shared Function GetWidth4(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetWidth5(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        ''' <summary>
        ''' The setter expects positive distances, the opposite sign of the getter. Restoring a
        ''' position read earlier therefore needs New Point(-saved.X, -saved.Y).
        ''' </summary>
        Friend Shared Sub SetAutoScrollPosition1(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, ScrollableControl).AutoScrollPosition = value
        End Sub

        Friend Shared Function GetWidth6(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Sub SetWidth5(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Width = value
        End Sub

        Friend Shared Function GetHeight11(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Sub SetHeight5(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        Friend Shared Function GetWidth7(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetHeight12(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Function GraphicsFromImage3(ByVal picture As System.Drawing.Image) As System.Drawing.Graphics
            Return System.Drawing.Graphics.FromImage(picture)
        End Function

        Friend Shared Function ConvertFrom3(ByVal target As Object, ByVal value As Object) As Object
            Return DirectCast(target, TypeConverter).ConvertFrom(value)
        End Function

        Friend Shared Sub DrawImage2(ByVal target As Object, ByVal picture As System.Drawing.Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            DirectCast(target, System.Drawing.Graphics).DrawImage(picture, x, y, width, height)
        End Sub

        Friend Shared Sub Dispose2(ByVal target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub

        Friend Shared Function CloneImage2(ByVal target As Object) As Object
            Return DirectCast(target, System.Drawing.Image).Clone()
        End Function

        Friend Shared Sub DisposeImage3(ByVal target As Object)
            DirectCast(target, System.Drawing.Image).Dispose()
        End Sub

        Friend Shared Sub SetPictureImage2(ByVal target As Object, ByVal picture As System.Drawing.Image)
            DirectCast(target, PictureBox).Image = picture
        End Sub

        Friend Shared Sub SetVisible14(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Sub SetPictureImage3(ByVal target As Object, ByVal picture As System.Drawing.Image)
            DirectCast(target, PictureBox).Image = picture
        End Sub

        Friend Shared Sub SetVisible15(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub

        Friend Shared Function GetAutoScrollPosition3(ByVal target As Object) As System.Drawing.Point
            Return DirectCast(target, ScrollableControl).AutoScrollPosition
        End Function

        Friend Shared Function GetAutoScrollPosition4(ByVal target As Object) As System.Drawing.Point
            Return DirectCast(target, ScrollableControl).AutoScrollPosition
        End Function

        ''' <summary>
        ''' Returns the image object the PictureBox currently holds, not a copy. Disposing it
        ''' affects what the box displays.
        ''' </summary>
        Friend Shared Function GetPictureImage1(ByVal target As Object) As System.Drawing.Image
            Return DirectCast(target, PictureBox).Image
        End Function

        ''' <summary>
        ''' Cloning the displayed image gives the caller a copy it can modify or dispose without
        ''' touching the PictureBox's own image.
        ''' </summary>
        Friend Shared Function CloneImage3(ByVal target As Object) As Object
            Return DirectCast(target, System.Drawing.Image).Clone()
        End Function

        Friend Shared Function GetWidth8(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Width
        End Function

        Friend Shared Function GetHeight13(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Function GetImageWidth3(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Width
        End Function

        Friend Shared Function GetImageHeight3(ByVal target As Object) As Integer
            Return DirectCast(target, System.Drawing.Image).Height
        End Function

        Friend Shared Function GraphicsFromImage4(ByVal picture As System.Drawing.Image) As System.Drawing.Graphics
            Return System.Drawing.Graphics.FromImage(picture)
        End Function

        ''' <summary>
        ''' The unit describes srcRect. With GraphicsUnit.Pixel, a srcRect of (100, 50, 200, 100)
        ''' copies that 200 by 100 pixel region, and a destRect of 400 by 200 doubles it on output.
        ''' </summary>
        Friend Shared Sub DrawImage3(ByVal target As Object, ByVal picture As System.Drawing.Image, ByVal destRect As System.Drawing.Rectangle, ByVal srcRect As System.Drawing.Rectangle, ByVal unit As GraphicsUnit)
            DirectCast(target, System.Drawing.Graphics).DrawImage(picture, destRect, srcRect, unit)
        End Sub

        Friend Shared Sub Dispose3(ByVal target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub

        Friend Shared Sub DisposeImage4(ByVal target As Object)
            DirectCast(target, System.Drawing.Image).Dispose()
        End Sub

        Friend Shared Function CloneImage4(ByVal target As Object) As Object
            Return DirectCast(target, System.Drawing.Image).Clone()
        End Function

        Friend Shared Sub DisposeImage5(ByVal target As Object)
            DirectCast(target, System.Drawing.Image).Dispose()
        End Sub

        Friend Shared Function GetSize2(ByVal target As Object) As System.Drawing.Size
            Return DirectCast(target, Control).Size
        End Function

        Friend Shared Sub SetSize3(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub

        Friend Shared Sub SetPictureImage4(ByVal target As Object, ByVal picture As System.Drawing.Image)
            DirectCast(target, PictureBox).Image = picture
        End Sub

        Friend Shared Sub SetAutoScroll3(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ScrollableControl).AutoScroll = value
        End Sub

        Friend Shared Function GetHeight14(ByVal target As Object) As Integer
            Return DirectCast(target, Control).Height
        End Function

        Friend Shared Sub SetHeight6(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).Height = value
        End Sub

        ''' <summary>
        ''' Type.GetTypeFromHandle turns a runtime type handle into its Type object, the same Type
        ''' that GetType(T) produces.
        ''' </summary>
        Friend Shared Function GetTypeFromHandle1(ByVal handle As RuntimeTypeHandle) As Type
            Return Type.GetTypeFromHandle(handle)
        End Function

        ''' <summary>
        ''' ConvertTo throws NotSupportedException when the converter cannot produce destinationType
        ''' from the given value.
        ''' </summary>
        Friend Shared Function ConvertTo1(ByVal target As Object, ByVal value As Object, ByVal destinationType As Type) As Object
            Return DirectCast(target, TypeConverter).ConvertTo(value, destinationType)
        End Function

        ''' <summary>
        ''' X is in the client coordinates of the control that raised the event, so a click 5 pixels
        ''' inside its left edge gives 5 wherever the control sits on the form.
        ''' </summary>
        Friend Shared Function GetMouseX1(ByVal target As Object) As Integer
            Return DirectCast(target, MouseEventArgs).X
        End Function

        ''' <summary>
        ''' Applies the form's disposal to its components container, then hands the same form and
        ''' flag on to DisposeBase.
        ''' </summary>
        Friend Shared Sub DisposeForm(ByVal form As Object, ByVal disposing As Boolean)
            ' Try/Finally makes DisposeBase run with the same arguments even when disposing the
            ' components throws.
            Try
                ' Components are released only when disposing is True and the container exists.
                ' When disposing is False, only DisposeBase is reached.
                If disposing AndAlso DirectCast(form, FormClinicData).components IsNot Nothing Then
                    DisposeObject(DirectCast(form, FormClinicData).components)
                End If
            Finally
                DisposeBase(form, disposing)
            End Try
        End Sub

        ''' <summary>
        ''' Produces a Bitmap of the source control's window. The bitmap is sized through
        ''' CaptureWidth and CaptureHeight and filled by PrintWindow through a device context taken
        ''' from a Graphics over the bitmap.
        ''' </summary>
        Friend Shared Function CaptureControl(ByVal owner As Object, ByVal source As System.Windows.Forms.Control) As Bitmap
            ' The size comes from the source control. A zero or negative dimension makes the
            ' Bitmap constructor throw ArgumentException before any capture happens.
            Dim bmp As Bitmap = New Bitmap(CaptureWidth(source), CaptureHeight(source))
            Dim g As System.Drawing.Graphics = CaptureGraphics(bmp)
            ' The raw device context is what PrintWindow writes into. GDI+ calls on g are not
            ' allowed until the context is released.
            Dim hdc As IntPtr = CaptureHdc(g)
            ' PrintWindow receives the source's window handle, the bitmap's device context and a
            ' flag value of 0.
            FormClinicData.PrintWindow(CaptureHandle(source), hdc, 0)
            ' The device context is released before the Graphics is disposed, because disposing a
            ' Graphics whose context is still held fails.
            ReleaseCaptureHdc(g, hdc)
            DisposeCaptureGraphics(g)
            ' The caller takes ownership of the returned Bitmap and must dispose it. Disposing g
            ' has already finished, and the captured pixels remain in bmp.
            Return bmp
        End Function

    End Class

End Class
