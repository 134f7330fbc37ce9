' Provides shared one-line helpers that each receive a control typed as Object, cast it to a
' Windows Forms type and assign one property: size, location, margin, padding, dock, anchor, tab
' order, name, text, font, colour, border style, or the range, step, precision, read-only state
' and value of a NumericUpDown. Adding a child takes two calls: a getter returns a control's live
' Controls collection, and a separate Add method receives that collection as its Object target
' together with the child. Parameterless functions return fixed Black or WhiteSmoke colours for
' the BackColor setters. No member holds state, so every effect lands on the controls passed in,
' and a target of the wrong type fails only at run time with InvalidCastException. For spin boxes
' the order of calls matters, because Value is checked against the Minimum and Maximum already in
' place.
Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class ҳ
        ''' <summary>
        ''' The cast is to Control, so any control type is accepted; a non-control target throws
        ''' InvalidCastException, while a Nothing target passes the cast and then throws
        ''' NullReferenceException at the assignment. Size is a structure, so the control receives
        ''' its own copy of the width and height.
        ''' </summary>
        Friend Shared Sub bwgu(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' A negative TabIndex makes the setter throw ArgumentOutOfRangeException. Values need not
        ''' be consecutive: siblings with 0, 2 and 5 still tab in that order, and the order only
        ''' compares controls under the same parent.
        ''' </summary>
        Friend Shared Sub bwnq(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' The cast is to Label rather than Control, so only labels and their subclasses pass; a
        ''' button here throws InvalidCastException even though Control.Text exists. When the
        ''' label's AutoSize is True, new text resizes it and overrides any earlier Size.
        ''' </summary>
        Friend Shared Sub bvsj(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Anchor and Dock share layout state: assigning an Anchor returns Dock to None, and a
        ''' later Dock assignment resets Anchor to Top, Left. With both Top and Bottom set, the
        ''' control keeps its distance to both parent edges and stretches vertically when the parent
        ''' grows.
        ''' </summary>
        Friend Shared Sub buxf(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        ''' <summary>
        ''' Color is a structure, so each call hands the caller a fresh copy of the named known
        ''' colour; no shared instance exists that a caller could alter.
        ''' </summary>
        Friend Shared Function buzb() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        ''' <summary>
        ''' Typed against Control, unlike the UpDownBase colour setters further down, so it accepts
        ''' panels, labels and other plain controls. A colour with alpha below 255 throws
        ''' ArgumentException unless the control type supports transparent back colours.
        ''' </summary>
        Friend Shared Sub bvbg(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).BackColor = value
        End Sub

        ''' <summary>
        ''' The cast is to Panel, so the target must be a Panel or a subclass such as
        ''' FlowLayoutPanel or TableLayoutPanel. FixedSingle draws a one-pixel line inside the
        ''' bounds, so a 200x100 panel has a 198x98 client area for its children.
        ''' </summary>
        Friend Shared Sub bwwm(ByVal target As Object, ByVal value As System.Windows.Forms.BorderStyle)
            CType(target, System.Windows.Forms.Panel).BorderStyle = value
        End Sub

        ''' <summary>
        ''' Location is measured from the parent's client origin. It has no effect while Dock is
        ''' anything but None, and inside a FlowLayoutPanel or TableLayoutPanel the container's own
        ''' layout replaces it.
        ''' </summary>
        Friend Shared Sub bvkk(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Margin is read by layout containers such as FlowLayoutPanel and TableLayoutPanel;
        ''' absolute placement through Location ignores it. New Padding(3) reserves three pixels
        ''' outside each edge.
        ''' </summary>
        Friend Shared Sub bwyu(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        ''' <summary>
        ''' Name is the key for string lookups on a ControlCollection, such as the Item(String)
        ''' indexer and ContainsKey. Sibling names may repeat, and such lookups then return the
        ''' first match in collection order.
        ''' </summary>
        Friend Shared Sub bvsk(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Same effect as bwgu. Each helper is a separate method, so changing one does not affect
        ''' callers of another with an identical body.
        ''' </summary>
        Friend Shared Sub bwgv(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' If the target is a Label, its TabIndex still matters even though a label takes no focus:
        ''' its mnemonic key passes focus onward in tab order, so a label at 4 hands focus to the
        ''' control at 5.
        ''' </summary>
        Friend Shared Sub bwnr(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Returns the live child collection, not a snapshot, so the Add helpers that receive it
        ''' change the control itself, and children added while the form is visible appear
        ''' immediately.
        ''' </summary>
        Friend Shared Function btzm(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Expects the collection returned by a getter such as btzm, not the parent control;
        ''' passing the parent throws InvalidCastException because a Control is not a
        ''' ControlCollection. A child that already has another parent is moved and leaves its old
        ''' collection; re-adding it to the same collection keeps a single entry. Adding a control
        ''' to itself or to one of its own descendants throws ArgumentException.
        ''' </summary>
        Friend Shared Sub bvfc(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Same as btzm. Because the target is typed Object, passing a non-control compiles and
        ''' fails only when the cast runs.
        ''' </summary>
        Friend Shared Function btzn(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Add appends at the end of the collection, which is the back of the z-order. Docking is
        ''' laid out from the back toward the front, so the child added first is docked last.
        ''' </summary>
        Friend Shared Sub bvfd(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Because docking runs from the back of the z-order, a Fill child added before a Top child
        ''' fills only the space the Top child leaves; added the other way round, the Top child is
        ''' laid over the filled area. Location and Size given to a docked control are overwritten
        ''' at the next layout pass.
        ''' </summary>
        Friend Shared Sub bxcj(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        ''' <summary>
        ''' Point(12, 30) puts the top-left corner 12 pixels right of and 30 pixels below the
        ''' parent's client origin; inside a bordered panel that origin lies within the border.
        ''' </summary>
        Friend Shared Sub bvkl(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Docked layout ignores the child's Margin; only the parent's Padding insets docked
        ''' children from its edges.
        ''' </summary>
        Friend Shared Sub bwyv(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvsl(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwgw(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwns(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' With AutoSize True, the label's size follows its text and font, so an assigned Size does
        ''' not hold whether it is set before or after this call. With False, the label keeps its
        ''' Size and wraps or clips the text inside it.
        ''' </summary>
        Friend Shared Sub buqr(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute on the parameter applies only when the method is called through
        ''' COM interop; ordinary managed calls pass the Font reference as is. An explicit font
        ''' stops the control from inheriting its parent's font, and an AutoSize label re-measures
        ''' its text with it.
        ''' </summary>
        Friend Shared Sub bwuw(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' An AutoSize label with the default Top, Left anchor grows to the right and downward from
        ''' this Location, so a longer text never moves its top-left corner.
        ''' </summary>
        Friend Shared Sub bvkm(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvsm(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwgx(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwnt(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' When UseMnemonic is True, the default, an ampersand in the text marks an access key, so
        ''' a literal ampersand is written twice: "A &amp;&amp; B" displays as "A &amp; B".
        ''' </summary>
        Friend Shared Sub bvsn(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' WhiteSmoke is fully opaque (alpha 255), so it passes the alpha check that the BackColor
        ''' setters apply to translucent colours.
        ''' </summary>
        Friend Shared Function buzc() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        ''' <summary>
        ''' The cast is to UpDownBase, so only NumericUpDown and DomainUpDown targets pass; a Label
        ''' or Panel throws InvalidCastException even though Control.BackColor exists.
        ''' </summary>
        Friend Shared Sub bvbh(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        ''' <summary>
        ''' UpDownBase derives its height from the font, so a larger font makes the spin box taller,
        ''' and any Size height set before or after is replaced by the height that font needs.
        ''' </summary>
        Friend Shared Sub bwux(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvkn(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Maximum and Minimum bound a closed range whose default is 0 to 100. Setting Maximum
        ''' below the current Minimum lowers Minimum to the same number, and the current Value is
        ''' pulled into the new range rather than rejected.
        ''' </summary>
        Friend Shared Sub bxeg(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        ''' <summary>
        ''' Setting Minimum above the current Maximum raises Maximum to match: Minimum 10 on a box
        ''' whose Maximum is 5 gives the range 10 to 10, and Value is clamped up to 10.
        ''' </summary>
        Friend Shared Sub bxeh(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Minimum = value
        End Sub

        Friend Shared Sub bvso(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' ReadOnly only blocks typing in the edit box; the up and down buttons and the arrow keys
        ''' still step Value by Increment, and code can still assign Value.
        ''' </summary>
        Friend Shared Sub buqs(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        ''' <summary>
        ''' For a spin box only the width takes effect: a requested 120x40 keeps the width 120,
        ''' while the height reverts to the value the font dictates.
        ''' </summary>
        Friend Shared Sub bwgy(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwnu(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Alignment applies to the edit text only; which side the up/down buttons sit on is
        ''' governed by UpDownAlign, which no helper here sets.
        ''' </summary>
        Friend Shared Sub bxhn(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        ''' <summary>
        ''' Value is checked against the current Minimum and Maximum and throws
        ''' ArgumentOutOfRangeException outside them, so the range has to be set first: Value 150
        ''' with the default Maximum of 100 throws. Between BeginInit and EndInit the check waits
        ''' until EndInit.
        ''' </summary>
        Friend Shared Sub bxei(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' Each call reads Controls afresh, but it is the same live collection each time, so a
        ''' collection fetched earlier still adds to this control.
        ''' </summary>
        Friend Shared Function btzo(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfe(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzp(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvff(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Fill sizes the control to the parent's client area minus the parent's Padding and the
        ''' space taken by docked siblings laid out before it.
        ''' </summary>
        Friend Shared Sub bxck(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvko(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' In a FlowLayoutPanel, margins of neighbouring children are added, not merged: two
        ''' controls with Margin 3 on their facing sides end up 6 pixels apart.
        ''' </summary>
        Friend Shared Sub bwyw(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvsp(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwgz(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwnv(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' A label with AutoSize False wraps its text at word boundaries when the width is too
        ''' small, so the assigned Size decides how many lines fit.
        ''' </summary>
        Friend Shared Sub buqt(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' Font is an ambient property: descendants of this control that have no font of their own
        ''' inherit it, so setting it on a container changes all of them.
        ''' </summary>
        Friend Shared Sub bwuy(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvkp(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvsq(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwha(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwnw(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' An AutoSize label widens with every added character and does not push its siblings
        ''' aside, so a long text can overlap controls placed to its right.
        ''' </summary>
        Friend Shared Sub bvsr(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function buzd() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        ''' <summary>
        ''' Same cast as bvbh; labels and panels belong with a Control-typed setter such as bvbg or
        ''' bvbn.
        ''' </summary>
        Friend Shared Sub bvbi(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        ''' <summary>
        ''' DecimalPlaces must lie between 0 and 99, otherwise the setter throws
        ''' ArgumentOutOfRangeException. It governs only display: with 2 places, a Value of 3.456
        ''' shows as 3.46 while Value itself stays 3.456.
        ''' </summary>
        Friend Shared Sub bwnx(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.NumericUpDown).DecimalPlaces = value
        End Sub

        Friend Shared Sub bwuz(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Increment is the step used by the buttons and arrow keys; a negative step throws
        ''' ArgumentOutOfRangeException. Stepping stops at the range ends: with Increment 0.5 and
        ''' Maximum 10, pressing up at 9.8 gives 10, not 10.3.
        ''' </summary>
        Friend Shared Sub bxej(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Increment = value
        End Sub

        Friend Shared Sub bvkq(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Setting a Maximum leaves Minimum where it is (0 by default), so a negative range needs
        ''' Minimum too; a negative Maximum on its own drags Minimum down to the same number.
        ''' </summary>
        Friend Shared Sub bxek(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bvss(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' ReadOnly does not disable the control: unlike Enabled False, the box still takes focus
        ''' and remains a tab stop.
        ''' </summary>
        Friend Shared Sub buqu(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwhb(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwny(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Right alignment keeps numbers of different widths flush at the units end, so with two
        ''' decimal places 5.00 and 125.00 line up on the decimal point.
        ''' </summary>
        Friend Shared Sub bxho(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        ''' <summary>
        ''' Assigning the current value raises no ValueChanged event; a different value raises it at
        ''' once, so any handlers already attached run during this call.
        ''' </summary>
        Friend Shared Sub bxel(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' The getter and the Add helper are separate calls, so a collection can be fetched once
        ''' with btzq and passed to bvfg for several children.
        ''' </summary>
        Friend Shared Function btzq(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfg(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzr(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfh(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Top and Bottom docking keep the control's height and stretch its width to the parent,
        ''' while Left and Right keep its width; a Size set earlier thus keeps only the dimension
        ''' that the dock side does not stretch.
        ''' </summary>
        Friend Shared Sub bxcl(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvkr(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwyx(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvst(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhc(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwnz(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub buqv(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' Font sizes are in points; at 96 DPI a 9 pt font is 12 pixels tall (9 x 96 / 72), so
        ''' fixed sizes chosen for one DPI may clip text at a higher one.
        ''' </summary>
        Friend Shared Sub bwva(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvks(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvsu(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhd(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoa(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bvsv(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function buze() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        ''' <summary>
        ''' Handing a Label or Panel to this setter fails the UpDownBase cast; bvbg and bvbn accept
        ''' any Control.
        ''' </summary>
        Friend Shared Sub bvbj(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        ''' <summary>
        ''' DecimalPlaces does not adjust Increment: with 0 places and Increment 0.5, Value can
        ''' become 2.5 while the box shows a rounded whole number.
        ''' </summary>
        Friend Shared Sub bwob(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.NumericUpDown).DecimalPlaces = value
        End Sub

        Friend Shared Sub bwvb(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' An Increment of zero is accepted and makes the buttons leave Value unchanged.
        ''' </summary>
        Friend Shared Sub bxem(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Increment = value
        End Sub

        Friend Shared Sub bvkt(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' The bound is a Decimal, so large or fractional limits such as 1000000 or 99.5 are held
        ''' exactly, without floating-point rounding.
        ''' </summary>
        Friend Shared Sub bxen(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bvsw(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub buqw(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwhe(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoc(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bxhp(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        ''' <summary>
        ''' The setter does not round Value to DecimalPlaces, so the stored number can carry more
        ''' precision than the text shows.
        ''' </summary>
        Friend Shared Sub bxeo(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Function btzs(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfi(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzt(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfj(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Docking a child re-lays out the parent at once; docked siblings then share the edges
        ''' according to their z-order.
        ''' </summary>
        Friend Shared Sub bxcm(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvku(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwyy(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvsx(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Resizing a container re-lays out its docked and anchored children at once; anchored
        ''' children keep the edge distances recorded when their anchor took effect.
        ''' </summary>
        Friend Shared Sub bwhf(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwod(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Function buzf() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        Friend Shared Sub bvbk(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        Friend Shared Sub bwvc(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvkv(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' When Maximum is set before Minimum, a larger Minimum raises Maximum again: Maximum 20
        ''' followed by Minimum 30 ends with the range 30 to 30.
        ''' </summary>
        Friend Shared Sub bxep(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bxeq(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Minimum = value
        End Sub

        Friend Shared Sub bvsy(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub buqx(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwhg(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoe(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bxhq(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        ''' <summary>
        ''' A Value equal to Minimum or Maximum is in range; only values beyond them throw.
        ''' </summary>
        Friend Shared Sub bxer(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' Labels default to AutoSize False when created in code, so this call decides whether the
        ''' assigned Size or the text governs the bounds.
        ''' </summary>
        Friend Shared Sub buqy(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub bwvd(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvkw(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvsz(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhh(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwof(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bvta(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' The cast is to ButtonBase, so buttons, check boxes and radio buttons qualify. An
        ''' AutoSize button grows to fit its text and Padding, and by default (GrowOnly) never
        ''' shrinks below the Size it was given.
        ''' </summary>
        Friend Shared Sub buqz(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        Friend Shared Sub bvkx(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvtb(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Sets Padding, the inner spacing, unlike the Margin helpers: on a button it widens the
        ''' gap between border and text, and with AutoSize on, Padding(5) adds 10 pixels to both
        ''' width and height.
        ''' </summary>
        Friend Shared Sub bwyz(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Padding = value
        End Sub

        Friend Shared Sub bwhi(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwog(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' One ampersand in the text marks an access key, so Alt plus that letter clicks the
        ''' button; a literal ampersand is written twice.
        ''' </summary>
        Friend Shared Sub bvtc(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' With True and visual styles enabled, the themed button background is drawn and BackColor
        ''' is not used for it.
        ''' </summary>
        Friend Shared Sub bura(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        Friend Shared Function btzu(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfk(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzv(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfl(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' A docked child ignores its own Location; setting Dock back to None restores free
        ''' placement from the control's current bounds.
        ''' </summary>
        Friend Shared Sub bxcn(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvky(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwza(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvtd(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhj(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoh(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub burb(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' When the label is AutoSize, a font change alters its size on the spot, so neighbours
        ''' placed by fixed Location can end up overlapped.
        ''' </summary>
        Friend Shared Sub bwve(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvkz(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvte(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhk(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoi(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bvtf(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function buzg() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        Friend Shared Sub bvbl(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        ''' <summary>
        ''' DecimalPlaces above 99 throws; 0 shows whole numbers only, whatever Increment or Value
        ''' hold.
        ''' </summary>
        Friend Shared Sub bwoj(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.NumericUpDown).DecimalPlaces = value
        End Sub

        Friend Shared Sub bwvf(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' The step is a Decimal, so 0.1 added ten times gives exactly 1.0, with no binary rounding
        ''' drift.
        ''' </summary>
        Friend Shared Sub bxes(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Increment = value
        End Sub

        Friend Shared Sub bvla(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bxet(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bvtg(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub burc(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwhl(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwok(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bxhr(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        ''' <summary>
        ''' Setting Value in range also refreshes the displayed text, formatted with the current
        ''' DecimalPlaces.
        ''' </summary>
        Friend Shared Sub bxeu(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Function btzw(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfm(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzx(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfn(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Setting Dock clears any Anchor on the same control back to Top, Left, so anchors set
        ''' earlier on it do not survive.
        ''' </summary>
        Friend Shared Sub bxco(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvlb(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwzb(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvth(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhm(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwol(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub burd(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub bwvg(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvlc(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bvti(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhn(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwom(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label text changes repaint the label; with AutoSize off, text longer than the width
        ''' wraps onto further lines or is clipped at the bottom.
        ''' </summary>
        Friend Shared Sub bvtj(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function buzh() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        Friend Shared Sub bvbm(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        Friend Shared Sub bwon(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.NumericUpDown).DecimalPlaces = value
        End Sub

        Friend Shared Sub bwvh(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Increment bounds stepping only; values typed into a writable box are checked against
        ''' Minimum and Maximum, not against the step.
        ''' </summary>
        Friend Shared Sub bxev(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Increment = value
        End Sub

        Friend Shared Sub bvld(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bxew(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bvtk(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bure(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwho(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoo(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub bxhs(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub

        Friend Shared Sub bxex(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' Anchoring to both Left and Right stretches the width with the parent; AnchorStyles.None
        ''' keeps the control floating at a proportional position as the parent resizes.
        ''' </summary>
        Friend Shared Sub buxg(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, System.Windows.Forms.Control).Anchor = value
        End Sub

        Friend Shared Function buzi() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        ''' <summary>
        ''' Typed against Control like bvbg, so the fixed Black from buzi can colour a panel or any
        ''' other plain control.
        ''' </summary>
        Friend Shared Sub bvbn(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).BackColor = value
        End Sub

        ''' <summary>
        ''' Fixed3D draws a sunken edge two pixels wide on each side, so a 100x50 panel has a 96x46
        ''' client area for its children.
        ''' </summary>
        Friend Shared Sub bwwn(ByVal target As Object, ByVal value As System.Windows.Forms.BorderStyle)
            CType(target, System.Windows.Forms.Panel).BorderStyle = value
        End Sub

        Friend Shared Sub bvle(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwzc(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvtl(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhp(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwop(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Function btzy(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfo(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function btzz(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub bvfp(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Only the parent's Padding and earlier-docked siblings limit a docked child; its own
        ''' Margin plays no part.
        ''' </summary>
        Friend Shared Sub bxcp(ByVal target As Object, ByVal value As System.Windows.Forms.DockStyle)
            CType(target, System.Windows.Forms.Control).Dock = value
        End Sub

        Friend Shared Sub bvlf(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub bwzd(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Margin = value
        End Sub

        Friend Shared Sub bvtm(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub bwhq(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwoq(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Another fixed WhiteSmoke; every such function returns the same opaque colour regardless
        ''' of call order.
        ''' </summary>
        Friend Shared Function buzj() As System.Drawing.Color
            Return System.Drawing.Color.WhiteSmoke
        End Function

        Friend Shared Sub bvbo(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.UpDownBase).BackColor = value
        End Sub

        Friend Shared Sub bwvi(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub bvlg(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Maximum and Minimum accept any Decimal, including negatives, as long as the range rules
        ''' above hold.
        ''' </summary>
        Friend Shared Sub bxey(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Maximum = value
        End Sub

        Friend Shared Sub bxez(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Minimum = value
        End Sub

        Friend Shared Sub bvtn(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' ReadOnly leaves the background colour to the BackColor setters; this call changes only
        ''' whether typing is allowed.
        ''' </summary>
        Friend Shared Sub burf(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.UpDownBase).ReadOnly = value
        End Sub

        Friend Shared Sub bwhr(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub bwor(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Changing TextAlign repaints the current text; it alters neither Value nor its
        ''' formatting.
        ''' </summary>
        Friend Shared Sub bxht(ByVal target As Object, ByVal value As System.Windows.Forms.HorizontalAlignment)
            CType(target, System.Windows.Forms.UpDownBase).TextAlign = value
        End Sub
    End Class
End Class
