' Builds the card form's control tree through a nested class of shared one-line proxies, each
' taking an untyped target and doing one Windows Forms action: assigning a property, returning a
' Controls collection, adding a child to a collection, fetching a resource string, or supplying a
' fixed colour. The proxies keep no state; everything they touch belongs to the controls or
' collections passed in. Each cast decides failure: a target of the wrong type raises
' InvalidCastException, and Nothing gets through the cast but fails on the member access with
' NullReferenceException. Nesting needs two calls in order: a collection getter on the parent,
' then an Add proxy given that collection as its target.
Partial Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    Friend Partial Class ћ

        ''' <summary>
        ''' Casts the target to Control and assigns its Font. The MarshalAs custom-marshaler
        ''' attribute only takes effect when this parameter crosses a COM boundary. A direct managed
        ''' call passes the Font reference as is. Font is ambient in Windows Forms, so children that
        ''' never set their own Font show this one too.
        ''' </summary>
        Friend Shared Sub aghd(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area. For example,
        ''' Point(12, 30) puts the control's corner 12 pixels right and 30 pixels down from that
        ''' origin. On a control with no parent yet, the values apply once it is added.
        ''' </summary>
        Friend Shared Sub afns(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' The Name given here becomes the key that ControlCollection lookups such as Find and the
        ''' string indexer match against. Two siblings with the same name do not throw, but a keyed
        ''' lookup then returns only one of them.
        ''' </summary>
        Friend Shared Sub afrx(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Size is width then height in pixels. For example, Size(200, 24) gives a control 200 wide
        ''' and 24 tall. A later AutoSize or Dock setting on the same control can replace these
        ''' values, so the last step to run decides the final size.
        ''' </summary>
        Friend Shared Sub agbc(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' The Control.TabIndex setter throws ArgumentOutOfRangeException for negative values.
        ''' Among siblings under one parent, a lower index gets focus first when tabbing, so 0 comes
        ''' before 1.
        ''' </summary>
        Friend Shared Sub agei(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Unlike the Control-level proxies, this casts to Label, so passing a TextBox or a Button
        ''' raises InvalidCastException even though both have a Text property. Assigning Nothing
        ''' leaves the label showing an empty string.
        ''' </summary>
        Friend Shared Sub afry(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Same Font assignment as the proxy above, for a different control of the form. Any
        ''' Control subclass is accepted because the cast targets the Control base type.
        ''' </summary>
        Friend Shared Sub aghe(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Positions a second control. Each proxy carries its own target, so the order of calls
        ''' between different controls does not affect where they end up.
        ''' </summary>
        Friend Shared Sub afnt(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Casts to TextBoxBase, so both TextBox and RichTextBox targets work. A negative value
        ''' throws ArgumentOutOfRangeException. The limit only applies to what the user types: with
        ''' 10, typing stops at the tenth character, but text assigned in code is not cut short.
        ''' </summary>
        Friend Shared Sub agej(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.TextBoxBase).MaxLength = value
        End Sub

        ''' <summary>
        ''' Needs a TextBox specifically. A single-line TextBox keeps a fixed height from its font,
        ''' so a tall Size only shows once Multiline is True. The ScrollBars setting also only
        ''' appears on a multiline box.
        ''' </summary>
        Friend Shared Sub afdv(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.TextBox).Multiline = value
        End Sub

        ''' <summary>
        ''' Names the text box. Since Name is declared on Control, this proxy works for any control
        ''' and does not check which kind it gets.
        ''' </summary>
        Friend Shared Sub afrz(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' With ReadOnly True the user cannot edit but can still select and copy. Code can still
        ''' change Text through the Text proxies.
        ''' </summary>
        Friend Shared Sub afdw(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.TextBoxBase).ReadOnly = value
        End Sub

        ''' <summary>
        ''' Needs a TextBox. A value outside the ScrollBars enum raises
        ''' InvalidEnumArgumentException. The bars only appear while Multiline is True, and a
        ''' horizontal bar needs WordWrap to be off before it shows.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.ScrollBars)
            CType(target, System.Windows.Forms.TextBox).ScrollBars = value
        End Sub

        ''' <summary>
        ''' Sets the text box's pixel size. This only works together with the Multiline proxy above
        ''' when a height taller than one line is wanted.
        ''' </summary>
        Friend Shared Sub agbd(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab order for the text box. Siblings in different containers are ordered inside their
        ''' own parent first, so indexes only compete with controls sharing that parent.
        ''' </summary>
        Friend Shared Sub agek(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts the target to ResourceManager and looks up a string by name for the current UI
        ''' culture, falling back to neutral resources. A missing name returns Nothing, and a name
        ''' of Nothing raises ArgumentNullException.
        ''' </summary>
        Friend Shared Function afsa(ByVal target As Object, ByVal value As String) As String
            Return CType(target, System.Resources.ResourceManager).GetString(value)
        End Function

        ''' <summary>
        ''' Assigns text to a TextBox, typically the string fetched by the resource proxy above. If
        ''' that lookup returned Nothing, the box ends up empty rather than throwing. MaxLength does
        ''' not trim this value.
        ''' </summary>
        Friend Shared Sub afsb(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.TextBox).Text = value
        End Sub

        ''' <summary>
        ''' Returns the live Controls collection of a parent. The caller passes the result as the
        ''' target of the Add proxy that follows. Nothing is copied, so any change through it shows
        ''' up on the parent at once.
        ''' </summary>
        Friend Shared Function aetv(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds the value as a child of the collection's owner. If the control already belongs to
        ''' another parent, Windows Forms first removes it from that parent. Its Location then
        ''' counts from the new owner's client area.
        ''' </summary>
        Friend Shared Sub afkr(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Second getter and Add pair. Calling them in reverse order fails at the cast, because the
        ''' Add proxy needs a ControlCollection, not a Control.
        ''' </summary>
        Friend Shared Function aetw(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Each call appends at the end of the collection. Where children overlap, their place in
        ''' the collection sets which one is drawn on top.
        ''' </summary>
        Friend Shared Sub afks(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Font for a container. A GroupBox's Font carries over to every child that has not set its
        ''' own, so this can change how those children measure text.
        ''' </summary>
        Friend Shared Sub aghf(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Places the container. Moving it later carries along every child added through its
        ''' Controls collection.
        ''' </summary>
        Friend Shared Sub afnu(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names the container with the same base-type cast as the other Name proxies.
        ''' </summary>
        Friend Shared Sub afsc(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' The container's size also sets the area its children's Anchor distances are measured
        ''' against.
        ''' </summary>
        Friend Shared Sub agbe(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for the container. Tabbing moves into the children of a GroupBox in their own
        ''' order.
        ''' </summary>
        Friend Shared Sub agel(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts to GroupBox. A GroupBox does not take focus itself, so TabStop has little visible
        ''' effect, and the cast makes a Panel or Form target fail.
        ''' </summary>
        Friend Shared Sub afdx(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub

        ''' <summary>
        ''' The GroupBox caption, drawn in the top edge of its border. Only a GroupBox target is
        ''' accepted.
        ''' </summary>
        Friend Shared Sub afsd(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub

        ''' <summary>
        ''' Font for a button on the form. The method body matches the earlier Font proxies and
        ''' differs only in which control is passed in.
        ''' </summary>
        Friend Shared Sub aghg(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Sets where the button sits in its parent's coordinates. The parent is whichever control
        ''' it gets added to later.
        ''' </summary>
        Friend Shared Sub afnv(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' The button's Name, which collection lookups match against.
        ''' </summary>
        Friend Shared Sub afse(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Button size in pixels. AutoSize is not set for buttons here, so the size given stays as
        ''' it is.
        ''' </summary>
        Friend Shared Sub agbf(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' The button's tab index, subject to the same non-negative rule as every TabIndex proxy.
        ''' </summary>
        Friend Shared Sub agem(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase, so Button, CheckBox and RadioButton all qualify. Label derives from
        ''' Control, not ButtonBase, so it would raise InvalidCastException here.
        ''' </summary>
        Friend Shared Sub afsf(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' When True and visual styles are on, the button background is drawn by the theme rather
        ''' than from BackColor.
        ''' </summary>
        Friend Shared Sub afdy(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' A Label with AutoSize True works out its size from its text and font. Any Size assigned
        ''' before or after gets replaced whenever the text or font changes.
        ''' </summary>
        Friend Shared Sub afdz(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' Font for a label. It runs before ForeColor in this sequence, but either order gives the
        ''' same result.
        ''' </summary>
        Friend Shared Sub aghh(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Takes no target and always returns the predefined Color.Blue. It is meant to be used as
        ''' the value for a ForeColor proxy.
        ''' </summary>
        Friend Shared Function afhu() As System.Drawing.Color
            Return System.Drawing.Color.Blue
        End Function

        ''' <summary>
        ''' ForeColor is ambient like Font, so when it is set on a container, children without their
        ''' own colour take it on.
        ''' </summary>
        Friend Shared Sub afiu(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub

        ''' <summary>
        ''' Places a label; the Location applies relative to whichever parent it joins.
        ''' </summary>
        Friend Shared Sub afnw(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names the label so collection lookups can find it.
        ''' </summary>
        Friend Shared Sub afsg(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Label size; if AutoSize was set True for this label, the text measurement overrides
        ''' these numbers.
        ''' </summary>
        Friend Shared Sub agbg(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' The label's tab index. Labels do not take focus, but tabbing passes to the next index in
        ''' the order.
        ''' </summary>
        Friend Shared Sub agen(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label text through a Label cast, as in the earlier Label Text proxy.
        ''' </summary>
        Friend Shared Sub afsh(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Parent collection getter; the result feeds the Add proxy below.
        ''' </summary>
        Friend Shared Function aetx(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds one child to the collection; the whole parent-to-child link rests on this call.
        ''' </summary>
        Friend Shared Sub afkt(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Another collection getter for nesting a further child.
        ''' </summary>
        Friend Shared Function aety(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Paired Add, which moves the control out of any earlier parent.
        ''' </summary>
        Friend Shared Sub afku(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Font for a second container, which flows down to its children unless they set their own.
        ''' </summary>
        Friend Shared Sub aghi(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Places the second container inside its parent.
        ''' </summary>
        Friend Shared Sub afnx(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' The second container's name, with the same base cast as every Name proxy.
        ''' </summary>
        Friend Shared Sub afsi(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' The container's size, which its children's anchoring is measured against.
        ''' </summary>
        Friend Shared Sub agbh(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index; negative values throw.
        ''' </summary>
        Friend Shared Sub ageo(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' GroupBox-only TabStop; any other control type raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub afea(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub

        ''' <summary>
        ''' Caption text for the second GroupBox, drawn in the gap of its border.
        ''' </summary>
        Friend Shared Sub afsj(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub

        ''' <summary>
        ''' Font for the next button.
        ''' </summary>
        Friend Shared Sub aghj(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Positions that button.
        ''' </summary>
        Friend Shared Sub afny(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names the button.
        ''' </summary>
        Friend Shared Sub afsk(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Button width and height in pixels.
        ''' </summary>
        Friend Shared Sub agbi(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Places the button in the tab order.
        ''' </summary>
        Friend Shared Sub agep(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Button caption through a ButtonBase cast.
        ''' </summary>
        Friend Shared Sub afsl(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' Theme-drawn background toggle for this button.
        ''' </summary>
        Friend Shared Sub afeb(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Casts to Control and sets Visible. A hidden control still belongs to its parent's
        ''' Controls collection, so lookups still find it, but it takes no input and does not
        ''' appear.
        ''' </summary>
        Friend Shared Sub afec(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Font for another button, set the same way as the others.
        ''' </summary>
        Friend Shared Sub aghk(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' That button's location in its parent.
        ''' </summary>
        Friend Shared Sub afnz(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' That button's name.
        ''' </summary>
        Friend Shared Sub afsm(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' That button's size.
        ''' </summary>
        Friend Shared Sub agbj(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' That button's tab index.
        ''' </summary>
        Friend Shared Sub ageq(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Caption for that button; it needs a ButtonBase-derived target.
        ''' </summary>
        Friend Shared Sub afsn(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' Visual-style background for that button.
        ''' </summary>
        Friend Shared Sub afed(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' The following run of getter and Add pairs moves several controls into their parents one
        ''' at a time. Each pair stands alone, so the number of pairs matches the number of Add
        ''' calls the caller makes.
        ''' </summary>
        Friend Shared Function aetz(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds to the collection from the getter above.
        ''' </summary>
        Friend Shared Sub afkv(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter for the next nesting step.
        ''' </summary>
        Friend Shared Function aeua(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add for that step. Adding a control already in the same collection does not make a
        ''' second entry.
        ''' </summary>
        Friend Shared Sub afkw(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Collection of another parent.
        ''' </summary>
        Friend Shared Function aeub(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds the next child to it.
        ''' </summary>
        Friend Shared Sub afkx(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter for the next child addition.
        ''' </summary>
        Friend Shared Function aeuc(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The Add partner of that getter.
        ''' </summary>
        Friend Shared Sub afky(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Another parent collection.
        ''' </summary>
        Friend Shared Function aeud(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Appends its child.
        ''' </summary>
        Friend Shared Sub afkz(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter for a later addition.
        ''' </summary>
        Friend Shared Function aeue(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add matching it.
        ''' </summary>
        Friend Shared Sub afla(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Collection getter.
        ''' </summary>
        Friend Shared Function aeuf(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add for it; the order of Add calls sets each child's position in the collection and so
        ''' its drawing order.
        ''' </summary>
        Friend Shared Sub aflb(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Last getter in this run.
        ''' </summary>
        Friend Shared Function aeug(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Last Add in this run, finishing this group of nestings.
        ''' </summary>
        Friend Shared Sub aflc(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Font for a third container, which carries over to its children that do not set their
        ''' own.
        ''' </summary>
        Friend Shared Sub aghl(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Places the third container.
        ''' </summary>
        Friend Shared Sub afoa(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names the third container.
        ''' </summary>
        Friend Shared Sub afso(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Gives the third container its size, which the Anchor settings of its children are worked
        ''' out against.
        ''' </summary>
        Friend Shared Sub agbk(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for the third container.
        ''' </summary>
        Friend Shared Sub ager(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' GroupBox-only TabStop for the third container.
        ''' </summary>
        Friend Shared Sub afee(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub

        ''' <summary>
        ''' Caption of the third GroupBox.
        ''' </summary>
        Friend Shared Sub afsp(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub

        ''' <summary>
        ''' Getter that starts filling the third container.
        ''' </summary>
        Friend Shared Function aeuh(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds a child to it.
        ''' </summary>
        Friend Shared Sub afld(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Next getter.
        ''' </summary>
        Friend Shared Function aeui(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Next Add.
        ''' </summary>
        Friend Shared Sub afle(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuj(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add; each child keeps its own Location counted from this container.
        ''' </summary>
        Friend Shared Sub aflf(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Places a control that has no Font proxy of its own. Because Font is ambient, it shows
        ''' its parent's font.
        ''' </summary>
        Friend Shared Sub afob(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names that control.
        ''' </summary>
        Friend Shared Sub afsq(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Sizes that control.
        ''' </summary>
        Friend Shared Sub agbl(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for it.
        ''' </summary>
        Friend Shared Sub ages(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Another series of nesting pairs follows.
        ''' </summary>
        Friend Shared Function aeuk(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add for the preceding getter.
        ''' </summary>
        Friend Shared Sub aflg(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeul(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflh(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeum(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub afli(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeun(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflj(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuo(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add, closing this series.
        ''' </summary>
        Friend Shared Sub aflk(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Places a control that is anchored below.
        ''' </summary>
        Friend Shared Sub afoc(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names that control.
        ''' </summary>
        Friend Shared Sub afsr(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Sizes that control.
        ''' </summary>
        Friend Shared Sub agbm(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for it.
        ''' </summary>
        Friend Shared Sub aget(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Assigning Anchor sets Dock back to None. Take an example: a control at x=300, width 75,
        ''' in a 400-wide parent, anchored Top Or Right, keeps its 25-pixel right gap. If the parent
        ''' grows to 500, x becomes 400.
        ''' </summary>
        Friend Shared Sub afgz(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Resource lookup like the earlier one. It returns Nothing for a missing name instead of
        ''' throwing.
        ''' </summary>
        Friend Shared Function afss(ByVal target As Object, ByVal value As String) As String
            Return CType(target, System.Resources.ResourceManager).GetString(value)
        End Function

        ''' <summary>
        ''' Font for an anchored control.
        ''' </summary>
        Friend Shared Sub aghm(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Starting location of that control. Anchoring then moves it when the parent resizes.
        ''' </summary>
        Friend Shared Sub afod(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Name for it.
        ''' </summary>
        Friend Shared Sub afst(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Starting size. When a control is anchored to two opposite edges, it stretches as the
        ''' parent's size changes.
        ''' </summary>
        Friend Shared Sub agbn(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Resource lookup that supplies localized text for a later assignment.
        ''' </summary>
        Friend Shared Function afsu(ByVal target As Object, ByVal value As String) As String
            Return CType(target, System.Resources.ResourceManager).GetString(value)
        End Function

        ''' <summary>
        ''' Tab index.
        ''' </summary>
        Friend Shared Sub ageu(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Anchor for this control; an AnchorStyles value with no edges flagged lets it float in
        ''' proportion to the parent.
        ''' </summary>
        Friend Shared Sub afha(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for a button.
        ''' </summary>
        Friend Shared Sub aghn(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Location for the button.
        ''' </summary>
        Friend Shared Sub afoe(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Name for the button.
        ''' </summary>
        Friend Shared Sub afsv(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Size for the button.
        ''' </summary>
        Friend Shared Sub agbo(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for the button.
        ''' </summary>
        Friend Shared Sub agev(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Caption for the button through a ButtonBase cast.
        ''' </summary>
        Friend Shared Sub afsw(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' Visual-style background toggle for the button.
        ''' </summary>
        Friend Shared Sub afef(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Anchors the button so it follows the parent edges it is flagged with.
        ''' </summary>
        Friend Shared Sub afhb(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for another button.
        ''' </summary>
        Friend Shared Sub agho(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Its location.
        ''' </summary>
        Friend Shared Sub afof(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Its name.
        ''' </summary>
        Friend Shared Sub afsx(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Its size.
        ''' </summary>
        Friend Shared Sub agbp(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Its tab index.
        ''' </summary>
        Friend Shared Sub agew(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Its caption.
        ''' </summary>
        Friend Shared Sub afsy(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' Its visual-style background.
        ''' </summary>
        Friend Shared Sub afeg(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Its anchor edges.
        ''' </summary>
        Friend Shared Sub afhc(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Resource lookup that returns the string for the current UI culture.
        ''' </summary>
        Friend Shared Function afsz(ByVal target As Object, ByVal value As String) As String
            Return CType(target, System.Resources.ResourceManager).GetString(value)
        End Function

        ''' <summary>
        ''' Font for a further control.
        ''' </summary>
        Friend Shared Sub aghp(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Its location.
        ''' </summary>
        Friend Shared Sub afog(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Its name.
        ''' </summary>
        Friend Shared Sub afta(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Its size.
        ''' </summary>
        Friend Shared Sub agbq(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' One more resource lookup; a null name raises ArgumentNullException from GetString.
        ''' </summary>
        Friend Shared Function aftb(ByVal target As Object, ByVal value As String) As String
            Return CType(target, System.Resources.ResourceManager).GetString(value)
        End Function

        ''' <summary>
        ''' Its tab index.
        ''' </summary>
        Friend Shared Sub agex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Its anchor.
        ''' </summary>
        Friend Shared Sub afhd(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for a button.
        ''' </summary>
        Friend Shared Sub aghq(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Location for the button.
        ''' </summary>
        Friend Shared Sub afoh(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Name for the button.
        ''' </summary>
        Friend Shared Sub aftc(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Size for the button.
        ''' </summary>
        Friend Shared Sub agbr(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for the button.
        ''' </summary>
        Friend Shared Sub agey(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Button caption.
        ''' </summary>
        Friend Shared Sub aftd(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' Visual-style background for the button.
        ''' </summary>
        Friend Shared Sub afeh(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' AutoSize for a label, so its Size follows its text from here on.
        ''' </summary>
        Friend Shared Sub afei(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' Font for that label, which changes its auto-computed size.
        ''' </summary>
        Friend Shared Sub aghr(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Returns the fixed Color.Blue again for a ForeColor proxy.
        ''' </summary>
        Friend Shared Function afhv() As System.Drawing.Color
            Return System.Drawing.Color.Blue
        End Function

        ''' <summary>
        ''' Applies a foreground colour; a control whose own ForeColor is set keeps it regardless of
        ''' its parent.
        ''' </summary>
        Friend Shared Sub afiv(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub

        ''' <summary>
        ''' Label location.
        ''' </summary>
        Friend Shared Sub afoi(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Label name.
        ''' </summary>
        Friend Shared Sub afte(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Label size; with AutoSize True the text measurement replaces it.
        ''' </summary>
        Friend Shared Sub agbs(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Label tab index.
        ''' </summary>
        Friend Shared Sub agez(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label text; needs a Label target.
        ''' </summary>
        Friend Shared Sub aftf(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Returns Color.DarkGray without using any argument. It follows the same pattern as the
        ''' Blue helpers.
        ''' </summary>
        Friend Shared Function afhw() As System.Drawing.Color
            Return System.Drawing.Color.DarkGray
        End Function

        ''' <summary>
        ''' Places a Panel.
        ''' </summary>
        Friend Shared Sub afoj(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Names the Panel.
        ''' </summary>
        Friend Shared Sub aftg(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Sizes the Panel.
        ''' </summary>
        Friend Shared Sub agbt(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Tab index for the Panel.
        ''' </summary>
        Friend Shared Sub agfa(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts to Panel and sets its BorderStyle. A value outside the enum raises
        ''' InvalidEnumArgumentException, and a Label target fails the cast even though Label has
        ''' its own BorderStyle.
        ''' </summary>
        Friend Shared Sub agiq(ByVal target As Object, ByVal value As System.Windows.Forms.BorderStyle)
            CType(target, System.Windows.Forms.Panel).BorderStyle = value
        End Sub

        ''' <summary>
        ''' The longest run of getter and Add pairs starts here and fills the panel and other
        ''' parents.
        ''' </summary>
        Friend Shared Function aeup(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub afll(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuq(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflm(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeur(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub afln(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeus(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflo(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeut(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflp(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuu(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflq(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuv(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflr(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuw(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub afls(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeux(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflt(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuy(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflu(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeuz(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflv(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aeva(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add.
        ''' </summary>
        Friend Shared Sub aflw(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Getter.
        ''' </summary>
        Friend Shared Function aevb(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add, ending this run of nestings.
        ''' </summary>
        Friend Shared Sub aflx(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Location for an anchored control.
        ''' </summary>
        Friend Shared Sub afok(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Its name.
        ''' </summary>
        Friend Shared Sub afth(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Its size.
        ''' </summary>
        Friend Shared Sub agbu(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Its tab index.
        ''' </summary>
        Friend Shared Sub agfb(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Its anchor edges.
        ''' </summary>
        Friend Shared Sub afhe(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for a label.
        ''' </summary>
        Friend Shared Sub aghs(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Label location.
        ''' </summary>
        Friend Shared Sub afol(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Label name.
        ''' </summary>
        Friend Shared Sub afti(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Label size.
        ''' </summary>
        Friend Shared Sub agbv(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Label tab index.
        ''' </summary>
        Friend Shared Sub agfc(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label text.
        ''' </summary>
        Friend Shared Sub aftj(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Anchor for that label, which keeps its gap to the flagged edges.
        ''' </summary>
        Friend Shared Sub afhf(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for another label.
        ''' </summary>
        Friend Shared Sub aght(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Its location.
        ''' </summary>
        Friend Shared Sub afom(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Its name.
        ''' </summary>
        Friend Shared Sub aftk(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Its size.
        ''' </summary>
        Friend Shared Sub agbw(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Its tab index.
        ''' </summary>
        Friend Shared Sub agfd(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Its text.
        ''' </summary>
        Friend Shared Sub aftl(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Its anchor.
        ''' </summary>
        Friend Shared Sub afhg(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Font for a last control; its class shows no collection Add proxy for it.
        ''' </summary>
        Friend Shared Sub aghu(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler,MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Location of that last control.
        ''' </summary>
        Friend Shared Sub afon(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Name of that last control.
        ''' </summary>
        Friend Shared Sub aftm(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

    End Class

End Class
