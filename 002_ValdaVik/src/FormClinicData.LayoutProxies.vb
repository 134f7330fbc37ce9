' Sets up the Windows Forms controls of a data-entry form through the nested class Б, which holds
' only shared one-line helpers and keeps no state. Each setter takes its target as Object, casts
' it to a Windows Forms type with CType, and assigns one property: location, size, name, tab
' order, text, colours, fonts, ranges or styles. Colours travel in two steps: a parameterless
' function returns a fixed colour, and the caller passes it to a BackColor or ForeColor setter.
' Child controls are attached the same way, by fetching a parent's Controls collection with one
' helper and handing it to a matching Add helper. Order still counts where Windows Forms
' validates: a NumericUpDown's range must be set before its Value, and AutoSize can override an
' explicit Size.
Partial Class FormClinicData
    Inherits System.Windows.Forms.Form

    Partial Friend Class Б
		''' <summary>
		''' Location is measured in pixels from the top-left of the parent's client area. Every
		''' setter in this class casts the same way: an object of the wrong type throws
		''' InvalidCastException, and a Nothing target fails with NullReferenceException on the
		''' assignment.
		''' </summary>
		Friend Shared Sub ppe(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' Controls.Find and the string indexer of a ControlCollection match on Name. Windows Forms
		''' does not force names to be unique, so a duplicate name makes the string indexer return
		''' only the first match.
		''' </summary>
		Friend Shared Sub psz(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		''' <summary>
		''' On a control whose AutoSize is on, layout can recompute this Size later, so an explicit
		''' size may not last.
		''' </summary>
		Friend Shared Sub qaj(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		''' <summary>
		''' Tab moves between siblings in ascending TabIndex. Where two siblings share an index,
		''' their z-order breaks the tie.
		''' </summary>
		Friend Shared Sub qdr(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Has the same body as ppe. Any of the Location setters works on any Control, so the
		''' choice between them changes nothing at run time.
		''' </summary>
		Friend Shared Sub ppf(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pta(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qak(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qds(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' The cast accepts a Label or any subclass of it. On an auto-sized label, a new Text also
		''' resizes the label to fit.
		''' </summary>
		Friend Shared Sub ptb(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' Ћ is overloaded eight times in this class, and the compile-time type of b picks the
		''' overload. This one sets how the text sits inside the label's bounds, which shows only
		''' when the label is larger than its text, for example when AutoSize is off.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
			CType(a, System.Windows.Forms.Label).TextAlign = b
		End Sub
		Friend Shared Sub ppg(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' MaxLength limits only what the user types. Text assigned through ptd may be longer, and
		''' a negative value throws ArgumentOutOfRangeException.
		''' </summary>
		Friend Shared Sub qdt(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
		End Sub
		Friend Shared Sub ptc(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qal(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdu(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' The cast is to TextBox rather than TextBoxBase, so a RichTextBox target throws
		''' InvalidCastException, although the MaxLength setters accept it.
		''' </summary>
		Friend Shared Sub ptd(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.TextBox).Text = b
		End Sub
		''' <summary>
		''' SystemColors.Control follows the current Windows colour scheme, so the RGB it yields can
		''' differ between machines. It is fed to qmc.
		''' </summary>
		Friend Shared Function qle() As System.Drawing.Color
			Return System.Drawing.SystemColors.Control
		End Function
		''' <summary>
		''' The cast limits this to up-down controls such as NumericUpDown and DomainUpDown, and
		''' only their edit area takes the colour.
		''' </summary>
		Friend Shared Sub qmc(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.UpDownBase).BackColor = b
		End Sub
		Friend Shared Sub pph(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' Because Integer widens only to Decimal and not to an enum, a call such as Ћ(x, 5) lands
		''' here and sets Maximum to 5. If the new Maximum is below Minimum, NumericUpDown lowers
		''' Minimum to match, and a Value above the new Maximum is pulled down to it.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As Decimal)
			CType(a, System.Windows.Forms.NumericUpDown).Maximum = b
		End Sub
		''' <summary>
		''' This mirrors the Maximum overload: a Minimum above the current Maximum raises Maximum to
		''' match, and Value is clamped into the new range.
		''' </summary>
		Friend Shared Sub qms(ByVal a As Object, ByVal b As Decimal)
			CType(a, System.Windows.Forms.NumericUpDown).Minimum = b
		End Sub
		Friend Shared Sub pte(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		''' <summary>
		''' ReadOnly stops typing in the edit box, but the up and down buttons and the arrow keys
		''' can still change the value.
		''' </summary>
		Friend Shared Sub php(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.UpDownBase).ReadOnly = b
		End Sub
		Friend Shared Sub qam(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdv(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Aligns the number or item text inside the up-down control's edit box, for example
		''' right-aligned for figures.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.HorizontalAlignment)
			CType(a, System.Windows.Forms.UpDownBase).TextAlign = b
		End Sub
		''' <summary>
		''' Value must lie within the range set by the two Decimal setters above, or
		''' ArgumentOutOfRangeException is thrown. With the default range of 0 to 100, a Value of
		''' 150 fails unless Maximum is first raised to at least 150, so the range setters must run
		''' before this one.
		''' </summary>
		Friend Shared Sub qmt(ByVal a As Object, ByVal b As Decimal)
			CType(a, System.Windows.Forms.NumericUpDown).Value = b
		End Sub
		''' <summary>
		''' With AutoSize on, a button grows to fit its Text and Font. Under the default GrowOnly
		''' mode it never shrinks below the Size set through the Size setters.
		''' </summary>
		Friend Shared Sub phq(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
		End Sub
		''' <summary>
		''' FlatStyle.System hands button drawing to the operating system. In that mode properties
		''' such as Image and TextAlign are not drawn.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.FlatStyle)
			CType(a, System.Windows.Forms.ButtonBase).FlatStyle = b
		End Sub
		''' <summary>
		''' The second group of setters for another control starts here. The Location, Name, Size
		''' and TabIndex helpers repeat in that order for each control.
		''' </summary>
		Friend Shared Sub ppi(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptf(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qan(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdw(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' In button text, an ampersand marks the next letter as an Alt access key while
		''' UseMnemonic is on. A literal ampersand must be written as two ampersands.
		''' </summary>
		Friend Shared Sub ptg(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.ButtonBase).Text = b
		End Sub
		''' <summary>
		''' While visual styles are active, True draws the themed button face and ignores BackColor.
		''' Set False for a custom BackColor to show.
		''' </summary>
		Friend Shared Sub phr(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
		End Sub
		Friend Shared Sub phs(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
		End Sub
		Friend Shared Sub ppj(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pth(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qao(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdx(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' This is the same ButtonBase Text setter as ptg. The cast accepts any button kind,
		''' including CheckBox and RadioButton.
		''' </summary>
		Friend Shared Sub pti(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.ButtonBase).Text = b
		End Sub
		Friend Shared Sub pht(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
		End Sub
		''' <summary>
		''' DropDownList lets the user pick only existing items and not type free text. DropDown
		''' allows typing, and Simple keeps the list permanently open.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.ComboBoxStyle)
			CType(a, System.Windows.Forms.ComboBox).DropDownStyle = b
		End Sub
		''' <summary>
		''' When FormattingEnabled is true, the list shows its items through its Format event and
		''' FormatString instead of plain ToString.
		''' </summary>
		Friend Shared Sub phu(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ListControl).FormattingEnabled = b
		End Sub
		Friend Shared Sub ppk(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptj(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qap(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdy(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' When AutoSize is on, the label computes its Size from Text and Font. A Size set before
		''' or after through the Size setters is therefore overridden at the next layout.
		''' </summary>
		Friend Shared Sub phv(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		''' <summary>
		''' The MarshalAs attribute on b matters only when a Font crosses a COM interop boundary. In
		''' an ordinary managed call the Font reference is simply assigned. Font is ambient, so
		''' children that never set their own Font take this one.
		''' </summary>
		Friend Shared Sub pmz(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppl(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptk(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qaq(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qdz(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' An auto-sized label re-measures itself when its Text changes, so this call can change
		''' its width.
		''' </summary>
		Friend Shared Sub ptl(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		Friend Shared Sub phw(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		''' <summary>
		''' An auto-sized label is measured with its Font, so changing the Font after the Text also
		''' changes the label's size.
		''' </summary>
		Friend Shared Sub pna(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppm(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptm(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qar(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qea(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub ptn(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' Color.White is a named colour. Comparing it with = against Color.FromArgb(255, 255, 255)
		''' gives False even though the RGB values match, because Color equality also compares the
		''' name.
		''' </summary>
		Friend Shared Function qlf() As System.Drawing.Color
			Return System.Drawing.Color.White
		End Function
		''' <summary>
		''' Takes the colour returned by qlf. BackColor is ambient, so child controls without their
		''' own BackColor show it too.
		''' </summary>
		Friend Shared Sub qmd(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		''' <summary>
		''' This overload sets the Panel border. FixedSingle and Fixed3D draw the border in the
		''' non-client area, so the client area, and with it the space for children, shrinks by the
		''' border width.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.BorderStyle)
			CType(a, System.Windows.Forms.Panel).BorderStyle = b
		End Sub
		''' <summary>
		''' Returns the control's own child collection, so anything added through it changes the
		''' control's children directly. The result is meant to be the a argument of an Add helper
		''' such as qjl.
		''' </summary>
		Friend Shared Function opt(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' a must be a ControlCollection, usually one returned by a getter such as opt; passing the
		''' parent control itself throws InvalidCastException. Add makes the collection's owner the
		''' parent of b and first removes b from any other parent.
		''' </summary>
		Friend Shared Sub qjl(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' Same as opt. Each getter here can be paired with any Add helper, since all of them cast
		''' to the same types.
		''' </summary>
		Friend Shared Function opu(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' A control added later sits behind earlier siblings in z-order. This decides which of two
		''' overlapping controls is drawn on top and the order in which docked controls are laid
		''' out.
		''' </summary>
		Friend Shared Sub qjm(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function opv(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' Adding a control to its own Controls collection throws ArgumentException for a circular
		''' reference. A control already in this collection is not listed a second time.
		''' </summary>
		Friend Shared Sub qjn(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function opw(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjo(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' When set on a container, this Font flows down to every child that has not set its own
		''' Font.
		''' </summary>
		Friend Shared Sub pnb(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppn(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pto(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qas(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qeb(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub ppo(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptp(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qat(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		''' <summary>
		''' TabIndex is defined on Control, but this cast requires a PictureBox, so other control
		''' types throw InvalidCastException.
		''' </summary>
		Friend Shared Sub qec(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.PictureBox).TabIndex = b
		End Sub
		''' <summary>
		''' TabStop is also cast to PictureBox here. It takes part only in tab ordering and does not
		''' make the picture selectable.
		''' </summary>
		Friend Shared Sub phx(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.PictureBox).TabStop = b
		End Sub
		Friend Shared Sub phy(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		Friend Shared Function qlg() As System.Drawing.Color
			Return System.Drawing.Color.White
		End Function
		Friend Shared Sub qme(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		''' <summary>
		''' This Font setter works like pmz; the MarshalAs attribute is again ignored in managed
		''' calls.
		''' </summary>
		Friend Shared Sub pnc(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppp(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptq(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		''' <summary>
		''' This overload sets Padding, the space between the control's edge and its own content or
		''' children. Margin, set through qmy, is the space outside the control.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.Padding)
			CType(a, System.Windows.Forms.Control).Padding = b
		End Sub
		Friend Shared Sub qau(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qed(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' This label text setter is followed by a Visible setter and an AutoSize setter for the
		''' same kind of control, so the text can be filled in while the label is hidden.
		''' </summary>
		Friend Shared Sub ptr(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' A hidden control also hides its children and leaves the tab order. Reading Visible
		''' returns True only when every parent is visible as well.
		''' </summary>
		Friend Shared Sub phz(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Control).Visible = b
		End Sub
		Friend Shared Sub pia(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		''' <summary>
		''' Transparent is valid only for controls with the SupportsTransparentBackColor style, such
		''' as Label, and it is meant to go to qmf. Other controls throw ArgumentException. A
		''' transparent control shows its parent's background, not sibling controls behind it.
		''' </summary>
		Friend Shared Function qlh() As System.Drawing.Color
			Return System.Drawing.Color.Transparent
		End Function
		Friend Shared Sub qmf(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		Friend Shared Sub pnd(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppq(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pts(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qav(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qee(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub ptt(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' Sets the same Label.TextAlign as the ContentAlignment overload of Ћ, so the two can be
		''' swapped.
		''' </summary>
		Friend Shared Sub qmq(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
			CType(a, System.Windows.Forms.Label).TextAlign = b
		End Sub
		''' <summary>
		''' Another White source that matches qlf. Because the function is called afresh for each
		''' use, the colour is fetched anew each time.
		''' </summary>
		Friend Shared Function qli() As System.Drawing.Color
			Return System.Drawing.Color.White
		End Function
		Friend Shared Sub qmg(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		Friend Shared Sub ppr(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' Margin is used only by layout containers such as FlowLayoutPanel and TableLayoutPanel. A
		''' control placed with an absolute Location ignores it.
		''' </summary>
		Friend Shared Sub qmy(ByVal a As Object, ByVal b As System.Windows.Forms.Padding)
			CType(a, System.Windows.Forms.Control).Margin = b
		End Sub
		Friend Shared Sub ptu(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qaw(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		''' <summary>
		''' This overload sets the PictureBox size mode. With Zoom, a 200×100 image in a 100×100 box
		''' is scaled to 100×50 and centred, with 25-pixel bands above and below. StretchImage fills
		''' the box and distorts the image, and AutoSize resizes the box to the image, overriding
		''' Size.
		''' </summary>
		Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.PictureBoxSizeMode)
			CType(a, System.Windows.Forms.PictureBox).SizeMode = b
		End Sub
		''' <summary>
		''' This is the same PictureBox-only TabIndex cast as qec.
		''' </summary>
		Friend Shared Sub qef(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.PictureBox).TabIndex = b
		End Sub
		Friend Shared Sub pib(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.PictureBox).TabStop = b
		End Sub
		Friend Shared Sub pic(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
		End Sub
		''' <summary>
		''' Sets the Font of a button-type control. With AutoSize on, through pic, the new font can
		''' make the button grow.
		''' </summary>
		Friend Shared Sub pne(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub pps(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptv(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qax(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qeg(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Radio buttons in one container form a single group, where checking one clears the others
		''' while AutoCheck is on. Tab enters the group at the checked button when it has TabStop.
		''' </summary>
		Friend Shared Sub pid(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.RadioButton).TabStop = b
		End Sub
		''' <summary>
		''' RadioButton derives from ButtonBase, so this ButtonBase Text cast accepts the radio
		''' buttons configured nearby.
		''' </summary>
		Friend Shared Sub ptw(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.ButtonBase).Text = b
		End Sub
		Friend Shared Sub pie(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
		End Sub
		''' <summary>
		''' With AutoSize on, the radio button's width follows its caption and font, so a Size set
		''' through qay may be overridden.
		''' </summary>
		Friend Shared Sub pif(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
		End Sub
		Friend Shared Sub pnf(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppt(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptx(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qay(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qeh(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' This TabStop setter casts to RadioButton, so it fails on other button types even though
		''' TabStop exists on every Control.
		''' </summary>
		Friend Shared Sub pig(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.RadioButton).TabStop = b
		End Sub
		Friend Shared Sub pty(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.ButtonBase).Text = b
		End Sub
		''' <summary>
		''' With True the radio button uses the themed background, so a BackColor set elsewhere does
		''' not show while visual styles are active.
		''' </summary>
		Friend Shared Sub pih(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
		End Sub
		''' <summary>
		''' A font change takes effect at once and, for an auto-sized control, triggers
		''' re-measurement.
		''' </summary>
		Friend Shared Sub png(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub ppu(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub ptz(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qaz(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qei(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub pua(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' This White source is meant to be paired with qmh for a panel background.
		''' </summary>
		Friend Shared Function qlj() As System.Drawing.Color
			Return System.Drawing.Color.White
		End Function
		Friend Shared Sub qmh(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		''' <summary>
		''' This Panel BorderStyle setter has a unique name and does the same as the BorderStyle
		''' overload of Ћ.
		''' </summary>
		Friend Shared Sub qmv(ByVal a As Object, ByVal b As System.Windows.Forms.BorderStyle)
			CType(a, System.Windows.Forms.Panel).BorderStyle = b
		End Sub
		''' <summary>
		''' The run of getter and adder pairs that starts here attaches many children. Each Add can
		''' trigger a layout pass on the parent unless the parent's layout is suspended.
		''' </summary>
		Friend Shared Function opx(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' The order of these Add calls fixes the z-order of the children: the first one added ends
		''' up in front of the later ones.
		''' </summary>
		Friend Shared Sub qjp(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function opy(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjq(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function opz(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjr(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' Returns the collection itself, so its Count rises by one with every Add passed through
		''' the matching helper.
		''' </summary>
		Friend Shared Function oqa(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' If b already belongs to another parent, it leaves that parent before joining this one,
		''' so a control can never be in two collections at once.
		''' </summary>
		Friend Shared Sub qjs(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqb(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjt(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqc(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qju(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqd(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjv(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqe(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjw(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqf(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjx(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' The getters differ only in name; any of them returns the same collection for the same
		''' parent.
		''' </summary>
		Friend Shared Function oqg(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' Passing Nothing as b adds nothing, while a Nothing collection as a throws
		''' NullReferenceException.
		''' </summary>
		Friend Shared Sub qjy(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqh(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qjz(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqi(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qka(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqj(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qkb(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqk(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qkc(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oql(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qkd(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' Fetching the collection has no side effect, so it can be fetched again for every Add
		''' without any harm.
		''' </summary>
		Friend Shared Function oqm(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qke(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqn(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qkf(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqo(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' Once added, the child's Location is read relative to this parent's client area, not the
		''' form's.
		''' </summary>
		Friend Shared Sub qkg(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqp(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qkh(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqq(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		Friend Shared Sub qki(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		Friend Shared Function oqr(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' This is the last Add helper in this run. What follows sets up individual controls again.
		''' </summary>
		Friend Shared Sub qkj(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' A new control's setup starts here with position, name, size and tab order.
		''' </summary>
		Friend Shared Sub ppv(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pub(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qba(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qej(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub pii(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		''' <summary>
		''' Tomato is a named colour with RGB 255, 99, 71. It is meant for the ForeColor setter qmi.
		''' </summary>
		Friend Shared Function qlk() As System.Drawing.Color
			Return System.Drawing.Color.Tomato
		End Function
		''' <summary>
		''' ForeColor is ambient, so children that have not set their own ForeColor inherit it.
		''' </summary>
		Friend Shared Sub qmi(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).ForeColor = b
		End Sub
		Friend Shared Sub ppw(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub puc(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbb(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qek(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Setting the text leaves the label hidden; pij controls whether it shows.
		''' </summary>
		Friend Shared Sub pud(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' The control stays in its parent's collection while hidden, so setting True later shows
		''' it again without adding it again.
		''' </summary>
		Friend Shared Sub pij(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Control).Visible = b
		End Sub
		Friend Shared Sub ppx(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' Like qdt, this caps typed input only. Zero leaves the length limited only by the text
		''' box itself, and a negative value throws.
		''' </summary>
		Friend Shared Sub qel(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
		End Sub
		Friend Shared Sub pue(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbc(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qem(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub ppy(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		''' <summary>
		''' Another TextBoxBase MaxLength setter. Text assigned in code is not cut to this length.
		''' </summary>
		Friend Shared Sub qen(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
		End Sub
		Friend Shared Sub puf(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbd(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qeo(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		Friend Shared Sub ppz(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pug(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbe(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		''' <summary>
		''' Requires a PictureBox target, like qec and qef.
		''' </summary>
		Friend Shared Sub qep(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.PictureBox).TabIndex = b
		End Sub
		''' <summary>
		''' Sets TabStop on a PictureBox; the Label AutoSize setter that follows applies to a
		''' different control.
		''' </summary>
		Friend Shared Sub pik(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.PictureBox).TabStop = b
		End Sub
		Friend Shared Sub pil(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		Friend Shared Sub pnh(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub pqa(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub puh(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbf(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qeq(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' On an auto-sized label, the new text resizes it at once.
		''' </summary>
		Friend Shared Sub pui(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		Friend Shared Sub pim(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		Friend Shared Sub pni(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub pqb(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub puj(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbg(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qer(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Sets label text; its size is recomputed only if AutoSize is turned on through pin.
		''' </summary>
		Friend Shared Sub puk(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		Friend Shared Sub pin(ByVal a As Object, ByVal b As Boolean)
			CType(a, System.Windows.Forms.Label).AutoSize = b
		End Sub
		Friend Shared Sub pnj(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
			CType(a, System.Windows.Forms.Control).Font = b
		End Sub
		Friend Shared Sub pqc(ByVal a As Object, ByVal b As System.Drawing.Point)
			CType(a, System.Windows.Forms.Control).Location = b
		End Sub
		Friend Shared Sub pul(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Control).Name = b
		End Sub
		Friend Shared Sub qbh(ByVal a As Object, ByVal b As System.Drawing.Size)
			CType(a, System.Windows.Forms.Control).Size = b
		End Sub
		Friend Shared Sub qes(ByVal a As Object, ByVal b As Integer)
			CType(a, System.Windows.Forms.Control).TabIndex = b
		End Sub
		''' <summary>
		''' Follows the same Text-then-Anchor pattern used for the last labels of the form.
		''' </summary>
		Friend Shared Sub pum(ByVal a As Object, ByVal b As String)
			CType(a, System.Windows.Forms.Label).Text = b
		End Sub
		''' <summary>
		''' Anchored edges keep their distance to the parent's matching edges when the parent
		''' resizes. Example: a control at x = 10 with width 100 in a 300-wide parent, anchored Left
		''' and Right, becomes 200 wide when the parent grows to 400, since the right gap stays at
		''' 190.
		''' </summary>
		Friend Shared Sub pmd(ByVal a As Object, ByVal b As System.Windows.Forms.AnchorStyles)
			CType(a, System.Windows.Forms.Control).Anchor = b
		End Sub
		''' <summary>
		''' Returns the themed control colour, like qle, and is meant for qmj.
		''' </summary>
		Friend Shared Function qll() As System.Drawing.Color
			Return System.Drawing.SystemColors.Control
		End Function
		''' <summary>
		''' Takes the colour from qll, matching the default control surface of the current theme.
		''' </summary>
		Friend Shared Sub qmj(ByVal a As Object, ByVal b As System.Drawing.Color)
			CType(a, System.Windows.Forms.Control).BackColor = b
		End Sub
		''' <summary>
		''' Returns the live child collection; the result is the a argument of qkk.
		''' </summary>
		Friend Shared Function oqs(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
		''' <summary>
		''' Attaches b to the collection from oqs, with the same parent and z-order rules as the
		''' other Add helpers.
		''' </summary>
		Friend Shared Sub qkk(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
			CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
		End Sub
		''' <summary>
		''' Like the other getters, this only returns the collection; nothing is attached until the
		''' result goes to an Add helper.
		''' </summary>
		Friend Shared Function oqt(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
			Return CType(a, System.Windows.Forms.Control).Controls
		End Function
    End Class

End Class
