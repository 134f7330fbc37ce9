Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class Helpers

        ''' <summary>
        ''' Font is an ambient property, so child controls that never set their own font follow the
        ''' one assigned here, and assigning Nothing makes the control fall back to its parent's
        ''' font.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal target As Object, ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' The Decimal returned always lies between the control's Minimum and Maximum, so that
        ''' range bounds any arithmetic built on it; a target that is not a NumericUpDown raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function GetValue1(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' Decimal multiplication keeps up to 28 significant digits, so 1.5 * 20 gives exactly 30.0
        ''' with no binary rounding error; a product beyond the Decimal range throws
        ''' OverflowException instead of wrapping.
        ''' </summary>
        Friend Shared Function Multiply1(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' CInt rounds a fractional Decimal to the nearest Integer and sends exact halves to the
        ''' even neighbour: 12.5 becomes 12, 13.5 becomes 14 and -0.5 becomes 0. A value outside the
        ''' Integer range throws OverflowException.
        ''' </summary>
        Friend Shared Function ToInt1(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Left is measured in pixels from the left edge of the parent's client area, not from the
        ''' screen, and setting it moves the control and raises its Move and LocationChanged events.
        ''' </summary>
        Friend Shared Sub SetLeft1(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Function GetValue2(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' Works by the same rule as Multiply1; for example 0.75 * 640 is exactly 480.00, so a
        ''' later ToInt conversion has no fraction to round.
        ''' </summary>
        Friend Shared Function Multiply2(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' Because ties go to the even neighbour, 100.5 becomes 100 while 101.5 becomes 102, so two
        ''' settings one unit apart can end up two pixels apart.
        ''' </summary>
        Friend Shared Function ToInt2(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Top is the distance from the top of the parent's client area, and a negative value is
        ''' accepted, placing the control partly above the visible area.
        ''' </summary>
        Friend Shared Sub SetTop1(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Function GetValue3(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply3(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt3(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Width includes the control's border; a MinimumSize, MaximumSize or AutoSize setting on
        ''' the control can leave it at a different width from the one assigned.
        ''' </summary>
        Friend Shared Sub SetWidth1(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        ''' <summary>
        ''' Math.Round on a Double uses round-half-to-even by default, so 2.5 gives 2.0 and 3.5
        ''' gives 4.0; the result is still a Double and needs a further conversion before it can
        ''' serve as a pixel count.
        ''' </summary>
        Friend Shared Function RoundDouble1(ByVal value As Double) As Double
            Return Math.Round(value)
        End Function
        ''' <summary>
        ''' As with width, MinimumSize, MaximumSize or AutoSize can override the height assigned
        ''' here; reading Height afterwards shows the size actually applied.
        ''' </summary>
        Friend Shared Sub SetHeight1(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        ''' <summary>
        ''' BackColor is ambient: when the control never set its own colour, the getter returns the
        ''' parent's BackColor, so the value read may come from a container.
        ''' </summary>
        Friend Shared Function GetBackColor1(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        ''' <summary>
        ''' ForeColor is ambient too, so setting it on a container recolours the text of every child
        ''' that has no ForeColor of its own.
        ''' </summary>
        Friend Shared Sub SetForeColor1(ByVal target As Object, ByVal value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        ''' <summary>
        ''' Hiding a container also hides its children; a child's Visible getter then reports False
        ''' even if its own flag was last set to True.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub SetVisible2(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        ''' <summary>
        ''' Checked is True for both the Checked and the Indeterminate state of a three-state
        ''' CheckBox; only CheckState tells those two apart.
        ''' </summary>
        Friend Shared Function IsChecked1(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        ''' <summary>
        ''' For an editable ComboBox, Text is whatever was typed and need not match any item; for a
        ''' DropDownList it is the text of the selected item.
        ''' </summary>
        Friend Shared Function GetComboText1(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue4(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' CSng keeps only about seven significant digits, so a Decimal of 12345678.9 comes back as
        ''' 12345679, and small fractions become the nearest binary fraction.
        ''' </summary>
        Friend Shared Function ToSingle1(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        ''' <summary>
        ''' A Font holds GDI resources, and the control keeps using the one passed here, so it must
        ''' not be disposed while the control can still paint with it.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal target As Object, ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Function GetValue5(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' No rounding happens at this step; the Decimal product keeps its scale, so 2.50 * 4 gives
        ''' 10.00, and only a later ToInt conversion removes any fraction.
        ''' </summary>
        Friend Shared Function Multiply4(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt4(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Assigning Left leaves Width unchanged, so the right edge, Left plus Width, moves by the
        ''' same amount as the left edge.
        ''' </summary>
        Friend Shared Sub SetLeft2(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Function GetValue6(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply5(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt5(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Top plus Height gives Bottom, and moving the top edge keeps the height, so Bottom shifts
        ''' by the same number of pixels.
        ''' </summary>
        Friend Shared Sub SetTop2(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Function GetValue7(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply6(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt6(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        ''' <summary>
        ''' Setting Width raises Resize and SizeChanged and can start a layout pass for docked or
        ''' anchored children; several size changes made between SuspendLayout and ResumeLayout are
        ''' laid out once.
        ''' </summary>
        Friend Shared Sub SetWidth2(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        ''' <summary>
        ''' Ties go to the even value in both directions, so Math.Round(-2.5) gives -2.0 and
        ''' Math.Round(-3.5) gives -4.0.
        ''' </summary>
        Friend Shared Function RoundDouble2(ByVal value As Double) As Double
            Return Math.Round(value)
        End Function
        Friend Shared Sub SetHeight2(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Function GetBackColor2(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        Friend Shared Sub SetForeColor2(ByVal target As Object, ByVal value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        ''' <summary>
        ''' The cast targets Control, so any control or form is accepted; for a Form, setting
        ''' Visible to True shows it modelessly.
        ''' </summary>
        Friend Shared Sub SetVisible3(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub SetVisible4(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Function IsChecked2(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetComboText2(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue8(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' Narrowing a 128-bit Decimal to a 32-bit Single means 0.1 becomes the nearest
        ''' representable value, about 0.100000001.
        ''' </summary>
        Friend Shared Function ToSingle2(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        Friend Shared Sub SetFont3(ByVal target As Object, ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Function GetValue9(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply7(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt7(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetLeft3(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Function GetValue10(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply8(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt8(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetTop3(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Function GetValue11(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply9(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt9(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetWidth3(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        Friend Shared Function RoundDouble3(ByVal value As Double) As Double
            Return Math.Round(value)
        End Function
        Friend Shared Sub SetHeight3(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Function GetBackColor3(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        Friend Shared Sub SetForeColor3(ByVal target As Object, ByVal value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub SetVisible5(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub SetVisible6(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Function IsChecked3(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetValue12(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' The Decimal product keeps every digit, so applying Divide to it afterwards, rather than
        ''' before, avoids rounding a repeating quotient first.
        ''' </summary>
        Friend Shared Function Multiply10(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' Decimal division throws DivideByZeroException when right is zero, so a divisor read from
        ''' a control whose Minimum is zero must be excluded before this call; with a nonzero
        ''' divisor, 7 / 2 gives exactly 3.5.
        ''' </summary>
        Friend Shared Function Divide1(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        ''' <summary>
        ''' A repeating quotient such as 1 / 3 arrives as 0.3333333333333333333333333333 and CSng
        ''' reduces it to about 0.33333334.
        ''' </summary>
        Friend Shared Function ToSingle3(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        Friend Shared Sub SetFont4(ByVal target As Object, ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Function GetValue13(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply11(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' Traced with Multiply11 and ToInt10: a value of 150 times 3 is 450, divided by 4 is
        ''' 112.5, and CInt turns that tie into 112.
        ''' </summary>
        Friend Shared Function Divide2(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        Friend Shared Function ToInt10(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetWidth4(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        Friend Shared Function GetValue14(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply12(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' A repeating quotient is cut at Decimal precision, so 10 / 3 * 3 gives
        ''' 9.9999999999999999999999999999 rather than 10, while 10 * 3 / 3 stays exactly 10.
        ''' </summary>
        Friend Shared Function Divide3(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        ''' <summary>
        ''' CInt of a value like 9.9999999999999999999999999999 gives 10, so for whole-number
        ''' results the rounding absorbs the tiny error left by division.
        ''' </summary>
        Friend Shared Function ToInt11(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetHeight4(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Function GetValue15(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply13(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt12(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetLeft4(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Function GetValue16(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply14(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt13(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetTop4(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        ''' <summary>
        ''' Width here is the outer width including the border; the client area the control paints
        ''' inside its border can be smaller than this number.
        ''' </summary>
        Friend Shared Function GetWidth1(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Function GetHeight1(ByVal target As Object) As Integer
            Return CType(target, Control).Height
        End Function
        ''' <summary>
        ''' Graphics.FromImage draws straight onto the image's pixels and throws for images with an
        ''' indexed pixel format; the Graphics it returns holds an unmanaged handle that the caller
        ''' must release through DisposeGraphics or DisposeObject.
        ''' </summary>
        Friend Shared Function GraphicsFromImage1(ByVal image As Image) As Graphics
            Return Graphics.FromImage(image)
        End Function
        ''' <summary>
        ''' AntiAlias and HighQuality blend the edge pixels of lines and shapes drawn afterwards on
        ''' this Graphics only; text quality is governed separately by TextRenderingHint.
        ''' </summary>
        Friend Shared Sub SetSmoothingMode1(ByVal target As Object, ByVal value As System.Drawing.Drawing2D.SmoothingMode)
            CType(target, Graphics).SmoothingMode = value
        End Sub
        ''' <summary>
        ''' Pens.Black is a shared pen owned by the framework and returned without copying; changing
        ''' its width or colour throws ArgumentException, so other widths need a new Pen.
        ''' </summary>
        Friend Shared Function BlackPen1() As Pen
            Return Pens.Black
        End Function
        ''' <summary>
        ''' Image.Width is the bitmap's pixel width, independent of any control showing it; for an
        ''' image 200 pixels wide the rightmost column is x = 199, so a point at x = Width lies one
        ''' pixel outside.
        ''' </summary>
        Friend Shared Function GetImageWidth1(ByVal target As Object) As Integer
            Return CType(target, Image).Width
        End Function
        Friend Shared Function GetImageHeight1(ByVal target As Object) As Integer
            Return CType(target, Image).Height
        End Function
        ''' <summary>
        ''' Coordinates are in the Graphics' units, which for one from FromImage are that image's
        ''' pixels; points outside the image are clipped without any error.
        ''' </summary>
        Friend Shared Sub DrawLine1(ByVal target As Object, ByVal pen As Pen, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            CType(target, Graphics).DrawLine(pen, x1, y1, x2, y2)
        End Sub
        Friend Shared Function BlackPen2() As Pen
            Return Pens.Black
        End Function
        Friend Shared Function GetImageHeight2(ByVal target As Object) As Integer
            Return CType(target, Image).Height
        End Function
        Friend Shared Function GetImageWidth2(ByVal target As Object) As Integer
            Return CType(target, Image).Width
        End Function
        Friend Shared Sub DrawLine2(ByVal target As Object, ByVal pen As Pen, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            CType(target, Graphics).DrawLine(pen, x1, y1, x2, y2)
        End Sub
        ''' <summary>
        ''' After Dispose, any further call on the same Graphics throws, so all drawing on it must
        ''' be finished first; the image it drew on stays valid and keeps the drawn pixels.
        ''' </summary>
        Friend Shared Sub DisposeGraphics1(ByVal target As Object)
            CType(target, Graphics).Dispose()
        End Sub
        ''' <summary>
        ''' The label keeps a reference to the image and paints it at ImageAlign over its
        ''' background, so disposing that image while the label still shows it breaks later
        ''' painting.
        ''' </summary>
        Friend Shared Sub SetLabelImage1(ByVal target As Object, ByVal value As Image)
            CType(target, Label).Image = value
        End Sub
        ''' <summary>
        ''' Casting to IDisposable lets one member release any disposable object, such as a
        ''' Graphics, Pen, Font or Image; an object that does not implement IDisposable raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub DisposeObject1(ByVal target As Object)
            CType(target, IDisposable).Dispose()
        End Sub
        Friend Shared Sub SetVisible7(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub SetVisible8(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Function IsChecked4(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetValue17(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply15(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        ''' <summary>
        ''' Traced with GetValue17 and Multiply15: a value of 80 times 640 is 51200, divided by 100
        ''' gives 512.
        ''' </summary>
        Friend Shared Function Divide4(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        Friend Shared Function ToInt14(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetWidth5(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        Friend Shared Function GetValue18(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply16(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function Divide5(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        Friend Shared Function ToInt15(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetHeight5(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Function GetValue19(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply17(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt16(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetLeft5(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Function GetValue20(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Multiply18(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left * right
        End Function
        Friend Shared Function ToInt17(ByVal value As Decimal) As Integer
            Return CInt(value)
        End Function
        Friend Shared Sub SetTop5(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Sub SetVisible9(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub SetVisible10(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Function GetWidth2(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Function GetHeight2(ByVal target As Object) As Integer
            Return CType(target, Control).Height
        End Function
        Friend Shared Function GraphicsFromImage2(ByVal image As Image) As Graphics
            Return Graphics.FromImage(image)
        End Function
        ''' <summary>
        ''' The Font returned may be inherited from a parent and belongs to that control, so the
        ''' caller must not dispose it.
        ''' </summary>
        Friend Shared Function GetFont1(ByVal target As Object) As Font
            Return CType(target, Control).Font
        End Function
        Friend Shared Function GetLabelText1(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        ''' <summary>
        ''' Brushes.Black is a shared framework brush; like the stock pens it must not be disposed
        ''' or altered by callers.
        ''' </summary>
        Friend Shared Function BlackBrush1() As Brush
            Return Brushes.Black
        End Function
        ''' <summary>
        ''' The StringFormat decides alignment: with Alignment set to Center, x becomes the
        ''' horizontal centre of the text instead of its left edge, and Nothing gives the default
        ''' top-left placement.
        ''' </summary>
        Friend Shared Sub DrawString1(ByVal target As Object, ByVal text As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal format As StringFormat)
            CType(target, Graphics).DrawString(text, font, brush, x, y, format)
        End Sub
        Friend Shared Function GetLabelText2(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        ''' <summary>
        ''' Passing a width makes MeasureString wrap the text at that width, so text needing 300
        ''' pixels on one line, measured at width 120, comes back no wider than 120 and taller by
        ''' the extra lines.
        ''' </summary>
        Friend Shared Function MeasureString1(ByVal target As Object, ByVal text As String, ByVal font As Font, ByVal width As Integer, ByVal format As StringFormat) As SizeF
            Return CType(target, Graphics).MeasureString(text, font, width, format)
        End Function
        Friend Shared Function RedPen1() As Pen
            Return Pens.Red
        End Function
        ''' <summary>
        ''' The outline spans from x to x + width and from y to y + height, so a rectangle at x = 0
        ''' with width equal to a bitmap's width loses its right side; width minus one keeps all
        ''' four sides inside.
        ''' </summary>
        Friend Shared Sub DrawRectangle1(ByVal target As Object, ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            CType(target, Graphics).DrawRectangle(pen, x, y, width, height)
        End Sub
        ''' <summary>
        ''' CreateGraphics returns a Graphics for the control's current on-screen surface; anything
        ''' drawn there is erased at the next repaint, and the caller must dispose the Graphics.
        ''' </summary>
        Friend Shared Function CreateGraphics1(ByVal target As Object) As Graphics
            Return CType(target, Control).CreateGraphics()
        End Function
        ''' <summary>
        ''' Results depend on the Graphics: one from CreateGraphics measures at screen resolution
        ''' and one from an image at that image's resolution, so the same text can measure
        ''' differently.
        ''' </summary>
        Friend Shared Function MeasureString2(ByVal target As Object, ByVal text As String, ByVal font As Font, ByVal width As Integer, ByVal format As StringFormat) As SizeF
            Return CType(target, Graphics).MeasureString(text, font, width, format)
        End Function
        Friend Shared Sub DisposeGraphics2(ByVal target As Object)
            CType(target, Graphics).Dispose()
        End Sub
        Friend Shared Sub DisposeObject2(ByVal target As Object)
            CType(target, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' The control keeps the image reference and paints it according to BackgroundImageLayout;
        ''' the setter does not dispose an image it replaces.
        ''' </summary>
        Friend Shared Sub SetBackgroundImage1(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Sub SetBackgroundImage2(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        ''' <summary>
        ''' With AutoCheck on, checking one radio button clears the others in the same container, so
        ''' user clicks cannot leave two such buttons checked at once.
        ''' </summary>
        Friend Shared Function IsRadioChecked1(ByVal target As Object) As Boolean
            Return CType(target, RadioButton).Checked
        End Function
        Friend Shared Function IsRadioChecked2(ByVal target As Object) As Boolean
            Return CType(target, RadioButton).Checked
        End Function
        ''' <summary>
        ''' Returns the control's own assigned image, not a copy, or Nothing when none is set.
        ''' </summary>
        Friend Shared Function GetBackgroundImage1(ByVal target As Object) As Image
            Return CType(target, Control).BackgroundImage
        End Function
        Friend Shared Function GetBackgroundImage2(ByVal target As Object) As Image
            Return CType(target, Control).BackgroundImage
        End Function
        Friend Shared Function IsChecked5(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Sub SetBackgroundImage3(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Sub SetBackgroundImage4(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Function IsChecked6(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetWidth3(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Function GetHeight3(ByVal target As Object) As Integer
            Return CType(target, Control).Height
        End Function
        Friend Shared Function GetWidth4(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Function GetHeight4(ByVal target As Object) As Integer
            Return CType(target, Control).Height
        End Function
        Friend Shared Function GraphicsFromImage3(ByVal image As Image) As Graphics
            Return Graphics.FromImage(image)
        End Function
        ''' <summary>
        ''' ConvertFrom turns the value into the converter's target type and returns it as Object
        ''' for the caller to cast; it throws NotSupportedException when the converter cannot handle
        ''' the value's type.
        ''' </summary>
        Friend Shared Function ConvertFrom1(ByVal converter As Object, ByVal value As Object) As Object
            Return CType(converter, System.ComponentModel.TypeConverter).ConvertFrom(value)
        End Function
        Friend Shared Function GetImageWidth3(ByVal target As Object) As Integer
            Return CType(target, Image).Width
        End Function
        Friend Shared Function GetImageHeight3(ByVal target As Object) As Integer
            Return CType(target, Image).Height
        End Function
        ''' <summary>
        ''' DrawImage stretches the whole image into the given rectangle, so a 400 by 300 image
        ''' drawn at width 200 and height 150 is halved both ways, and unequal ratios distort it.
        ''' </summary>
        Friend Shared Sub DrawImage1(ByVal target As Object, ByVal image As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            CType(target, Graphics).DrawImage(image, x, y, width, height)
        End Sub
        Friend Shared Sub DisposeGraphics3(ByVal target As Object)
            CType(target, Graphics).Dispose()
        End Sub
        ''' <summary>
        ''' Clone returns an independent copy with its own pixel data and resources, typed as
        ''' Object; the copy must be disposed separately from the source image.
        ''' </summary>
        Friend Shared Function CloneImage1(ByVal target As Object) As Object
            Return CType(target, Image).Clone()
        End Function
        Friend Shared Function IsChecked7(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Sub SetBackgroundImage5(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Sub SetBackgroundImage6(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        ''' <summary>
        ''' SuspendLayout holds layout logic until a matching ResumeLayout; the calls nest, and
        ''' layout runs again only after every suspend has been matched.
        ''' </summary>
        Friend Shared Sub SuspendLayout1(ByVal target As Object)
            CType(target, Control).SuspendLayout()
        End Sub
        ''' <summary>
        ''' Setting Location moves both coordinates in one update and one Move event, whereas
        ''' separate Left and Top assignments move the control twice.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetSize1(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' With AutoSize on, a new Text resizes the label to fit it, so a width read right
        ''' afterwards reflects the new text.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Function GetWidth5(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Sub SetLeft6(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Sub SetTop6(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Sub SetHeight6(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Sub SetLabelText2(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLeft7(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Sub SetTop7(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Sub SetWidth6(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        ''' <summary>
        ''' ResumeLayout with no argument carries out any pending layout at once when the suspend
        ''' count drops to zero.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As Object)
            CType(target, Control).ResumeLayout()
        End Sub
        Friend Shared Sub SuspendLayout2(ByVal target As Object)
            CType(target, Control).SuspendLayout()
        End Sub
        Friend Shared Sub SetLocation2(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetSize2(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetLabelText3(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Function GetWidth6(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Sub SetLeft8(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Sub SetTop8(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Sub SetHeight7(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Height = value
        End Sub
        Friend Shared Sub SetLabelText4(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLeft9(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        Friend Shared Sub SetTop9(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Top = value
        End Sub
        Friend Shared Sub SetWidth7(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Width = value
        End Sub
        Friend Shared Sub ResumeLayout2(ByVal target As Object)
            CType(target, Control).ResumeLayout()
        End Sub
        ''' <summary>
        ''' The cast targets FileDialog, so the same member serves both open and save dialogs; Title
        ''' sets the dialog's caption text.
        ''' </summary>
        Friend Shared Sub SetDialogTitle1(ByVal target As Object, ByVal value As String)
            CType(target, FileDialog).Title = value
        End Sub
        ''' <summary>
        ''' With RestoreDirectory True, the dialog puts the process's current directory back when it
        ''' closes, so relative paths later resolved by GetFullPath still start from the same
        ''' directory.
        ''' </summary>
        Friend Shared Sub SetRestoreDirectory1(ByVal target As Object, ByVal value As Boolean)
            CType(target, FileDialog).RestoreDirectory = value
        End Sub
        ''' <summary>
        ''' A FileName set before ShowDialog is the name proposed in the dialog; after an OK result
        ''' the property holds the chosen full path.
        ''' </summary>
        Friend Shared Sub SetFileName1(ByVal target As Object, ByVal value As String)
            CType(target, FileDialog).FileName = value
        End Sub
        Friend Shared Sub SetFileName2(ByVal target As Object, ByVal value As String)
            CType(target, FileDialog).FileName = value
        End Sub
        ''' <summary>
        ''' Filter lists description and pattern pairs separated by vertical bars, such as
        ''' "Images|*.png;*.jpg|All files|*.*"; a string with an odd number of parts throws
        ''' ArgumentException.
        ''' </summary>
        Friend Shared Sub SetFilter1(ByVal target As Object, ByVal value As String)
            CType(target, FileDialog).Filter = value
        End Sub
        ''' <summary>
        ''' FilterIndex is 1-based: with the two-entry filter above, 1 selects the image entry and 2
        ''' the all-files entry.
        ''' </summary>
        Friend Shared Sub SetFilterIndex1(ByVal target As Object, ByVal value As Integer)
            CType(target, FileDialog).FilterIndex = value
        End Sub
        ''' <summary>
        ''' ShowDialog blocks until the user closes the dialog and returns OK only when a file was
        ''' confirmed; on Cancel, FileName keeps its earlier value.
        ''' </summary>
        Friend Shared Function ShowDialog1(ByVal target As Object) As DialogResult
            Return CType(target, CommonDialog).ShowDialog()
        End Function
        Friend Shared Function GetFileName1(ByVal target As Object) As String
            Return CType(target, FileDialog).FileName
        End Function
        ''' <summary>
        ''' GetFullPath resolves a relative path against the current directory and collapses
        ''' segments such as "..", so "..\img\a.png" taken from C:\work\cards becomes
        ''' C:\work\img\a.png; the file need not exist.
        ''' </summary>
        Friend Shared Function GetFullPath1(ByVal path As String) As String
            Return System.IO.Path.GetFullPath(path)
        End Function
        ''' <summary>
        ''' GetExtension returns the last extension with its leading period and original case, so
        ''' "scan.final.PNG" gives ".PNG", and matching it requires a case-insensitive comparison.
        ''' </summary>
        Friend Shared Function GetExtension1(ByVal path As String) As String
            Return System.IO.Path.GetExtension(path)
        End Function
        ''' <summary>
        ''' DirectCast requires the target to already be a String; with
        ''' StringComparison.OrdinalIgnoreCase ".PNG" equals ".png", while Ordinal treats them as
        ''' different.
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
        Friend Shared Function StringEquals5(ByVal target As Object, ByVal value As String, ByVal comparison As StringComparison) As Boolean
            Return DirectCast(target, String).Equals(value, comparison)
        End Function
        ''' <summary>
        ''' MessageBox.Show blocks until the user picks a button and returns that button's
        ''' DialogResult, such as Yes or No for MessageBoxButtons.YesNo.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Friend Shared Sub SetBackgroundImage7(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        ''' <summary>
        ''' Disposing frees the image's pixel data, so a control still holding it as BackgroundImage
        ''' can no longer paint it; that reference has to be replaced before this call.
        ''' </summary>
        Friend Shared Sub DisposeImage1(ByVal target As Object)
            CType(target, Image).Dispose()
        End Sub
        Friend Shared Sub SetBackgroundImage8(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Function GetWidth7(ByVal target As Object) As Integer
            Return CType(target, Control).Width
        End Function
        Friend Shared Function GetHeight5(ByVal target As Object) As Integer
            Return CType(target, Control).Height
        End Function
        Friend Shared Function GraphicsFromImage4(ByVal image As Image) As Graphics
            Return Graphics.FromImage(image)
        End Function
        Friend Shared Function ConvertFrom2(ByVal converter As Object, ByVal value As Object) As Object
            Return CType(converter, System.ComponentModel.TypeConverter).ConvertFrom(value)
        End Function
        Friend Shared Function GetImageWidth4(ByVal target As Object) As Integer
            Return CType(target, Image).Width
        End Function
        Friend Shared Function GetImageHeight4(ByVal target As Object) As Integer
            Return CType(target, Image).Height
        End Function
        Friend Shared Sub DrawImage2(ByVal target As Object, ByVal image As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            CType(target, Graphics).DrawImage(image, x, y, width, height)
        End Sub
        Friend Shared Sub DisposeGraphics4(ByVal target As Object)
            CType(target, Graphics).Dispose()
        End Sub
        Friend Shared Function CloneImage2(ByVal target As Object) As Object
            Return CType(target, Image).Clone()
        End Function
        Friend Shared Sub SetBackgroundImage9(ByVal target As Object, ByVal value As Image)
            CType(target, Control).BackgroundImage = value
        End Sub
        Friend Shared Function ConcatStrings1(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function
        Friend Shared Function GetFullPath2(ByVal path As String) As String
            Return System.IO.Path.GetFullPath(path)
        End Function
        ''' <summary>
        ''' File.Exists returns False rather than throwing when the path is invalid, names a
        ''' directory or cannot be checked for lack of permission, so False does not prove the file
        ''' is absent.
        ''' </summary>
        Friend Shared Function FileExists1(ByVal path As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function
        Friend Shared Function ConcatStrings2(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function
        Friend Shared Function ShowMessage2(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        ''' <summary>
        ''' Close raises FormClosing, where a handler can cancel it; a form shown modelessly is
        ''' disposed after closing, while one shown with ShowDialog is only hidden.
        ''' </summary>
        Friend Shared Sub CloseForm1(ByVal target As Object)
            CType(target, Form).Close()
        End Sub
        Friend Shared Function IsChecked8(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetComboText3(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue21(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToSingle4(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        ''' <summary>
        ''' Text returns the caption exactly as stored, including any ampersand mnemonic markers
        ''' that UseMnemonic hides on screen.
        ''' </summary>
        Friend Shared Function GetLabelText3(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        Friend Shared Function GetValue22(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' CDbl keeps about 15 to 17 significant digits, more than a NumericUpDown setting needs,
        ''' but the result is binary, so most decimal fractions are only approximated.
        ''' </summary>
        Friend Shared Function ToDouble1(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue23(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble2(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetLabelText4(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        Friend Shared Function GetFont2(ByVal target As Object) As Font
            Return CType(target, Control).Font
        End Function
        Friend Shared Function GetBackColor4(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        Friend Shared Function IsChecked9(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetComboText4(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue24(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToSingle5(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        Friend Shared Function GetLabelText5(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        Friend Shared Function GetValue25(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        ''' <summary>
        ''' For example, 2.3 becomes about 2.2999999999999998 as a Double, so exact equality tests
        ''' on converted values are unreliable.
        ''' </summary>
        Friend Shared Function ToDouble3(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue26(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble4(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue27(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble5(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetBackColor5(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        ''' <summary>
        ''' Reading Checked never raises CheckedChanged; only assigning the property or a user click
        ''' does.
        ''' </summary>
        Friend Shared Function IsChecked10(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetComboText5(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue28(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToSingle6(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        Friend Shared Function GetLabelText6(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        Friend Shared Function GetValue29(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble6(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue30(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble7(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue31(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble8(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetBackColor6(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        Friend Shared Function IsChecked11(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetComboText6(ByVal target As Object) As String
            Return CType(target, ComboBox).Text
        End Function
        Friend Shared Function GetValue32(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToSingle7(ByVal value As Decimal) As Single
            Return CSng(value)
        End Function
        Friend Shared Function GetLabelText7(ByVal target As Object) As String
            Return CType(target, Label).Text
        End Function
        Friend Shared Function GetValue33(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble9(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue34(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble10(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function GetValue35(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function ToDouble11(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        ''' <summary>
        ''' Color is a value type, so the colour returned is a copy, and changing it has no effect
        ''' on the control.
        ''' </summary>
        Friend Shared Function GetBackColor7(ByVal target As Object) As Color
            Return CType(target, Control).BackColor
        End Function
        Friend Shared Function IsChecked12(ByVal target As Object) As Boolean
            Return CType(target, CheckBox).Checked
        End Function
        Friend Shared Function GetValue36(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function
        Friend Shared Function Divide6(ByVal left As Decimal, ByVal right As Decimal) As Decimal
            Return left / right
        End Function
        Friend Shared Function ToDouble12(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        Friend Shared Function ToDouble13(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
        ''' <summary>
        ''' Like the other Value readers, this throws InvalidCastException for any object that is
        ''' not a NumericUpDown, even a TextBox that shows a number.
        ''' </summary>
        Friend Shared Function GetValue37(ByVal target As Object) As Decimal
            Return CType(target, NumericUpDown).Value
        End Function

    End Class
End Class
