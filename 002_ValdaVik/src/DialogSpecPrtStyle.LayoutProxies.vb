' Configures the controls of a Windows Forms dialog through the nested class β, whose shared
' one-line helpers take a control typed as Object, cast it to a specific WinForms type and set one
' property, or else return a child collection or a color. The helpers work in runs: setters
' configure one control, then a getter returns a parent's Controls collection and the paired adder
' attaches a child to it. β holds no state, so every effect lands on the objects passed in. Call
' order matters for the getter and adder pairs, for AutoSize against Size, and for NumericUpDown
' range limits.
Partial Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class β

        ''' <summary>
        ''' Every helper in β that takes a starts with DirectCast. An a of the wrong runtime type
        ''' throws InvalidCastException, and Nothing throws NullReferenceException when the property
        ''' is set. Name is also the key that ControlCollection's string indexer and Find match,
        ''' without regard to case.
        ''' </summary>
        Friend Shared Sub azfw(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' Size is a structure holding width, then height, in pixels. For example, Size(120, 23)
        ''' makes the control 120 wide and 23 tall, unless the control's AutoSize replaces it.
        ''' </summary>
        Friend Shared Sub azkk(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' TabIndex orders focus only among siblings in the same parent, and ties fall back to
        ''' z-order. A negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub azml(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to Label rather than Control, so only a Label or a subclass is accepted here. A
        ''' TextBox passed in throws even though it has a Text property.
        ''' </summary>
        Friend Shared Sub azfx(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' One of several Ћ overloads that differ only in the type of b, and the compiler picks
        ''' this one when b is statically a ContentAlignment, such as MiddleRight. The alignment is
        ''' only visible when the label is larger than its text, which needs AutoSize off.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, System.Windows.Forms.Label).TextAlign = b
        End Sub

        ''' <summary>
        ''' With True, the label sizes itself to its text and font, so a size given through a Size
        ''' setter does not hold. Set False first when a fixed box is needed for TextAlign to have
        ''' any effect.
        ''' </summary>
        Friend Shared Sub ayxf(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Returns Color.Transparent, whose alpha is zero. Paired with a BackColor setter, it lets
        ''' the label show its parent's background instead of painting its own.
        ''' </summary>
        Friend Shared Function ayzr() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function
        ''' <summary>
        ''' BackColor accepts a transparent color only on controls whose style supports it, which
        ''' Label does. Other controls throw ArgumentException for it.
        ''' </summary>
        Friend Shared Sub azar(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute on b matters only when the method is reached through COM
        ''' interop, and ordinary managed calls are unaffected. Controls that never get their own
        ''' Font take their parent's, and an auto-sized label resizes when its font changes.
        ''' </summary>
        Friend Shared Sub azos(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Location is measured in pixels from the top-left of the parent's client area. Point(12,
        ''' 40) places the control 12 right and 40 down inside whatever container it is added to.
        ''' </summary>
        Friend Shared Sub azdr(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Same body as azfw. The setters repeat in parallel runs, so any change to how one
        ''' property is applied has to be made in every copy.
        ''' </summary>
        Friend Shared Sub azfy(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' These are the outer bounds of the control. For a label whose AutoSize is True, the value
        ''' does not hold because the label fits itself to its text.
        ''' </summary>
        Friend Shared Sub azkl(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' Tab order is per parent, so this index only competes with siblings in the same
        ''' collection. Values need not be consecutive; only their relative order counts.
        ''' </summary>
        Friend Shared Sub azmm(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' A Label shows its text as given, except that an ampersand marks the next character as an
        ''' access key while UseMnemonic is True. Write &amp;&amp; for a literal ampersand.
        ''' </summary>
        Friend Shared Sub azfz(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Called by name rather than through the Ћ overload, so the argument must already be a
        ''' ContentAlignment. An Integer needs an explicit conversion under strict typing.
        ''' </summary>
        Friend Shared Sub azpn(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Sub ayxg(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Each run carries its own transparent-color function with the same result, so any of them
        ''' can feed any BackColor setter.
        ''' </summary>
        Friend Shared Function ayzs() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function
        ''' <summary>
        ''' Applies whatever color it is given. Paired with ayzs it gives transparency, while an
        ''' opaque color from the three-integer Ћ hides the parent behind the label.
        ''' </summary>
        Friend Shared Sub azas(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        Friend Shared Sub azot(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azds(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Renaming a control after it is already in a collection still works with the string
        ''' indexer, because the lookup reads Name at the time of the call.
        ''' </summary>
        Friend Shared Sub azga(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkm(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmn(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgb(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' With True, later changes to Text or Font still resize the label, so read its Size only
        ''' once its text and font are final.
        ''' </summary>
        Friend Shared Sub ayxh(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Function ayzt() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function
        Friend Shared Sub azat(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        Friend Shared Sub azou(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azdt(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgc(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkn(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmo(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgd(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Returns the control's own live child collection, not a snapshot, so adding through it
        ''' changes the parent at once. Here a must be a Control, which covers forms, group boxes
        ''' and panels alike.
        ''' </summary>
        Friend Shared Function ayte(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Expects the collection returned by the paired getter, not the parent control, so passing
        ''' a control here throws InvalidCastException. A control has only one parent: adding one
        ''' that is already placed elsewhere moves it, and the newest child goes last, at the back
        ''' of the z-order.
        ''' </summary>
        Friend Shared Sub azce(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Each getter pairs with the adder after it, and the two must run in that order because
        ''' the adder cannot reach a collection from a control.
        ''' </summary>
        Friend Shared Function aytf(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcf(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytg(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcg(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' A Location set before the control is added keeps its value and is read relative to
        ''' whichever parent later receives the control.
        ''' </summary>
        Friend Shared Sub azdu(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azge(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azko(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmp(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Two children added to one parent through separate getter calls still land in the same
        ''' collection, since each call returns that parent's single Controls.
        ''' </summary>
        Friend Shared Function ayth(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azch(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayti(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azci(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azdv(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgf(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkp(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmq(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' In these four pairs, the first child added keeps index 0 and draws on top of the later
        ''' ones where they overlap. Reordering the calls changes which control covers which.
        ''' </summary>
        Friend Shared Function aytj(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcj(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytk(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azck(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytl(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcl(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytm(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcm(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azdw(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgg(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkq(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmr(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayxi(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Function ayzu() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function
        ''' <summary>
        ''' Only BackColor changes here. ForeColor and Font stay inherited from the parent unless
        ''' they are set through their own helpers.
        ''' </summary>
        Friend Shared Sub azau(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        Friend Shared Sub azov(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azdx(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgh(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkr(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azms(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgi(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Same effect as the ContentAlignment overload of Ћ. Each ContentAlignment value names
        ''' both a vertical and a horizontal part, for example BottomCenter.
        ''' </summary>
        Friend Shared Sub azpo(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Sub ayxj(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Builds an opaque color from red, green and blue in that order, with alpha fixed at 255;
        ''' for example, Ћ(255, 255, 192) gives a pale yellow. Any component outside 0 to 255 throws
        ''' ArgumentException. As a Function with three Integers, it cannot clash with the Sub
        ''' overloads of Ћ.
        ''' </summary>
        Friend Shared Function Ћ(a As System.Int32, b As System.Int32, c As System.Int32) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function
        ''' <summary>
        ''' An opaque color from the three-integer Ћ fully replaces the parent's background behind
        ''' this label, unlike the transparent colors returned elsewhere.
        ''' </summary>
        Friend Shared Sub azav(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        Friend Shared Sub azow(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azdy(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgj(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azks(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmt(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgk(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub azpp(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, System.Windows.Forms.Label).TextAlign = b
        End Sub

        ''' <summary>
        ''' DropDownList limits the choice to Items and blocks typing, DropDown adds an editable
        ''' text part, and Simple keeps the list always shown. This overload of Ћ is chosen when b
        ''' is a ComboBoxStyle.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.ComboBoxStyle)
            DirectCast(a, System.Windows.Forms.ComboBox).DropDownStyle = b
        End Sub
        ''' <summary>
        ''' The cast is to ListControl, so a ListBox is accepted as well. When True, item text
        ''' passes through the Format event and the format properties before it is displayed.
        ''' </summary>
        Friend Shared Sub ayxk(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.ListControl).FormattingEnabled = b
        End Sub
        ''' <summary>
        ''' Returns the combo box's item list. The Object-array overload of Ћ needs this collection,
        ''' not the combo box itself.
        ''' </summary>
        Friend Shared Function aytn(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Appends the elements of b in array order after any existing items, unless the combo box
        ''' is sorted. On an empty list, three elements get indexes 0, 1 and 2. The compiler picks
        ''' this overload when b is an Object array.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Object())
            DirectCast(a, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(b)
        End Sub
        Friend Shared Sub azdz(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgl(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkt(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmu(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Three children join the same parent here. The order of these getter and adder pairs
        ''' fixes their order in the collection, and with it their stacking.
        ''' </summary>
        Friend Shared Function ayto(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcn(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytp(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azco(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytq(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcp(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azea(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgm(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azku(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmv(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to GroupBox, so other container types throw here. A group box does not take focus
        ''' itself; focus moves to its children according to their own TabIndex values.
        ''' </summary>
        Friend Shared Sub ayxl(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        Friend Shared Sub azgn(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.GroupBox).Text = b
        End Sub
        ''' <summary>
        ''' Children added through this collection take the group box as their parent, so their
        ''' Location values count from the group box's client area rather than the form's.
        ''' </summary>
        Friend Shared Function aytr(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcq(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function ayts(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcr(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytt(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcs(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytu(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azct(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azeb(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgo(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkv(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmw(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azec(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' MaxLength limits only what the user types or pastes; text set from code through azgq is
        ''' not cut to fit it. A limit of 4 stops input after the fourth character, and a negative
        ''' value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub azmx(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Friend Shared Sub azgp(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkw(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azmy(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to TextBox rather than TextBoxBase, so a RichTextBox throws here even though azmx
        ''' accepts it, because it derives only from TextBoxBase.
        ''' </summary>
        Friend Shared Sub azgq(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub azed(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Same rule as azmx: a longer string set through azgs stays whole, and only later typing
        ''' is held to this limit.
        ''' </summary>
        Friend Shared Sub azmz(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Friend Shared Sub azgr(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkx(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azna(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgs(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ayxm(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azee(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgt(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azky(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznb(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' While AutoSize is True, this text does not wrap. The label grows in width instead, so
        ''' long text can run past the edge of its container.
        ''' </summary>
        Friend Shared Sub azgu(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ayxn(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azef(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgv(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azkz(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznc(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azgw(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase, so a Label passed here throws even though Label has its own
        ''' AutoSize. Radio buttons and check boxes both derive from ButtonBase and pass the cast.
        ''' </summary>
        Friend Shared Sub ayxo(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub azeg(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgx(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azla(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznd(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to RadioButton. Radio buttons that share one parent act as one exclusive group, so
        ''' separate choices need separate containers, such as group boxes.
        ''' </summary>
        Friend Shared Sub ayxp(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        ''' <summary>
        ''' An ampersand in b underlines the next character and lets Alt with that key select the
        ''' button, so &amp;Top answers to Alt+T. A literal ampersand needs &amp;&amp;.
        ''' </summary>
        Friend Shared Sub azgy(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' When True and visual styles are active, the themed background is drawn and any BackColor
        ''' is ignored.
        ''' </summary>
        Friend Shared Sub ayxq(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        Friend Shared Sub ayxr(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub azeh(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azgz(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlb(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azne(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub ayxs(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub azha(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub ayxt(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        Friend Shared Sub azei(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub aznf(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Friend Shared Sub azhb(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlc(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azng(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub ayxu(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azej(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhc(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azld(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznh(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azhd(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ayxv(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azek(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhe(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azle(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azni(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azhf(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Each adder again gets its own getter call. Reusing one returned collection for several
        ''' adds gives the same result, since every getter returns the parent's single Controls.
        ''' </summary>
        Friend Shared Function aytv(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcu(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytw(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcv(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function aytx(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcw(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayty(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcx(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azel(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhg(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlf(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznj(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same GroupBox cast as ayxl. A panel passed here throws InvalidCastException, even though
        ''' it has the same Controls collection.
        ''' </summary>
        Friend Shared Sub ayxw(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        Friend Shared Sub azhh(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.GroupBox).Text = b
        End Sub

        ''' <summary>
        ''' Four children are attached in this block. Which container each one joins depends only on
        ''' the control passed to its getter, since nothing in β ties a getter to a particular
        ''' parent.
        ''' </summary>
        Friend Shared Function aytz(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcy(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayua(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azcz(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayub(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azda(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayuc(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azdb(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub azem(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhi(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlg(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznk(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub ayxx(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        Friend Shared Sub azhj(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.GroupBox).Text = b
        End Sub

        ''' <summary>
        ''' Same Font setter shape as the label runs. On a NumericUpDown, this font sets the size of
        ''' the number text inside the box.
        ''' </summary>
        Friend Shared Sub azox(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azen(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Picked when b is a Decimal, and also for an Integer argument, because Integer widens to
        ''' Decimal but not to the enum overloads. So Ћ(box, 100) sets Maximum to 100. If the new
        ''' Maximum is below Minimum, Minimum drops to match, and Value is pulled into the range.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Decimal)
            DirectCast(a, System.Windows.Forms.NumericUpDown).Maximum = b
        End Sub
        ''' <summary>
        ''' Whichever of Minimum and Maximum is set first, the final range matches both values as
        ''' long as Minimum is not above Maximum. Value is clamped at each step, though: a box at 0
        ''' given Minimum 150 reads 150 afterwards.
        ''' </summary>
        Friend Shared Sub azqg(a As Object, b As System.Decimal)
            DirectCast(a, System.Windows.Forms.NumericUpDown).Minimum = b
        End Sub
        Friend Shared Sub azhk(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlh(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznl(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' UpDownBase covers both NumericUpDown and DomainUpDown. HorizontalAlignment.Right puts
        ''' the number next to the spin buttons. This overload of Ћ is chosen when b is a
        ''' HorizontalAlignment.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.HorizontalAlignment)
            DirectCast(a, System.Windows.Forms.UpDownBase).TextAlign = b
        End Sub

        Friend Shared Sub azoy(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            DirectCast(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub azeo(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Maximum for another numeric box. The same range and clamping rules apply, and an Integer
        ''' argument widens to Decimal without a cast.
        ''' </summary>
        Friend Shared Sub azqh(a As Object, b As System.Decimal)
            DirectCast(a, System.Windows.Forms.NumericUpDown).Maximum = b
        End Sub
        Friend Shared Sub azqi(a As Object, b As System.Decimal)
            DirectCast(a, System.Windows.Forms.NumericUpDown).Minimum = b
        End Sub
        Friend Shared Sub azhl(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azli(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznm(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azqr(a As Object, b As System.Windows.Forms.HorizontalAlignment)
            DirectCast(a, System.Windows.Forms.UpDownBase).TextAlign = b
        End Sub

        Friend Shared Sub ayxy(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azep(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhm(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlj(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznn(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azhn(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ayxz(a As Object, b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub azeq(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azho(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azlk(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub azno(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azhp(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Returns Color.Maroon, a dark red, for use with the ForeColor setter that follows.
        ''' </summary>
        Friend Shared Function ayzv() As System.Drawing.Color
            Return System.Drawing.Color.Maroon
        End Function
        ''' <summary>
        ''' Sets ForeColor, the text color, rather than BackColor as the other color setters do.
        ''' Children that never set ForeColor take their parent's.
        ''' </summary>
        Friend Shared Sub azaw(a As Object, b As System.Drawing.Color)
            DirectCast(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub azer(a As Object, b As System.Drawing.Point)
            DirectCast(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub azhq(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub azll(a As Object, b As System.Drawing.Size)
            DirectCast(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub aznp(a As Object, b As System.Int32)
            DirectCast(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub azhr(a As Object, b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Like every getter here, this one throws when handed a collection instead of a control,
        ''' so the getter-then-adder order cannot be swapped.
        ''' </summary>
        Friend Shared Function ayud(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azdc(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayue(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azdd(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayuf(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub azde(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function ayug(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' A control added to one collection and then to another ends up only in the second,
        ''' because Add takes it out of its previous parent.
        ''' </summary>
        Friend Shared Sub azdf(a As Object, b As System.Windows.Forms.Control)
            DirectCast(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

    End Class

End Class
