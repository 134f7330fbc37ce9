Partial Class FormPetKind
    Inherits System.Windows.Forms.Form

    Friend Partial Class б
        ''' <summary>
        ''' Sets the caption of a ButtonBase control (Button, CheckBox or RadioButton), which
        ''' arrives typed as Object. The cast runs at call time, so any other control type raises
        ''' InvalidCastException, and Nothing raises NullReferenceException before anything changes.
        ''' Every setter in this class has the same shape: the first argument is the target and the
        ''' second is the value.
        ''' </summary>
        Friend Shared Sub bsia(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        ''' <summary>
        ''' When True and visual styles are active, the button paints its background from the
        ''' current theme and ignores BackColor. False lets a BackColor set elsewhere show through.
        ''' Only ButtonBase instances pass the cast.
        ''' </summary>
        Friend Shared Sub bscq(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' AnchorStyles is a flags enum, so a combination such as Top Or Right arrives as a single
        ''' value. Worked case: with Left Or Right, a parent that grows 100 pixels wider stretches
        ''' the control by 100 pixels. With Right alone, the control keeps its width and moves 100
        ''' pixels right instead.
        ''' </summary>
        Friend Shared Sub bsee(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute names the ActiveX font marshaler and has an effect only when
        ''' this method is called across a COM interop boundary. Ordinary managed calls pass the
        ''' Font reference straight through. Font is ambient, so setting it on a container also
        ''' changes children that have not set their own font.
        ''' </summary>
        Friend Shared Sub bsps(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Location is in pixels from the top-left of the parent's client area, not the screen. A
        ''' Point of (12, 40) places the control 12 pixels right of and 40 pixels below that corner.
        ''' </summary>
        Friend Shared Sub bsgk(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' The Name set here is the key that ControlCollection string lookups match against. If two
        ''' siblings share a name, the string indexer returns only the first one found.
        ''' </summary>
        Friend Shared Sub bsib(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Size is the outer size, including any border the control draws, unlike the client-area
        ''' setter bsnz. A Size of (75, 23) gives a control 75 pixels wide and 23 high in total.
        ''' </summary>
        Friend Shared Sub bsne(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' TabIndex orders keyboard focus among controls that share a parent. Siblings numbered 0,
        ''' 1 and 2 are visited in that order by Tab. A container's own index decides when focus
        ''' enters its children.
        ''' </summary>
        Friend Shared Sub bsok(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Same body as bsia, but it is a separate method, so editing it affects only its own
        ''' callers and leaves bsia's callers unchanged.
        ''' </summary>
        Friend Shared Sub bsic(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        ''' <summary>
        ''' Mirrors bscq for a different call site. A False value matters only if the button's
        ''' BackColor differs from the default.
        ''' </summary>
        Friend Shared Sub bscr(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Returns the control's live child collection, not a snapshot. Passing it to one of the
        ''' bsf* adders changes the control's children immediately.
        ''' </summary>
        Friend Shared Function brvw(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The first argument must already be a ControlCollection, such as the result of brvw;
        ''' passing the owning control itself fails the cast. Adding sets the child's Parent, so a
        ''' control that already sits in another container is removed from that one first.
        ''' </summary>
        Friend Shared Sub bsfd(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Same placement rule as bsgk. Coordinates are relative to whichever container ends up
        ''' holding the control, so adding it to a different parent moves it on screen.
        ''' </summary>
        Friend Shared Sub bsgl(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' One of five overloads named Ћ; the type of the second argument decides which property
        ''' gets set. This overload writes Margin, the outer spacing that flow and table layout
        ''' panels and the designer's snaplines respect. Padding(0) removes the 3-pixel default on
        ''' all four sides, and a control placed only by Location is not moved by it.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As Global.System.Windows.Forms.Padding)
            CType(a, Global.System.Windows.Forms.Control).Margin = b
        End Sub

        ''' <summary>
        ''' Any Control subclass passes this cast, unlike the ButtonBase-only text setters nearby.
        ''' </summary>
        Friend Shared Sub bsid(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Changing Size on an anchored control resets the distances it keeps to the anchored
        ''' edges. Later parent resizes are measured from this new size.
        ''' </summary>
        Friend Shared Sub bsnf(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' Duplicate TabIndex values among siblings are accepted and do not raise an error.
        ''' </summary>
        Friend Shared Sub bsol(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Function brvx(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The order of Add calls sets z-order. The child at index 0 is in front, so a control
        ''' added later is drawn behind those added earlier where they overlap.
        ''' </summary>
        Friend Shared Sub bsfe(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brvy(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Identical body to bsfe. Giving each parent-child pair its own method keeps callers
        ''' independent of one another.
        ''' </summary>
        Friend Shared Sub bsff(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Returns the collection of the control passed in. Nothing for the first argument raises
        ''' NullReferenceException rather than returning an empty collection.
        ''' </summary>
        Friend Shared Function brvz(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The child must not be the collection's owner or one of the owner's ancestors. WinForms
        ''' rejects such a circular parent chain with an exception.
        ''' </summary>
        Friend Shared Sub bsfg(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwa(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfh(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Same interop-only attribute as bsps. Within managed code this simply assigns the font,
        ''' and children that leave Font unset inherit it.
        ''' </summary>
        Friend Shared Sub bspt(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgm(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsie(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Outer-size setter, matching bsne but bound to a separate call site.
        ''' </summary>
        Friend Shared Sub bsng(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsom(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Cast to GroupBox, so only group boxes pass, even though bsde shows TabStop is reachable
        ''' through Control. False keeps Tab from stopping on the box itself while its child
        ''' controls can still take focus.
        ''' </summary>
        Friend Shared Sub bscs(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.GroupBox).TabStop = b
        End Sub

        ''' <summary>
        ''' GroupBox draws this text inside its top border as the frame caption. The cast to
        ''' GroupBox limits this setter to group boxes, unlike the Control-level Name setters.
        ''' </summary>
        Friend Shared Sub bsif(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.GroupBox).Text = b
        End Sub

        ''' <summary>
        ''' Anchoring a container also carries its children along, since their Location values stay
        ''' relative to the container.
        ''' </summary>
        Friend Shared Sub bsef(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        ''' <summary>
        ''' Another interop-annotated font setter. Its attribute does not change what happens on a
        ''' normal managed call.
        ''' </summary>
        Friend Shared Sub bspu(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgn(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsig(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnh(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bson(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' ButtonBase-only text setter, like bsia. A CheckBox or RadioButton passes the cast as
        ''' well as a Button.
        ''' </summary>
        Friend Shared Sub bsih(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        ''' <summary>
        ''' Theme background toggle, same rule as bscq.
        ''' </summary>
        Friend Shared Sub bsct(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        Friend Shared Sub bseg(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        ''' <summary>
        ''' Font setter for a later control in the sequence. Assigning a Font does not copy it; the
        ''' control holds the reference it is given.
        ''' </summary>
        Friend Shared Sub bspv(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgo(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsii(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsni(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsoo(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' The label for this button goes through ButtonBase, so handing it a plain Label raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub bsij(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bscu(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Anchor setter. Without Left or Right in the value, a control centers horizontally as its
        ''' parent resizes, and the same holds vertically for Top and Bottom.
        ''' </summary>
        Friend Shared Sub bseh(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bspw(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgp(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsik(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnj(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsop(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Text setter restricted to ButtonBase, the same cast as bsia and bsij.
        ''' </summary>
        Friend Shared Sub bsil(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bscv(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Looks the key up through ResourceManager for the current UI culture, falling back to the
        ''' neutral resources. It returns Nothing when no resource has that key and throws
        ''' ArgumentNullException for a Nothing key. It throws InvalidOperationException if the
        ''' stored value is not a string.
        ''' </summary>
        Friend Shared Function bsim(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        Friend Shared Sub bspx(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Location setter. The parent's client area, not its outer bounds, is the origin.
        ''' </summary>
        Friend Shared Sub bsgq(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsin(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnk(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' Same lookup as bsim. Its result is a plain String that a caller can pass on to any of
        ''' the Text setters.
        ''' </summary>
        Friend Shared Function bsio(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        ''' <summary>
        ''' TabIndex only takes effect for focus when the control's TabStop is True. A value set
        ''' here is kept even while TabStop is False.
        ''' </summary>
        Friend Shared Sub bsoq(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Getter for another container's children. As with brvw, the result is live, and later
        ''' additions through it appear immediately.
        ''' </summary>
        Friend Shared Function brwb(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds a child through a collection obtained from one of the getters. The control cast on
        ''' the second argument is implicit in the parameter type, so only Control instances can be
        ''' passed.
        ''' </summary>
        Friend Shared Sub bsfi(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwc(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfj(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Same getter shape. Nothing here checks that the returned collection is empty or full; it
        ''' is handed back as found.
        ''' </summary>
        Friend Shared Function brwd(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfk(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Location setter for another control. Location is ignored for a child whose Dock places
        ''' it instead.
        ''' </summary>
        Friend Shared Sub bsgr(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsip(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnl(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsor(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Returns the owning control's ControlCollection. Counting on it reflects all children
        ''' added so far.
        ''' </summary>
        Friend Shared Function brwe(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfl(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Places a control inside its parent. Its meaning depends on the parent, since coordinates
        ''' are relative.
        ''' </summary>
        Friend Shared Sub bsgs(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' Margin setter, the same effect as the Padding overload of Ћ, but it exists as a separate
        ''' name.
        ''' </summary>
        Friend Shared Sub bsqj(a As Object, b As Global.System.Windows.Forms.Padding)
            CType(a, Global.System.Windows.Forms.Control).Margin = b
        End Sub

        Friend Shared Sub bsiq(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnm(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsos(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Child-collection getter that feeds bsfm. Every pair in this class follows this
        ''' get-then-add order.
        ''' </summary>
        Friend Shared Function brwf(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' A control can have only one parent. Adding it here after an earlier add elsewhere moves
        ''' it rather than showing it twice.
        ''' </summary>
        Friend Shared Sub bsfm(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwg(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfn(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwh(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add step paired with brwh. A failed cast on the first argument leaves the collection
        ''' untouched.
        ''' </summary>
        Friend Shared Sub bsfo(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwi(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfp(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Font setter. A Font of a different size can change how much text fits in the Size set
        ''' nearby, but Size itself does not change.
        ''' </summary>
        Friend Shared Sub bspy(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgt(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsir(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnn(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsot(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Second GroupBox-only TabStop setter. Its behavior matches bscs.
        ''' </summary>
        Friend Shared Sub bscw(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.GroupBox).TabStop = b
        End Sub

        ''' <summary>
        ''' Caption for another group box. The cast rejects every control type except GroupBox and
        ''' its subclasses.
        ''' </summary>
        Friend Shared Sub bsis(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.GroupBox).Text = b
        End Sub

        ''' <summary>
        ''' Anchor setter for the next group. Child controls of an anchored container move with it
        ''' as a unit.
        ''' </summary>
        Friend Shared Sub bsei(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bspz(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgu(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsit(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsno(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsou(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' ButtonBase text setter. Its string may come from one of the resource lookups such as
        ''' bsiv.
        ''' </summary>
        Friend Shared Sub bsiu(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bscx(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Resource string lookup. A missing key gives Nothing rather than an exception.
        ''' </summary>
        Friend Shared Function bsiv(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        Friend Shared Sub bsqa(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgv(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsiw(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnp(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' Another resource lookup. It reads from whatever ResourceManager the caller passes, so
        ''' its results depend entirely on that object's base name and assembly.
        ''' </summary>
        Friend Shared Function bsix(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        Friend Shared Sub bsov(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Anchor setter. Top Or Left is the WinForms default, under which the control neither
        ''' moves nor stretches when its parent resizes.
        ''' </summary>
        Friend Shared Sub bsej(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bsqb(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgw(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsiy(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnq(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsow(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Text setter limited to ButtonBase-derived controls.
        ''' </summary>
        Friend Shared Sub bsiz(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bscy(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        Friend Shared Sub bsek(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bsqc(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgx(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsja(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnr(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsox(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Caption for yet another button. An empty or long string is applied as given, with no
        ''' trimming or length check.
        ''' </summary>
        Friend Shared Sub bsjb(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bscz(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Child-collection getter for a container whose children are added through bsfq.
        ''' </summary>
        Friend Shared Function brwj(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfq(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub bsgy(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' Third Padding-based Margin setter. Values apply to each side independently, so
        ''' Padding(0, 3, 0, 3) keeps only top and bottom spacing.
        ''' </summary>
        Friend Shared Sub bsqk(a As Object, b As Global.System.Windows.Forms.Padding)
            CType(a, Global.System.Windows.Forms.Control).Margin = b
        End Sub

        Friend Shared Sub bsjc(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsns(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsoy(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Collection getter. brwk, brwl, brwm and brwn each pair with the adder that follows them.
        ''' </summary>
        Friend Shared Function brwk(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfr(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwl(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfs(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwm(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsft(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwn(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Last of the four adders in this run. Taken together, the order of these calls sets the
        ''' z-order of the children in that container.
        ''' </summary>
        Friend Shared Sub bsfu(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Sub bsqd(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsgz(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjd(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnt(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bsoz(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' GroupBox TabStop setter, with the same restriction as bscs and bscw.
        ''' </summary>
        Friend Shared Sub bsda(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.GroupBox).TabStop = b
        End Sub

        ''' <summary>
        ''' Group box caption setter. A Nothing value is handed to GroupBox.Text as is.
        ''' </summary>
        Friend Shared Sub bsje(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.GroupBox).Text = b
        End Sub

        Friend Shared Sub bsel(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bsqe(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bsha(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjf(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnu(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bspa(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Button caption setter through ButtonBase.
        ''' </summary>
        Friend Shared Sub bsjg(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bsdb(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        Friend Shared Sub bsem(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bsqf(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bshb(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjh(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnv(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bspb(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub bsji(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bsdc(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Resource lookup. Each call goes to the ResourceManager again; nothing here caches the
        ''' result.
        ''' </summary>
        Friend Shared Function bsjj(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        Friend Shared Sub bsqg(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bshc(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjk(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnw(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' Resource lookup with the same rules as bsim: Nothing for an unknown key and an exception
        ''' for a non-string value.
        ''' </summary>
        Friend Shared Function bsjl(a As Object, b As String) As String
            Return CType(a, Global.System.Resources.ResourceManager).GetString(b)
        End Function

        Friend Shared Sub bspc(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub bsen(a As Object, b As Global.System.Windows.Forms.AnchorStyles)
            CType(a, Global.System.Windows.Forms.Control).Anchor = b
        End Sub

        Friend Shared Sub bsqh(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub bshd(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjm(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsnx(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bspd(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' ButtonBase text setter for the control whose FlatStyle is set by the next overload of Ћ.
        ''' </summary>
        Friend Shared Sub bsjn(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Sub bsdd(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Overload of Ћ chosen when the argument is a FlatStyle. With FlatStyle.System the
        ''' operating system draws the button, and BackColor and Image have no visible effect. Flat,
        ''' Popup and Standard are painted by WinForms.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As Global.System.Windows.Forms.FlatStyle)
            CType(a, Global.System.Windows.Forms.ButtonBase).FlatStyle = b
        End Sub

        Friend Shared Sub bshe(a As Object, b As Global.System.Drawing.Point)
            CType(a, Global.System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub bsjo(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub bsny(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub bspe(a As Object, b As Integer)
            CType(a, Global.System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to Control rather than GroupBox, so any control type can be taken out of the Tab
        ''' order. Its TabIndex is left as it was.
        ''' </summary>
        Friend Shared Sub bsde(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).TabStop = b
        End Sub

        ''' <summary>
        ''' Theme background toggle again. It only shows a difference when visual styles are enabled
        ''' for the application.
        ''' </summary>
        Friend Shared Sub bsdf(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub

        ''' <summary>
        ''' Overload of Ћ taking AutoScaleMode; the ContainerControl cast admits forms and user
        ''' controls. Worked case: a form designed at 96 DPI and shown at 144 DPI in Dpi mode scales
        ''' a 75-pixel-wide button by 1.5, to about 112 pixels.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As Global.System.Windows.Forms.AutoScaleMode)
            CType(a, Global.System.Windows.Forms.ContainerControl).AutoScaleMode = b
        End Sub

        ''' <summary>
        ''' Takes no arguments and returns Color.White every time. Its value has the type that bseu
        ''' expects as its second argument.
        ''' </summary>
        Friend Shared Function bseq() As Global.System.Drawing.Color
            Return Global.System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' The Form cast means only a form passes. BackColor is ambient, so children without their
        ''' own BackColor take this color, while buttons with UseVisualStyleBackColor True keep the
        ''' theme background.
        ''' </summary>
        Friend Shared Sub bseu(a As Object, b As Global.System.Drawing.Color)
            CType(a, Global.System.Windows.Forms.Form).BackColor = b
        End Sub

        ''' <summary>
        ''' ClientSize excludes the title bar and borders, so the outer Size ends up larger by the
        ''' frame thickness. This fixes the usable area whichever border style the FormBorderStyle
        ''' overload of Ћ applies.
        ''' </summary>
        Friend Shared Sub bsnz(a As Object, b As Global.System.Drawing.Size)
            CType(a, Global.System.Windows.Forms.Form).ClientSize = b
        End Sub

        ''' <summary>
        ''' False removes the system menu and every title-bar button, including close. The
        ''' MaximizeBox and MinimizeBox flags set by bsdh and bsdi then have no visible effect.
        ''' </summary>
        Friend Shared Sub bsdg(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Form).ControlBox = b
        End Sub

        ''' <summary>
        ''' Returns the form's own child collection. The following adders put top-level controls
        ''' directly on the form.
        ''' </summary>
        Friend Shared Function brwo(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds a top-level control to the form. The first-added control is frontmost, as with the
        ''' other adders.
        ''' </summary>
        Friend Shared Sub bsfv(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwp(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfw(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwq(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfx(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brwr(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bsfy(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function brws(a As Object) As Global.System.Windows.Forms.Control.ControlCollection
            Return CType(a, Global.System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Last add to the form's collection. Once it has run, every child added through the
        ''' getter-adder pairs has a parent.
        ''' </summary>
        Friend Shared Sub bsfz(a As Object, b As Global.System.Windows.Forms.Control)
            CType(a, Global.System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Font setter on the form. Because Font is ambient, child controls that have not set their
        ''' own font change with it.
        ''' </summary>
        Friend Shared Sub bsqi(a As Object, <Global.System.Runtime.InteropServices.MarshalAs(Global.System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As Global.System.Drawing.Font)
            CType(a, Global.System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Overload of Ћ taking FormBorderStyle. Fixed styles stop mouse resizing, and None removes
        ''' the title bar along with the caption from bsjq.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As Global.System.Windows.Forms.FormBorderStyle)
            CType(a, Global.System.Windows.Forms.Form).FormBorderStyle = b
        End Sub

        ''' <summary>
        ''' Casts to Form, but Margin is inherited from Control, so the effect is the same as the
        ''' Control-level margin setters.
        ''' </summary>
        Friend Shared Sub bsql(a As Object, b As Global.System.Windows.Forms.Padding)
            CType(a, Global.System.Windows.Forms.Form).Margin = b
        End Sub

        ''' <summary>
        ''' Only visible while ControlBox is True. False also blocks maximizing by double-clicking
        ''' the title bar.
        ''' </summary>
        Friend Shared Sub bsdh(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Form).MaximizeBox = b
        End Sub

        ''' <summary>
        ''' Same dependency on ControlBox as bsdh.
        ''' </summary>
        Friend Shared Sub bsdi(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Form).MinimizeBox = b
        End Sub

        Friend Shared Sub bsjp(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' False removes the form's taskbar button. The form stays reachable through its owner or
        ''' with Alt+Tab.
        ''' </summary>
        Friend Shared Sub bsdj(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Form).ShowInTaskbar = b
        End Sub

        ''' <summary>
        ''' Overload of Ћ taking FormStartPosition. The form reads it when it is first shown, so
        ''' later changes do not move an open form. Manual uses the Location value, and CenterParent
        ''' centers on the owner when shown with ShowDialog.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As Global.System.Windows.Forms.FormStartPosition)
            CType(a, Global.System.Windows.Forms.Form).StartPosition = b
        End Sub

        ''' <summary>
        ''' Form caption. The Form cast makes this stricter than the Control-level Name setter bsjp
        ''' beside it.
        ''' </summary>
        Friend Shared Sub bsjq(a As Object, b As String)
            CType(a, Global.System.Windows.Forms.Form).Text = b
        End Sub

        ''' <summary>
        ''' Each ResumeLayout undoes one SuspendLayout, and layout stays deferred until the
        ''' suspension count reaches zero. True runs any pending layout right away; False only
        ''' re-enables layout and waits for the next trigger, such as brwu.
        ''' </summary>
        Friend Shared Sub bsdk(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Cast to ISupportInitialize, so any component implementing it works, not only controls.
        ''' EndInit closes a matching BeginInit on the same object and may apply or validate values
        ''' gathered during setup, so it belongs after all its properties are set.
        ''' </summary>
        Friend Shared Sub brwt(a As Object)
            CType(a, Global.System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        ''' <summary>
        ''' Resume call for another container. Passing False here defers that container's layout to
        ''' an explicit PerformLayout.
        ''' </summary>
        Friend Shared Sub bsdl(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Forces a layout pass for the control and its children now, applying Anchor, Dock and the
        ''' sizes set above. If its layout is still suspended, the pass is deferred until it
        ''' resumes.
        ''' </summary>
        Friend Shared Sub brwu(a As Object)
            CType(a, Global.System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' Resumes layout for another container. Resuming inner containers before the outer ones
        ''' lets the outer pass see their final sizes.
        ''' </summary>
        Friend Shared Sub bsdm(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' EndInit for another component, with the same pairing rule as brwt.
        ''' </summary>
        Friend Shared Sub brwv(a As Object)
            CType(a, Global.System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        Friend Shared Sub bsdn(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' A further ResumeLayout. Calling it with no matching suspension left is allowed, since
        ''' WinForms does not let the count drop below zero.
        ''' </summary>
        Friend Shared Sub bsdo(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Final EndInit in the sequence, for a component implementing ISupportInitialize.
        ''' </summary>
        Friend Shared Sub brww(a As Object)
            CType(a, Global.System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        ''' <summary>
        ''' Last resume call. With True it immediately lays out the control passed in, typically the
        ''' outermost container.
        ''' </summary>
        Friend Shared Sub bsdp(a As Object, b As Boolean)
            CType(a, Global.System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
    End Class
End Class
