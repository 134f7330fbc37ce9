' Holds a nested class of shared one-line helpers. Each helper takes an untyped target, casts it
' with DirectCast to a Windows Forms type, and then does one of four things: sets one property,
' returns a child collection, adds to that collection, or finishes layout or initialization.
' Together they cover sizing and placing controls, tab order, text, fonts, colors and anchors,
' filling a combo box list, nesting children in parents, configuring the form window, and closing
' out suspended layout and BeginInit blocks. No helper keeps state; the parameterless color
' functions return fixed named colors meant for the ForeColor and BackColor setters. Collection
' helpers come in pairs, and the getter must run before the matching Add helper because Add casts
' its target to the collection rather than the control. A target of the wrong type raises
' InvalidCastException, and Nothing raises NullReferenceException at the member access.
Partial Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class ћ
        ''' <summary>
        ''' Casts to Control, so any control or the form itself is accepted. Size is a structure, so
        ''' width and height arrive together: New Size(120, 23) sets Width 120 and Height 23 in a
        ''' single assignment.
        ''' </summary>
        Friend Shared Sub agbx(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus among controls that share a parent, lowest first. The
        ''' setter rejects negative values with ArgumentOutOfRangeException. Equal values among
        ''' siblings are allowed, and the z-order decides between them.
        ''' </summary>
        Friend Shared Sub agfe(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Requires a Label or a class derived from it. A button passed here fails the cast even
        ''' though Control also has Text, so button captions must go through the ButtonBase text
        ''' helpers such as afum.
        ''' </summary>
        Friend Shared Sub aftn(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' AnchorStyles is a flag set combined with Or. With Top Or Right, widening the parent by
        ''' 50 pixels moves the control 50 pixels right, keeping its distance to the right edge.
        ''' With Left Or Right the control stretches 50 pixels wider instead.
        ''' </summary>
        Friend Shared Sub afhh(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' A font set here overrides the ambient font the control would otherwise take from its
        ''' parent, and the control's own children then inherit this font unless they set one
        ''' themselves.
        ''' </summary>
        Friend Shared Sub aghv(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left corner of the parent's client area, not the
        ''' screen, so Point(12, 40) sits 12 pixels right of that corner and 40 pixels below it.
        ''' </summary>
        Friend Shared Sub afoo(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is the key that ControlCollection uses for lookups by string. Nothing here prevents
        ''' two controls from sharing a name, and in that case the keyed indexer returns the first
        ''' match.
        ''' </summary>
        Friend Shared Sub afto(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Behaves exactly like agbx; the Size helpers differ only in name, so any of them can size
        ''' any control.
        ''' </summary>
        Friend Shared Sub agby(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Behaves like agfe; TabIndex only takes effect for controls the Tab key actually stops
        ''' on, which the TabStop helpers control.
        ''' </summary>
        Friend Shared Sub agff(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Another Label-only text setter, identical to aftn; when the label is auto-sized, a
        ''' longer string widens it.
        ''' </summary>
        Friend Shared Sub aftp(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Identical to afhh. A new control starts anchored Top Or Left, so only a different
        ''' combination changes how it behaves on resize.
        ''' </summary>
        Friend Shared Sub afhi(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Identical to aghv; a font change can change the preferred size of auto-sized labels and
        ''' buttons.
        ''' </summary>
        Friend Shared Sub aghw(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Identical to afoo. A negative coordinate is accepted and places the control partly
        ''' outside the parent's visible client area.
        ''' </summary>
        Friend Shared Sub afop(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Identical to afto; Name is never drawn on screen, unlike Text.
        ''' </summary>
        Friend Shared Sub aftq(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agbz(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfg(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub aftr(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhj(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub aghx(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afoq(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afts(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same Size setter again; on an auto-sized label, a later text or font change can replace
        ''' the value assigned here.
        ''' </summary>
        Friend Shared Sub agca(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfh(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub aftt(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhk(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub aghy(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afor(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub aftu(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same Size setter; it casts to Control, so it also works for the form, although agcx sets
        ''' the form's inner client area instead.
        ''' </summary>
        Friend Shared Sub agcb(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfi(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub aftv(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhl(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub aghz(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afos(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub aftw(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Identical to the other Size setters; the value is taken in pixels before any automatic
        ''' scaling from the form's AutoScaleMode.
        ''' </summary>
        Friend Shared Sub agcc(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfj(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub aftx(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhm(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agia(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afot(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afty(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same Size setter; the cast fails on non-control objects such as the combo box Items
        ''' collection.
        ''' </summary>
        Friend Shared Sub agcd(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfk(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub aftz(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhn(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agib(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afou(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afua(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Identical Size setter; width and height of zero are accepted and leave the control
        ''' invisible in practice while still present.
        ''' </summary>
        Friend Shared Sub agce(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfl(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub afub(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afho(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agic(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afov(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuc(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same Size setter, kept alongside the others with identical behaviour.
        ''' </summary>
        Friend Shared Sub agcf(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfm(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub afud(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afhp(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agid(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afow(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afue(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Same Size setter; a control anchored on opposite edges keeps this as its starting size
        ''' and then stretches from it.
        ''' </summary>
        Friend Shared Sub agcg(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Another TabIndex setter; like agfe it throws on negative values.
        ''' </summary>
        Friend Shared Sub agfn(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchor setter identical to afhh; the combination chosen here decides which edges track
        ''' the parent when the form is resized.
        ''' </summary>
        Friend Shared Sub afhq(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agie(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afox(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuf(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agch(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfo(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label-only text setter; it accepts LinkLabel too, since LinkLabel derives from Label.
        ''' </summary>
        Friend Shared Sub afug(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Casts to Label, so it fails for a button even though ButtonBase also has AutoSize. With
        ''' True the label resizes itself to fit its Text and Font, so a Size assigned through the
        ''' Size helpers is replaced whenever the text or font changes.
        ''' </summary>
        Friend Shared Sub afej(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub agif(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afoy(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuh(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agci(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfp(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter, the same as aftn; text alignment inside the label is set separately
        ''' through the ContentAlignment overload of Ћ.
        ''' </summary>
        Friend Shared Sub afui(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Label AutoSize setter identical to afej; buttons need afel instead.
        ''' </summary>
        Friend Shared Sub afek(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub agig(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afoz(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuj(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcj(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfq(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter again; pairs with the AutoSize setters, because an auto-sized label's
        ''' width follows this string.
        ''' </summary>
        Friend Shared Sub afuk(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' The ButtonBase counterpart of the Label AutoSize setters, accepting Button, CheckBox and
        ''' RadioButton. With True the control can grow to fit its text, so a long caption is not
        ''' clipped at the assigned Size.
        ''' </summary>
        Friend Shared Sub afel(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub agih(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afpa(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub aful(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agck(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfr(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Sets a caption through ButtonBase, so it is one of the text setters here that accept a
        ''' button. Label targets fail this cast, so the Label and ButtonBase text helpers cannot be
        ''' swapped for each other.
        ''' </summary>
        Friend Shared Sub afum(ByVal target As Object, ByVal value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' With True the button background is painted by the current visual style instead of
        ''' BackColor, so a BackColor set on the button has no visible effect while this stays on.
        ''' </summary>
        Friend Shared Sub afem(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub afen(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub agii(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afpb(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afun(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcl(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfs(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter; a Button passed here fails with InvalidCastException.
        ''' </summary>
        Friend Shared Sub afuo(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Label AutoSize setter, identical to afej.
        ''' </summary>
        Friend Shared Sub afeo(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub agij(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afpc(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afup(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcm(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agft(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter, identical to aftn.
        ''' </summary>
        Friend Shared Sub afuq(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' DropDownList limits the combo box to the entries in Items and blocks free typing, while
        ''' DropDown also lets the user type any text. A value outside the defined ComboBoxStyle
        ''' members makes the setter raise InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub agjo(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            DirectCast(target, ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub agik(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Casts to ListControl, the shared base of ComboBox and ListBox, so it serves either. With
        ''' True, FormatString and the Format event can shape how each item is displayed.
        ''' </summary>
        Friend Shared Sub afep(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' Returns the combo box's live Items collection, not a snapshot, so entries added through
        ''' agjr appear in the list at once. It must be called first, because agjr casts its target
        ''' to the collection and would reject the combo box itself.
        ''' </summary>
        Friend Shared Function aevc(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast(target, ComboBox).Items
        End Function
        ''' <summary>
        ''' Appends the array in order to the collection from aevc: on an empty unsorted list, New
        ''' Object() {"A", "B"} puts A at index 0 and B at index 1. Existing entries are kept, a
        ''' sorted combo box places items by sort order instead, and a Nothing array raises
        ''' ArgumentNullException.
        ''' </summary>
        Friend Shared Sub agjr(ByVal target As Object, ByVal value As Object())
            DirectCast(target, ComboBox.ObjectCollection).AddRange(value)
        End Sub
        ''' <summary>
        ''' Location setter like afoo; it takes a fully qualified Point, which is the same type.
        ''' </summary>
        Friend Shared Sub afpd(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afur(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcn(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfu(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Returns the target's child collection for afly. Passing the parent control straight to
        ''' afly would fail its cast, so this call has to come first.
        ''' </summary>
        Friend Shared Function aevd(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' Adds the control as a child of the collection's owner. A control that already has
        ''' another parent is moved, not shared, because a control has only one parent. The order of
        ''' Add calls sets each child's index in the collection, which is its z-order.
        ''' </summary>
        Friend Shared Sub afly(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same as aevd, feeding aflz.
        ''' </summary>
        Friend Shared Function aeve(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' Same as afly; it relies on aeve having produced the collection.
        ''' </summary>
        Friend Shared Sub aflz(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection getter, feeding afma.
        ''' </summary>
        Friend Shared Function aevf(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afma(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Font setter; on a container such as a GroupBox, children without their own font inherit
        ''' this one.
        ''' </summary>
        Friend Shared Sub agil(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afpe(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afus(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Size setter; for a GroupBox this bounds the area its children are laid out in.
        ''' </summary>
        Friend Shared Sub agco(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfv(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to GroupBox rather than Control. With False the Tab key skips the frame itself and
        ''' moves among the controls inside it.
        ''' </summary>
        Friend Shared Sub afeq(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Sets the caption drawn in the group box border. It requires a GroupBox, so neither the
        ''' Label nor the ButtonBase text helpers can stand in for it.
        ''' </summary>
        Friend Shared Sub afut(ByVal target As Object, ByVal value As String)
            DirectCast(target, GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Anchor setter; when a container is anchored, its children's own anchors then work
        ''' relative to the container's new size.
        ''' </summary>
        Friend Shared Sub afhr(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        Friend Shared Sub agim(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub afpf(ByVal target As Object, ByVal value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuu(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcp(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfw(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' ButtonBase caption setter, identical to afum.
        ''' </summary>
        Friend Shared Sub afuv(ByVal target As Object, ByVal value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style switch as afem; it must be False for a custom BackColor to show on the
        ''' button.
        ''' </summary>
        Friend Shared Sub afer(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub afhs(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Label AutoSize setter, the same as afej.
        ''' </summary>
        Friend Shared Sub afes(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub agin(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Takes no target and always returns Color.Gray. It only supplies a value for a ForeColor
        ''' setter such as afiw, so changing it changes the color wherever this result is used.
        ''' </summary>
        Friend Shared Function afhx() As System.Drawing.Color
            Return System.Drawing.Color.Gray
        End Function
        ''' <summary>
        ''' Sets ForeColor on any control and pairs with afhx. ForeColor is ambient, so on a
        ''' container it also recolors children that have no color of their own.
        ''' </summary>
        Friend Shared Sub afiw(ByVal target As Object, ByVal value As System.Drawing.Color)
            DirectCast(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub afpg(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuw(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcq(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfx(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter; with a gray ForeColor from afhx, this text is drawn in gray.
        ''' </summary>
        Friend Shared Sub afux(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Function aevg(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' Adds to the collection returned by aevg, following the same fetch-then-add order as
        ''' afly.
        ''' </summary>
        Friend Shared Sub afmb(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub afph(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuy(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcr(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex setter; values only need to be unique in order to avoid ties settled by
        ''' z-order.
        ''' </summary>
        Friend Shared Sub agfy(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub agio(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' Returns the fixed named color Tomato, a red-orange, for afix. It has no input, so the
        ''' result never varies.
        ''' </summary>
        Friend Shared Function afhy() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' ForeColor setter matching afiw; it takes the color from afhy.
        ''' </summary>
        Friend Shared Sub afix(ByVal target As Object, ByVal value As System.Drawing.Color)
            DirectCast(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub afpi(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afuz(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcs(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agfz(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text setter, identical to aftn.
        ''' </summary>
        Friend Shared Sub afva(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' One of several overloads named Ћ that differ only in value type; the compiler picks this
        ''' one for a ContentAlignment argument. It positions text inside the label box, which is
        ''' only visible when the label is larger than its text, as when AutoSize is off.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Drawing.ContentAlignment)
            DirectCast(target, Label).TextAlign = value
        End Sub
        ''' <summary>
        ''' Visible False hides the control and takes it out of tab navigation while it stays in its
        ''' parent's Controls, so setting True later shows it again.
        ''' </summary>
        Friend Shared Sub afet(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).Visible = value
        End Sub
        Friend Shared Function aevh(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' Adds to the collection from aevh; a hidden child is still added and counted among the
        ''' siblings.
        ''' </summary>
        Friend Shared Sub afmc(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub afpj(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afvb(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agct(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub agga(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' GroupBox-only TabStop setter, identical to afeq.
        ''' </summary>
        Friend Shared Sub afeu(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Label AutoSize setter, identical to afej.
        ''' </summary>
        Friend Shared Sub afev(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Always returns Color.Black, for afiy.
        ''' </summary>
        Friend Shared Function afhz() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function
        ''' <summary>
        ''' ForeColor setter for any control, fed by afhz.
        ''' </summary>
        Friend Shared Sub afiy(ByVal target As Object, ByVal value As System.Drawing.Color)
            DirectCast(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub afpk(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afvc(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcu(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub aggb(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub afvd(ByVal target As Object, ByVal value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub afpl(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afve(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcv(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub aggc(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to Control, unlike the GroupBox-only afeq and afeu. With False the control can
        ''' still take focus by mouse or code, but the Tab key skips it.
        ''' </summary>
        Friend Shared Sub afew(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).TabStop = value
        End Sub
        Friend Shared Sub afvf(ByVal target As Object, ByVal value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Visual-style background switch, identical to afem.
        ''' </summary>
        Friend Shared Sub afex(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The Ћ overload chosen for a FlatStyle argument. Flat and Popup draw a simpler button
        ''' than Standard, and System leaves the drawing to the operating system.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.FlatStyle)
            DirectCast(target, ButtonBase).FlatStyle = value
        End Sub
        Friend Shared Sub afpm(ByVal target As Object, ByVal value As System.Drawing.Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub afvg(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub agcw(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub aggd(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Control-wide TabStop setter like afew; it works on buttons, not only group boxes.
        ''' </summary>
        Friend Shared Sub afey(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).TabStop = value
        End Sub
        Friend Shared Sub afez(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The Ћ overload chosen for AutoScaleMode; it casts to ContainerControl, which Form
        ''' derives from. Under Dpi the scale factor is current DPI over the AutoScaleDimensions the
        ''' form records, so 144 over 96 turns a 100-pixel width into 150.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.AutoScaleMode)
            DirectCast(target, ContainerControl).AutoScaleMode = value
        End Sub
        ''' <summary>
        ''' Always returns Color.White, for afiz.
        ''' </summary>
        Friend Shared Function afia() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Casts to Form, so only a form is accepted even though every Control has BackColor, and
        ''' other controls raise InvalidCastException. BackColor is ambient, so children without
        ''' their own color take this one.
        ''' </summary>
        Friend Shared Sub afiz(ByVal target As Object, ByVal value As System.Drawing.Color)
            DirectCast(target, Form).BackColor = value
        End Sub
        ''' <summary>
        ''' Form-only. ClientSize excludes the title bar and borders, so Size(400, 300) gives 400 by
        ''' 300 pixels of usable area, and the outer Size grows by the frame thickness.
        ''' </summary>
        Friend Shared Sub agcx(ByVal target As Object, ByVal value As System.Drawing.Size)
            DirectCast(target, Form).ClientSize = value
        End Sub
        ''' <summary>
        ''' With False the title bar shows no system menu and no minimize, maximize or close
        ''' buttons, so the form has to be closed through its own controls or code.
        ''' </summary>
        Friend Shared Sub affa(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Form).ControlBox = value
        End Sub
        ''' <summary>
        ''' One more getter in the fetch-then-add pairs; here it feeds afmd.
        ''' </summary>
        Friend Shared Function aevi(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afmd(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function aevj(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afme(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function aevk(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afmf(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function aevl(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afmg(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function aevm(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub afmh(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Font setter; applied to the form, it becomes the ambient font for every child without
        ''' its own, and can affect Font-mode scaling.
        ''' </summary>
        Friend Shared Sub agip(ByVal target As Object, ByVal value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' The Ћ overload for FormBorderStyle. FixedSingle and FixedDialog stop the user from
        ''' resizing, and None removes the title bar and border entirely.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.FormBorderStyle)
            DirectCast(target, Form).FormBorderStyle = value
        End Sub
        ''' <summary>
        ''' The Ћ overload for Padding; it sets the form's Margin. Padding is a structure, and New
        ''' Padding(3) gives 3 pixels on each of the four sides.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            DirectCast(target, Form).Margin = value
        End Sub
        Friend Shared Sub afvh(ByVal target As Object, ByVal value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' With False the form gets no taskbar button while it is shown.
        ''' </summary>
        Friend Shared Sub affb(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Form).ShowInTaskbar = value
        End Sub
        ''' <summary>
        ''' The Ћ overload for FormStartPosition. Manual uses the Location already set, while
        ''' CenterScreen and CenterParent compute the position when the form is shown. It only has
        ''' an effect if set before showing.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.FormStartPosition)
            DirectCast(target, Form).StartPosition = value
        End Sub
        ''' <summary>
        ''' Sets the title bar caption; the Form cast rejects ordinary controls even though
        ''' Control.Text exists.
        ''' </summary>
        Friend Shared Sub afvi(ByVal target As Object, ByVal value As String)
            DirectCast(target, Form).Text = value
        End Sub
        ''' <summary>
        ''' Ends a SuspendLayout on the target. False leaves the pending layout unapplied until a
        ''' PerformLayout such as aevn, and True lays out at once.
        ''' </summary>
        Friend Shared Sub affc(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Identical to affc; each suspended control needs its own resume.
        ''' </summary>
        Friend Shared Sub affd(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Forces the target to lay out its children now, applying anchors and sizes gathered while
        ''' layout was suspended. After ResumeLayout(False) this applies the deferred work in a
        ''' single pass.
        ''' </summary>
        Friend Shared Sub aevn(ByVal target As Object)
            DirectCast(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' ResumeLayout again, identical to affc.
        ''' </summary>
        Friend Shared Sub affe(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub afff(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Forces layout like aevn, for a second container.
        ''' </summary>
        Friend Shared Sub aevo(ByVal target As Object)
            DirectCast(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Calls EndInit on any component implementing ISupportInitialize, closing a BeginInit made
        ''' on it. A target without the interface raises InvalidCastException, and components that
        ''' defer property changes apply them here.
        ''' </summary>
        Friend Shared Sub aevp(ByVal target As Object)
            DirectCast(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        ''' <summary>
        ''' Same as aevp; every component given a BeginInit needs its own matching EndInit.
        ''' </summary>
        Friend Shared Sub aevq(ByVal target As Object)
            DirectCast(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub aevr(ByVal target As Object)
            DirectCast(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        ''' <summary>
        ''' Same as aevp, for another initialized component.
        ''' </summary>
        Friend Shared Sub aevs(ByVal target As Object)
            DirectCast(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

    End Class

End Class
