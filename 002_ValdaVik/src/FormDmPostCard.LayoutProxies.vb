' Sets layout and appearance properties on Windows Forms controls through one-line shared helpers.
' Each helper takes the control as an untyped Object and casts it to the WinForms type that owns
' the property before assigning the value. Building the control tree is split into pairs: a
' function returns a control's live child collection, and a companion sub adds a child to a
' collection passed in, so the collection must be fetched before anything is added. Parameterless
' functions return fixed named colors for the BackColor and ForeColor setters to consume. The
' helpers keep no state of their own, but several WinForms properties react to values set earlier,
' so the order in which callers invoke them can matter.
Imports System.Runtime.InteropServices

Partial Class FormDmPostCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class Λ
        ''' <summary>
        ''' Every helper follows the same contract. CType on a target of the wrong type raises
        ''' InvalidCastException, and a Nothing target raises NullReferenceException at the
        ''' assignment; nothing is validated or caught here. Name is the key that Controls.Find and
        ''' the string indexer of a ControlCollection match against, so two siblings with the same
        ''' Name make lookups return the first match.
        ''' </summary>
        Friend Shared Sub bile(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' On a Label or ButtonBase whose AutoSize is True, the size is recomputed from the
        ''' content, so an explicit Size sticks only while AutoSize is False.
        ''' </summary>
        Friend Shared Sub biqc(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus among siblings of the same parent, lowest first. WinForms
        ''' rejects a negative value with ArgumentOutOfRangeException, but duplicate values are
        ''' accepted without error.
        ''' </summary>
        Friend Shared Sub bisn(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute matters only when a call crosses an interop boundary; a direct
        ''' managed call just assigns the Font. Font is ambient, so children that never set their
        ''' own Font inherit this one, and setting it on a container restyles the labels inside it.
        ''' </summary>
        Friend Shared Sub bive(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Location is measured in pixels from the top-left of the parent's client area. For
        ''' example, Point(12, 40) puts the control's corner 12 pixels right of and 40 pixels below
        ''' that origin.
        ''' </summary>
        Friend Shared Sub biic(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' If the new Maximum is below the current Minimum, NumericUpDown lowers Minimum to match
        ''' and clamps Value into the new range. Starting from the default 0 to 100, setting Maximum
        ''' to -5 leaves both bounds at -5.
        ''' </summary>
        Friend Shared Sub biwa(target As Object, value As Decimal)
            CType(target, NumericUpDown).Maximum = value
        End Sub
        ''' <summary>
        ''' Raising Minimum above the current Maximum lifts Maximum to the same value, and Value is
        ''' pulled up if it falls below. From 0 to 100, setting Minimum to 150 gives a range of 150
        ''' to 150.
        ''' </summary>
        Friend Shared Sub biwb(target As Object, value As Decimal)
            CType(target, NumericUpDown).Minimum = value
        End Sub
        ''' <summary>
        ''' This body is identical to bile. Each group of setters carries its own copy of the Name,
        ''' Size, TabIndex and similar assignments, so editing one copy leaves the others unchanged.
        ''' </summary>
        Friend Shared Sub bilf(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqd(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub biso(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casting to UpDownBase rather than NumericUpDown lets this accept any up-down control.
        ''' The alignment applies to the edit text, not to the arrow buttons.
        ''' </summary>
        Friend Shared Sub biwt(target As Object, value As HorizontalAlignment)
            CType(target, UpDownBase).TextAlign = value
        End Sub
        ''' <summary>
        ''' The cast accepts only a Label or a subclass of Label, so passing a button throws; the
        ''' ButtonBase variants such as bibc serve buttons. With True, the label resizes to fit its
        ''' Text and Font whenever either one changes.
        ''' </summary>
        Friend Shared Sub biar(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivf(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Same body as biic. A control that has not been added to a parent yet keeps this Location
        ''' and uses it once it is placed inside a container.
        ''' </summary>
        Friend Shared Sub biid(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bilg(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' A Size smaller than the control's MinimumSize, or larger than a nonzero MaximumSize, is
        ''' clamped by WinForms to those limits.
        ''' </summary>
        Friend Shared Sub biqe(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisp(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With the default UseMnemonic, an ampersand marks an access key. For example,
        ''' "&amp;Amount" displays with the A underlined, and Alt+A moves focus to the next control
        ''' in tab order after the label.
        ''' </summary>
        Friend Shared Sub bilh(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub bias(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Assigning a Font object here does not copy its settings into a new object owned by the
        ''' control. Disposing the same Font elsewhere while the control still uses it leaves the
        ''' control with a font it can no longer draw with.
        ''' </summary>
        Friend Shared Sub bivg(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biie(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bili(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqf(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisq(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label.Text does not wrap on its own while AutoSize is True; the label simply grows
        ''' wider. Line breaks embedded in the string start new lines and add height.
        ''' </summary>
        Friend Shared Sub bilj(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub bivh(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biif(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Margin is space outside the control that layout containers such as FlowLayoutPanel and
        ''' TableLayoutPanel honor. With absolute Location placement in an ordinary container it has
        ''' no visible effect.
        ''' </summary>
        Friend Shared Sub biwy(target As Object, value As Padding)
            CType(target, Control).Margin = value
        End Sub
        ''' <summary>
        ''' This is a separate copy of the Maximum setter, with the same lowering of Minimum when
        ''' the new value is below it.
        ''' </summary>
        Friend Shared Sub biwc(target As Object, value As Decimal)
            CType(target, NumericUpDown).Maximum = value
        End Sub
        Friend Shared Sub biwd(target As Object, value As Decimal)
            CType(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub bilk(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqg(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisr(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same body as biwt. HorizontalAlignment has only Left, Center and Right, unlike the
        ''' nine-way ContentAlignment that Label.TextAlign uses.
        ''' </summary>
        Friend Shared Sub biwu(target As Object, value As HorizontalAlignment)
            CType(target, UpDownBase).TextAlign = value
        End Sub
        Friend Shared Sub biat(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivi(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biig(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bill(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqh(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub biss(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast requires a Label here even though Text is defined on Control, so a TextBox or
        ''' Button passed in raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub bilm(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub biau(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivj(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biih(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub biln(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqi(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bist(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bilo(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub biav(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub biii(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bilp(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqj(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisu(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bilq(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Returns the live child collection, not a snapshot. Controls added through it appear on
        ''' the parent immediately, and the Add helper that follows expects exactly this object as
        ''' its target.
        ''' </summary>
        Friend Shared Function bhqw(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        ''' <summary>
        ''' Add sets the child's Parent and removes the child from any container it was in before.
        ''' Adding a control that is already in this collection does not duplicate it. Later
        ''' additions sit further back in z-order, so when controls overlap, the one added first is
        ''' drawn on top.
        ''' </summary>
        Friend Shared Sub bifu(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same body as bhqw. Passing a control that is not a container still returns a collection,
        ''' so a child can be attached to it without error.
        ''' </summary>
        Friend Shared Function bhqx(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        ''' <summary>
        ''' The target must be the collection itself, for example the result of bhqx, and not the
        ''' parent control; passing the control raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub bifv(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhqy(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bifw(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhqz(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bifx(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhra(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bify(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhrb(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bifz(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhrc(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub biga(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Setting False disables the control and every child inside it. A disabled control is
        ''' skipped by Tab and drawn with grayed text.
        ''' </summary>
        Friend Shared Sub biaw(target As Object, value As Boolean)
            CType(target, Control).Enabled = value
        End Sub
        Friend Shared Sub biij(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bilr(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqk(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisv(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bivk(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biik(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Decimal bounds let NumericUpDown hold fractional limits; how many digits appear is
        ''' governed by DecimalPlaces, not by these values.
        ''' </summary>
        Friend Shared Sub biwe(target As Object, value As Decimal)
            CType(target, NumericUpDown).Maximum = value
        End Sub
        Friend Shared Sub biwf(target As Object, value As Decimal)
            CType(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub bils(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biql(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisw(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub biwv(target As Object, value As HorizontalAlignment)
            CType(target, UpDownBase).TextAlign = value
        End Sub
        Friend Shared Sub biax(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivl(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biil(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bilt(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqm(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisx(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bilu(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub biay(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivm(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biim(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bilv(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqn(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisy(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bilw(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub bivn(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biin(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Same body as biwy. Margin is measured per side, so Padding(3) gives 3 pixels on each
        ''' edge, while Padding(0, 3, 0, 3) leaves only the top and bottom.
        ''' </summary>
        Friend Shared Sub biwz(target As Object, value As Padding)
            CType(target, Control).Margin = value
        End Sub
        Friend Shared Sub biwg(target As Object, value As Decimal)
            CType(target, NumericUpDown).Maximum = value
        End Sub
        Friend Shared Sub biwh(target As Object, value As Decimal)
            CType(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub bilx(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqo(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bisz(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub biww(target As Object, value As HorizontalAlignment)
            CType(target, UpDownBase).TextAlign = value
        End Sub
        Friend Shared Sub biaz(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivo(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biio(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bily(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqp(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bita(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bilz(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub biba(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub bivp(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biip(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bima(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqq(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitb(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimb(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub bibb(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub biiq(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimc(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqr(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitc(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimd(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' This AutoSize targets ButtonBase rather than Label. With the default AutoSizeMode of
        ''' GrowOnly, the button grows to fit its Text but never shrinks below the Size already
        ''' given.
        ''' </summary>
        Friend Shared Sub bibc(target As Object, value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub biir(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bime(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqs(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitd(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimf(target As Object, value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When True and visual styles are enabled, the themed background is drawn and the
        ''' control's BackColor is not used for the button face.
        ''' </summary>
        Friend Shared Sub bibd(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same body as bibc. A Label passed here fails the ButtonBase cast even though labels also
        ''' have AutoSize.
        ''' </summary>
        Friend Shared Sub bibe(target As Object, value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub biis(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimg(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqt(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bite(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimh(target As Object, value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub bibf(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub bibg(target As Object, value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub biit(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimi(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Padding is inner space between the control's edge and its content, unlike Margin, which
        ''' lies outside. On a container it also offsets docked children from the edges.
        ''' </summary>
        Friend Shared Sub bixa(target As Object, value As Padding)
            CType(target, Control).Padding = value
        End Sub
        Friend Shared Sub biqu(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitf(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimj(target As Object, value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub bibh(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same body as bhqw. Fetching the collection again returns the same collection for the
        ''' same parent, so repeated Add calls accumulate children on it.
        ''' </summary>
        Friend Shared Function bhrd(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bigb(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function bhre(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bigc(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub biiu(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimk(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqv(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitg(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bivq(target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub biiv(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub biml(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqw(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bith(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimm(target As Object, value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub bibi(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The cast demands a Panel. A FixedSingle or Fixed3D border takes pixels from the client
        ''' area, so a child placed at Point(0, 0) sits just inside the border.
        ''' </summary>
        Friend Shared Sub bivs(target As Object, value As BorderStyle)
            CType(target, Panel).BorderStyle = value
        End Sub
        Friend Shared Function bhrf(target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub bigd(target As Object, value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub biiw(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimn(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqx(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub biti(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Always returns Transparent, for a BackColor setter such as biej. Transparent works only
        ''' on controls whose style supports transparent back colors, such as Label; on other
        ''' controls the BackColor setter throws ArgumentException. Where it works, the parent's
        ''' background shows through, not overlapping siblings.
        ''' </summary>
        Friend Shared Function bids() As Color
            Return Color.Transparent
        End Function
        Friend Shared Sub biix(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimo(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqy(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitj(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same result as bids. The two functions are interchangeable because neither takes input
        ''' or reads state.
        ''' </summary>
        Friend Shared Function bidt() As Color
            Return Color.Transparent
        End Function
        ''' <summary>
        ''' BackColor is ambient, so children that never set their own BackColor follow this value.
        ''' An empty Color resets the control to its inherited color.
        ''' </summary>
        Friend Shared Sub biej(target As Object, value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' Always returns Blue; bidw and bidx return the same color.
        ''' </summary>
        Friend Shared Function bidu() As Color
            Return Color.Blue
        End Function
        ''' <summary>
        ''' ForeColor is also ambient and sets the text color of the target and of children that
        ''' have no ForeColor of their own.
        ''' </summary>
        Friend Shared Sub biek(target As Object, value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub biiy(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimp(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub biqz(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitk(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimq(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub bibj(target As Object, value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Always returns Maroon, the only color here meant for biel.
        ''' </summary>
        Friend Shared Function bidv() As Color
            Return Color.Maroon
        End Function
        Friend Shared Sub biel(target As Object, value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub biiz(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimr(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub bira(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitl(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bims(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Function bidw() As Color
            Return Color.Blue
        End Function
        Friend Shared Sub biem(target As Object, value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub bija(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimt(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub birb(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitm(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimu(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Same result as bidu and bidw.
        ''' </summary>
        Friend Shared Function bidx() As Color
            Return Color.Blue
        End Function
        Friend Shared Sub bien(target As Object, value As Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub bijb(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimv(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub birc(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitn(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimw(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Two shared subs in this class share this name and differ only in the type of their
        ''' second parameter. The compiler picks this one for a ContentAlignment argument and the
        ''' one further down for a FlatStyle argument, so callers must pass a value typed as the
        ''' enum. On an auto-sized label the bounds hug the text, so the alignment has little
        ''' visible effect.
        ''' </summary>
        Friend Shared Sub Ћ(target As Object, value As ContentAlignment)
            CType(target, Label).TextAlign = value
        End Sub
        ''' <summary>
        ''' Same body as bibc and bibe, with the same GrowOnly growth of the button.
        ''' </summary>
        Friend Shared Sub bibk(target As Object, value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub bijc(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimx(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub bird(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bito(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub bimy(target As Object, value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub bibl(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The overload for FlatStyle. FlatStyle.System hands drawing to the operating system,
        ''' after which settings such as an assigned Image are not shown.
        ''' </summary>
        Friend Shared Sub Ћ(target As Object, value As FlatStyle)
            CType(target, ButtonBase).FlatStyle = value
        End Sub
        Friend Shared Sub bijd(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bimz(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub bire(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitp(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With False, the control is removed from Tab navigation but keeps its TabIndex. It can
        ''' still receive focus by mouse click or from code.
        ''' </summary>
        Friend Shared Sub bibm(target As Object, value As Boolean)
            CType(target, Control).TabStop = value
        End Sub
        Friend Shared Sub bibn(target As Object, value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Always returns LemonChiffon, the only pale background color among these functions.
        ''' </summary>
        Friend Shared Function bidy() As Color
            Return Color.LemonChiffon
        End Function
        Friend Shared Sub bieo(target As Object, value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' Always returns Tomato; biea, bieb and biec return the same color.
        ''' </summary>
        Friend Shared Function bidz() As Color
            Return Color.Tomato
        End Function
        Friend Shared Sub bije(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bina(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same body as bixa. On a Label with AutoSize set to True, Padding adds to the computed
        ''' size; for example, Padding(5) makes the label 10 pixels wider and 10 pixels taller than
        ''' its text.
        ''' </summary>
        Friend Shared Sub bixb(target As Object, value As Padding)
            CType(target, Control).Padding = value
        End Sub
        Friend Shared Sub birf(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitq(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the last Label.Text setter in the class; like the others, it throws for any
        ''' target that is not a Label.
        ''' </summary>
        Friend Shared Sub binb(target As Object, value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Function biea() As Color
            Return Color.Tomato
        End Function
        Friend Shared Sub bijf(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub binc(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub birg(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bitr(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same fixed Tomato value as bidz. Nothing distinguishes these functions except their
        ''' names.
        ''' </summary>
        Friend Shared Function bieb() As Color
            Return Color.Tomato
        End Function
        Friend Shared Sub bijg(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub bind(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub birh(target As Object, value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub bits(target As Object, value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Function biec() As Color
            Return Color.Tomato
        End Function
        ''' <summary>
        ''' Same body as the other Location setters. A location that falls outside the parent's
        ''' client area leaves the control clipped or hidden, without raising an error.
        ''' </summary>
        Friend Shared Sub bijh(target As Object, value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is not shown on screen. It identifies the control for lookups, so it should differ
        ''' among siblings for Controls.Find to return the intended control.
        ''' </summary>
        Friend Shared Sub bine(target As Object, value As String)
            CType(target, Control).Name = value
        End Sub
    End Class

End Class
