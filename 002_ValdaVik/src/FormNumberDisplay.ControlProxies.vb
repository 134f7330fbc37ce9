' Provides a nested helper class of shared one-line routines. Most of them take a control, a
' collection or a property value as a loosely typed Object, cast it with DirectCast to a Windows
' Forms type, and then either set one property or return a child collection. A getter that returns
' a control's Controls collection, paired with an Add routine, places a child under a parent. Runs
' of setters assign Location, Name, Size and TabIndex, followed by type-specific settings such as
' text, AutoSize, font, colours, combo box style and items. The routines keep no state, so the
' caller alone decides the order of calls, and every setter acts only on the object passed in. A
' few parameterless functions return fixed named colours that the colour setters can apply.
Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    Partial Friend Class θ


        ''' <summary>
        ''' Casts a to Control and returns its Controls collection, the control's own list of direct
        ''' children, so anything added to it becomes a child of a. A non-Control argument throws
        ''' InvalidCastException, and Nothing passes the cast but throws NullReferenceException when
        ''' Controls is read.
        ''' </summary>
        Friend Shared Function axmy(a As Object) As System.Windows.Forms.Control.ControlCollection
            ' DirectCast does no conversion, so only an object that already is a Control or a
            ' subclass such as Form, Label or GroupBox is accepted.
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Expects a to be a ControlCollection, such as the value returned by axmy, not the parent
        ''' control itself. Passing the parent control throws InvalidCastException. If b already
        ''' belongs to another parent, Windows Forms removes it from that parent first, so a control
        ''' has only one parent at a time.
        ''' </summary>
        Friend Shared Sub axyb(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Same body as axmy. The getter and Add pairs that follow (axmz/axyc, axna/axyd,
        ''' axnb/axye, axnc/axyf) repeat the pattern, so a change to how children are attached has
        ''' to be made in every copy.
        ''' </summary>
        Friend Shared Function axmz(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add appends b at the end of the collection. In a ControlCollection, index 0 is the top
        ''' of the z-order, so when controls overlap, the child added first is drawn above the ones
        ''' added after it.
        ''' </summary>
        Friend Shared Sub axyc(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axna(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyd(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnb(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axye(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnc(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adding a child raises the owner's ControlAdded event and queues a layout of the owner
        ''' unless the caller has suspended layout on it.
        ''' </summary>
        Friend Shared Sub axyf(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Location is measured in pixels from the parent's client-area origin. For example,
        ''' Point(12, 30) puts the control's top-left corner 12 pixels right of and 30 pixels below
        ''' that origin. The value may be set before the control is added to a parent.
        ''' </summary>
        Friend Shared Sub ayav(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' Name is the key used by string lookups on a ControlCollection, which match names
        ''' case-insensitively. Changing it does not change any text shown on screen.
        ''' </summary>
        Friend Shared Sub ayep(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Size(120, 23) makes the control 120 pixels wide and 23 high. On a Label whose AutoSize
        ''' is True, the label recomputes its size from its text, so a value set here can be
        ''' replaced.
        ''' </summary>
        Friend Shared Sub ayjj(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' TabIndex orders keyboard focus only among controls that share a parent. With values 0, 1
        ''' and 2, the Tab key visits those siblings in that order. Repeated values are accepted
        ''' without error.
        ''' </summary>
        Friend Shared Sub aymg(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Visible False hides the control and all of its children. The control stays in its
        ''' parent's Controls collection, so lookups by Name still find it.
        ''' </summary>
        Friend Shared Sub axsf(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute on b applies only when this method is reached through COM
        ''' interop, where the ActiveX font marshaler converts the font. An ordinary managed call
        ''' passes the Font reference unchanged. Child controls that have no font of their own
        ''' inherit the font set here.
        ''' </summary>
        Friend Shared Sub aypj(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' This second run of Location, Name, Size and TabIndex setters has the same bodies as
        ''' ayav, ayep, ayjj and aymg. The run ends with the ButtonBase setters ayer and axsg.
        ''' </summary>
        Friend Shared Sub ayaw(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayeq(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjk(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymh(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase, so it accepts Button, CheckBox and RadioButton alike. A Label
        ''' throws InvalidCastException here even though Label also has a Text property, so label
        ''' text must go through the Label setters such as ayet.
        ''' </summary>
        Friend Shared Sub ayer(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        ''' <summary>
        ''' When this is True and visual styles are active, the button paints its background from
        ''' the theme, so a BackColor set elsewhere is not shown. False lets BackColor take effect.
        ''' </summary>
        Friend Shared Sub axsg(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Casts to Label, so passing a button or a combo box here throws InvalidCastException.
        ''' With AutoSize True, the label sizes itself to its text and font, and a later call to a
        ''' Size setter does not stick.
        ''' </summary>
        Friend Shared Sub axsh(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        ''' <summary>
        ''' Same body as aypj. On a Label with AutoSize True, a larger font makes the label grow to
        ''' fit its text at the new size.
        ''' </summary>
        Friend Shared Sub aypk(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Takes no input and returns the Gray named colour on every call. The colour setters apply
        ''' whatever value they receive, whether it comes from here or from the caller.
        ''' </summary>
        Friend Shared Function axvr() As System.Drawing.Color
            Return System.Drawing.Color.Gray
        End Function

        ''' <summary>
        ''' ForeColor sets the text colour. Child controls that do not set their own ForeColor
        ''' inherit it from this control.
        ''' </summary>
        Friend Shared Sub axwl(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub

        ''' <summary>
        ''' This third run ends with ayet, which casts to Label. The ComboBox-specific setters begin
        ''' at ayqi.
        ''' </summary>
        Friend Shared Sub ayax(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayes(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjl(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymi(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to Label, unlike ayer, which casts to ButtonBase. The setter used must match the
        ''' actual type of the control passed in.
        ''' </summary>
        Friend Shared Sub ayet(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' DropDownList makes the combo box pick-only, so typed text is refused. DropDown allows
        ''' free typing, and Simple keeps the list permanently open below the edit box.
        ''' </summary>
        Friend Shared Sub ayqi(a As Object, b As System.Windows.Forms.ComboBoxStyle)
            DirectCast(a, System.Windows.Forms.ComboBox).DropDownStyle = b
        End Sub

        Friend Shared Sub aypl(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Casts to ListControl, the shared base of ComboBox and ListBox, so either type is
        ''' accepted. When True, items are displayed through the control's format settings and
        ''' Format event instead of plain ToString.
        ''' </summary>
        Friend Shared Sub axsi(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ListControl).FormattingEnabled = b
        End Sub

        ''' <summary>
        ''' Returns the combo box's own Items collection, which ayqo fills. The getter must run
        ''' first, because ayqo expects this collection and not the ComboBox itself.
        ''' </summary>
        Friend Shared Function axnd(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast(a, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' AddRange appends after any items already present, so calling it twice with the same
        ''' array lists every entry twice. With sorting off, the order of the array is the display
        ''' order: an array of three entries fills indices 0, 1 and 2.
        ''' </summary>
        Friend Shared Sub ayqo(a As Object, b As Object())
            DirectCast(a, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(b)
        End Sub

        Friend Shared Sub ayay(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayeu(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjm(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymj(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Same body as axsh. All the Label AutoSize setters cast to Label, so if a control is
        ''' changed to another type, the helper used for it has to change as well.
        ''' </summary>
        Friend Shared Sub axsj(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypm(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub ayaz(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayev(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjn(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymk(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayew(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsk(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypn(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub ayba(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayex(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjo(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub ayml(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayey(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsl(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypo(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Returns Tomato. axwm applies whatever colour it receives as ForeColor, so this function
        ''' and axwm can be combined freely.
        ''' </summary>
        Friend Shared Function axvs() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function

        ''' <summary>
        ''' Same body as axwl: it changes only the text colour and leaves the background as it is.
        ''' </summary>
        Friend Shared Sub axwm(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub

        Friend Shared Sub aybb(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayez(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjp(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymm(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfa(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Unlike the Label AutoSize setters, this one casts to ButtonBase, so a Label passed here
        ''' throws InvalidCastException. With AutoSize True, the button grows to fit its text.
        ''' </summary>
        Friend Shared Sub axsm(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub

        Friend Shared Sub aypp(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybc(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfb(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjq(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymn(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Button text supports an ampersand mnemonic. For example, "&amp;OK" shows OK with the O
        ''' underlined, and Alt+O then activates the button, as long as UseMnemonic keeps its
        ''' default of True.
        ''' </summary>
        Friend Shared Sub ayfc(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub axsn(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Same body as ayqi. Only a ComboBox is accepted; any other control type fails the cast.
        ''' </summary>
        Friend Shared Sub ayqj(a As Object, b As System.Windows.Forms.ComboBoxStyle)
            DirectCast(a, System.Windows.Forms.ComboBox).DropDownStyle = b
        End Sub

        Friend Shared Sub aypq(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub axso(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ListControl).FormattingEnabled = b
        End Sub

        Friend Shared Function axne(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast(a, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' Same as ayqo. Each call needs the collection returned by its own getter, axne, so the
        ''' items reach the intended combo box.
        ''' </summary>
        Friend Shared Sub ayqp(a As Object, b As Object())
            DirectCast(a, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(b)
        End Sub

        Friend Shared Sub aybd(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfd(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjr(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymo(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub axsp(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypr(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Returns Blue on every call. Its only link to a control is through a colour setter such
        ''' as axwn.
        ''' </summary>
        Friend Shared Function axvt() As System.Drawing.Color
            Return System.Drawing.Color.Blue
        End Function

        Friend Shared Sub axwn(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub

        Friend Shared Sub aybe(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfe(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjs(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymp(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' When AutoSize is False, the label wraps its text inside its set Size and clips whatever
        ''' does not fit. When AutoSize is True, the text stays on one line except where it contains
        ''' line breaks.
        ''' </summary>
        Friend Shared Sub ayff(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsq(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub ayps(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybf(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfg(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjt(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymq(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfh(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsr(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypt(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybg(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfi(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayju(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymr(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfj(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Returns White. Its neighbour axwo applies colours as a background rather than as text
        ''' colour.
        ''' </summary>
        Friend Shared Function axvu() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' Sets BackColor, unlike the colour setters before it, which set ForeColor. On a button
        ''' with UseVisualStyleBackColor True, this colour is not painted.
        ''' </summary>
        Friend Shared Sub axwo(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub

        ''' <summary>
        ''' Seven more getter and Add pairs follow (axnf/axyg through axnl/axym). A getter has to be
        ''' called on the intended parent before its Add, because Add attaches b to whichever
        ''' collection it is handed.
        ''' </summary>
        Friend Shared Function axnf(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyg(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axng(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyh(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnh(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyi(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axni(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyj(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnj(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyk(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnk(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyl(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnl(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axym(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' This run, from aybh to aypu, sets layout and font but no text. The following run ends
        ''' with the ButtonBase setters ayfm and axss.
        ''' </summary>
        Friend Shared Sub aybh(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfk(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjv(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub ayms(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub aypu(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybi(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfl(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjw(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymt(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfm(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub axss(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Casts to Label even though the two setters just before it cast to ButtonBase.
        ''' Neighbouring helpers can serve different controls, so the type passed in must match each
        ''' helper's cast, not its position in the file.
        ''' </summary>
        Friend Shared Sub axst(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypv(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Returns Gray, the same value as axvr. The two functions are separate, so changing one
        ''' leaves the other unchanged.
        ''' </summary>
        Friend Shared Function axvv() As System.Drawing.Color
            Return System.Drawing.Color.Gray
        End Function

        Friend Shared Sub axwp(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub

        Friend Shared Sub aybj(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfn(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjx(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymu(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfo(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsu(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypw(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Returns Tomato, the same value as axvs, and is likewise independent of it.
        ''' </summary>
        Friend Shared Function axvw() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function

        Friend Shared Sub axwq(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub

        Friend Shared Sub aybk(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfp(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjy(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymv(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfq(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' A third DropDownStyle setter with the same body as ayqi and ayqj.
        ''' </summary>
        Friend Shared Sub ayqk(a As Object, b As System.Windows.Forms.ComboBoxStyle)
            DirectCast(a, System.Windows.Forms.ComboBox).DropDownStyle = b
        End Sub

        Friend Shared Sub aypx(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub axsv(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ListControl).FormattingEnabled = b
        End Sub

        ''' <summary>
        ''' Returns the Items collection for ayqq. As with axnd, the ComboBox must be passed here
        ''' and the returned collection passed to the AddRange helper.
        ''' </summary>
        Friend Shared Function axnm(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast(a, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' An empty array adds nothing and leaves the existing items as they were.
        ''' </summary>
        Friend Shared Sub ayqq(a As Object, b As Object())
            DirectCast(a, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(b)
        End Sub

        Friend Shared Sub aybl(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfr(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayjz(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymw(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to Label. FixedSingle draws a one-pixel line around the label, Fixed3D draws a
        ''' sunken edge, and None removes the border.
        ''' </summary>
        Friend Shared Sub ayqr(a As Object, b As System.Windows.Forms.BorderStyle)
            DirectCast(a, System.Windows.Forms.Label).BorderStyle = b
        End Sub

        Friend Shared Sub aybm(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfs(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayka(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymx(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' AutoSize on a Label, with the same body as axsh. Any Size given to the same label is
        ''' replaced by the size computed from its text.
        ''' </summary>
        Friend Shared Sub axsw(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypy(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybn(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayft(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykb(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymy(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfu(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub axsx(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aypz(a As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub aybo(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfv(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykc(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aymz(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayfw(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Two more getter and Add pairs (axnn/axyn and axno/axyo) with the same bodies as axmy and
        ''' axyb.
        ''' </summary>
        Friend Shared Function axnn(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyn(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axno(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyo(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub aybp(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfx(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykd(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub ayna(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Same body as axsf. A control hidden here keeps its place in the parent's collection and
        ''' its TabIndex.
        ''' </summary>
        Friend Shared Sub axsy(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub aybq(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayfy(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayke(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aynb(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' TabStop False leaves the control out of Tab-key navigation while its TabIndex stays set.
        ''' The control can still receive focus by mouse or from code.
        ''' </summary>
        Friend Shared Sub axsz(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Control).TabStop = b
        End Sub

        Friend Shared Sub ayfz(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub axta(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Visible setter with the same body as axsf and axsy. It casts to Control, so it works on
        ''' any control type.
        ''' </summary>
        Friend Shared Sub axtb(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase. Flat and Popup drop the themed look and paint with the control's
        ''' own colours. System hands painting to the operating system, which then ignores some
        ''' colour and image settings.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.FlatStyle)
            DirectCast(a, System.Windows.Forms.ButtonBase).FlatStyle = b
        End Sub

        Friend Shared Sub aybr(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub ayga(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykf(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aync(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Same body as axsz. It removes the control from Tab-key order without changing its
        ''' TabIndex value.
        ''' </summary>
        Friend Shared Sub axtc(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Control).TabStop = b
        End Sub

        Friend Shared Sub axtd(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Casts to Label, although the setters just before it serve a ButtonBase. A button passed
        ''' here throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub axte(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub aybs(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub aygb(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykg(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aynd(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub aygc(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Anchor keeps fixed distances to the chosen parent edges when the parent resizes. With
        ''' Top Or Right, widening the parent by 50 pixels moves the control 50 pixels right. With
        ''' Left Or Right, the control would stretch 50 pixels wider instead.
        ''' </summary>
        Friend Shared Sub axvl(a As Object, b As System.Windows.Forms.AnchorStyles)
            DirectCast(a, System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub aybt(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub aygd(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub aykh(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub ayne(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' ButtonBase Text setter in the final button run, with the same body as ayer. The
        ''' ampersand mnemonic rule described at ayfc applies here too.
        ''' </summary>
        Friend Shared Sub ayge(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub axtf(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Four final getter and Add pairs (axnp/axyp through axns/axys). Passing a GroupBox to a
        ''' getter makes the added controls its children, so their Location values become relative
        ''' to the group box.
        ''' </summary>
        Friend Shared Function axnp(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyp(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnq(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyq(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axnr(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axyr(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function axns(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub axys(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub aybu(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub aygf(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub ayki(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aynf(a As Object, b As Integer)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to GroupBox rather than Control, so any other control type throws
        ''' InvalidCastException. TabStop here decides whether the box itself takes part in Tab
        ''' navigation; its child controls keep their own TabStop settings.
        ''' </summary>
        Friend Shared Sub axtg(a As Object, b As Boolean)
            DirectCast(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub

        ''' <summary>
        ''' A GroupBox shows its Text as a caption set into its top border. The cast accepts only a
        ''' GroupBox.
        ''' </summary>
        Friend Shared Sub aygg(a As Object, b As String)
            DirectCast(a, System.Windows.Forms.GroupBox).Text = b
        End Sub

    End Class
End Class
