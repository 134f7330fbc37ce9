' Configures Windows Forms controls one property at a time through a nested class of shared
' methods. Each method takes its target as Object, casts it with CType to NumericUpDown, Label,
' ButtonBase, RadioButton, GroupBox, TableLayoutPanel or Control, and then either assigns its
' second argument or makes a single call. The methods come in repeating runs, usually AutoSize,
' Location, Name, Size, TabIndex and Text, sometimes followed by TextAlign, Anchor, Margin or
' Padding, so setting up one control means using one run in turn. Controls are nested through
' pairs: a getter returns a parent's Controls collection, and the following Sub adds a child to
' that collection object. No fields are kept; all state lives in the controls passed in, and a
' target of the wrong type fails only at run time.
Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class ҳ
        ''' <summary>
        ''' Sets NumericUpDown.Value. The control rejects a value outside its Minimum..Maximum range
        ''' with an ArgumentOutOfRangeException and does not clamp it, so the range must already be
        ''' in place. For example, with Minimum 0 and Maximum 100, passing 150 throws. The Decimal
        ''' parameter matches the property type, so no conversion happens here.
        ''' </summary>
        Friend Shared Sub bxfa(ByVal a As Object, ByVal c As Decimal)
            ' CType to a class type accepts that type or any subclass and throws
            ' InvalidCastException for any other object. Nothing passes the cast but then throws
            ' NullReferenceException on the assignment. Every method in this class follows this
            ' rule for its first argument.
            CType(a, System.Windows.Forms.NumericUpDown).Value = c
        End Sub
        ''' <summary>
        ''' Casts to Label rather than Control, so only labels and Label subclasses such as
        ''' LinkLabel are accepted, even though AutoSize exists on Control. With True, the label
        ''' sizes itself to its text, and that computed size can replace a Size assigned separately.
        ''' </summary>
        Friend Shared Sub burg(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute names the ActiveX font marshaler nested in Control. It only
        ''' affects calls made through COM interop; an ordinary managed call ignores it and hands
        ''' the Font straight to the property.
        ''' </summary>
        Friend Shared Sub bwvj(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            ' Font is an ambient property, so any child of this control that has not set its own
            ' Font shows the new font as well.
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Location is the top-left corner, in pixels, relative to the parent's client area. For
        ''' example, Point(12, 40) puts the corner 12 pixels right and 40 pixels down from the
        ''' parent's origin. Dock, or a layout panel parent, can move the control again.
        ''' </summary>
        Friend Shared Sub bvlh(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Name is not shown to the user. It is the key that string lookups on a ControlCollection,
        ''' such as Find or the string indexer, match against. The assignment does not check whether
        ''' a sibling already has the same name.
        ''' </summary>
        Friend Shared Sub bvto(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Size is width by height in pixels. For example, Size(120, 23) gives a control 120 pixels
        ''' wide and 23 pixels high. AutoSize True, Dock or a layout panel parent can recompute it
        ''' later.
        ''' </summary>
        Friend Shared Sub bwhs(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus among controls that share one parent: lower values
        ''' receive focus first when Tab is pressed. The numbering is per parent, so two containers
        ''' can each use 0.
        ''' </summary>
        Friend Shared Sub bwos(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Text is assigned through the Label cast, so a target that is not a label throws, even
        ''' though every Control has a Text property.
        ''' </summary>
        Friend Shared Sub bvtp(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Anchor keeps the chosen edges at fixed distances from the parent's matching edges when
        ''' the parent resizes. Anchoring both Left and Right therefore stretches the width. Anchor
        ''' and Dock exclude each other, so the one assigned last takes effect.
        ''' </summary>
        Friend Shared Sub buxh(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg, with the same cast restriction.
        ''' </summary>
        Friend Shared Sub burh(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same Location assignment as bvlh. The Point is relative to whichever parent the control
        ''' ends up added to.
        ''' </summary>
        Friend Shared Sub bvli(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same Name assignment as bvto.
        ''' </summary>
        Friend Shared Sub bvtq(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same Size assignment as bwhs.
        ''' </summary>
        Friend Shared Sub bwht(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same TabIndex assignment as bwos. It only matters relative to siblings under the same
        ''' parent.
        ''' </summary>
        Friend Shared Sub bwot(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvtr(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' TextAlign places the text inside the label's bounds using one of the nine
        ''' ContentAlignment positions, such as MiddleLeft or TopRight. It only has a visible effect
        ''' when the label is larger than its text, for example with AutoSize False or when Anchor
        ''' or Dock stretches the label.
        ''' </summary>
        Friend Shared Sub bwwy(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as buxh. AnchorStyles is a flags enum, so callers combine edges
        ''' with Or, for example Top Or Left.
        ''' </summary>
        Friend Shared Sub buxi(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub buri(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvlj(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvts(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same Size assignment as bwhs. If AutoSize was set True on the same label, the size the
        ''' label computes from its text can replace this value.
        ''' </summary>
        Friend Shared Sub bwhu(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwou(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvtt(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy.
        ''' </summary>
        Friend Shared Sub bwwz(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as buxh.
        ''' </summary>
        Friend Shared Sub buxj(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        Friend Shared Sub burj(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvlk(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvtu(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwhv(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwov(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvtv(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy.
        ''' </summary>
        Friend Shared Sub bwxa(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        Friend Shared Sub buxk(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        Friend Shared Sub burk(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvll(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvtw(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwhw(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwow(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvtx(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy.
        ''' </summary>
        Friend Shared Sub bwxb(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        Friend Shared Sub buxl(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        Friend Shared Sub burl(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvlm(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvty(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwhx(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwox(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy. This run has no Text setter of its own, so the
        ''' label's text is either assigned by another method or left at its default.
        ''' </summary>
        Friend Shared Sub bwxc(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, the common base of Button, CheckBox and RadioButton. Any of these
        ''' is accepted, but a Label throws. With AutoSize True, the button grows to fit its text
        ''' plus Padding.
        ''' </summary>
        Friend Shared Sub burm(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvln(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Margin is the space outside the control that layout containers such as TableLayoutPanel
        ''' and FlowLayoutPanel keep around it. For example, Padding(3) leaves 3 pixels on every
        ''' side. A parent that positions children only by Location ignores it.
        ''' </summary>
        Friend Shared Sub bwze(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvtz(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Padding is the space inside the control, between its border and its content. On a button
        ''' it pushes the text inward and, when AutoSize is True, enlarges the computed size.
        ''' </summary>
        Friend Shared Sub bwzf(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwhy(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwoy(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Text is assigned through the ButtonBase cast, so labels and group boxes are rejected
        ''' here. On a Button, an ampersand in the text marks the next character as a mnemonic key.
        ''' </summary>
        Friend Shared Sub bvua(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' With True and visual styles enabled, the button draws the theme's background instead of
        ''' its BackColor. With False, BackColor is painted.
        ''' </summary>
        Friend Shared Sub burn(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Starts another button run in the same order as burm through burn: AutoSize, Location,
        ''' Margin, Name, Padding, Size, TabIndex, Text, UseVisualStyleBackColor.
        ''' </summary>
        Friend Shared Sub buro(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvlo(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same Margin assignment as bwze. It only affects placement if the parent is a layout
        ''' container.
        ''' </summary>
        Friend Shared Sub bwzg(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvub(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same Padding assignment as bwzf.
        ''' </summary>
        Friend Shared Sub bwzh(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwhz(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwoz(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same ButtonBase.Text assignment as bvua.
        ''' </summary>
        Friend Shared Sub bvuc(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub burp(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Another button run in the same order as burm through burn.
        ''' </summary>
        Friend Shared Sub burq(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvlp(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bwzi(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvud(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwzj(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwia(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpa(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvue(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub burr(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Another button run in the same order as burm through burn.
        ''' </summary>
        Friend Shared Sub burs(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvlq(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bwzk(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvuf(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwzl(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwib(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpb(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvug(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub burt(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Another button run in the same order as burm through burn.
        ''' </summary>
        Friend Shared Sub buru(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvlr(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bwzm(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvuh(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwzn(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwic(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpc(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvui(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub burv(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Last button run in the burm order. The runs that follow switch back to Label casts.
        ''' </summary>
        Friend Shared Sub burw(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvls(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bwzo(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvuj(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwzp(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Padding = c
        End Sub
        Friend Shared Sub bwid(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpd(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvuk(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub burx(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as buxh. Here it comes before the label's AutoSize, Location and
        ''' the other settings in this run.
        ''' </summary>
        Friend Shared Sub buxm(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub bury(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvlt(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvul(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwie(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpe(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvum(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy.
        ''' </summary>
        Friend Shared Sub bwxd(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as buxh.
        ''' </summary>
        Friend Shared Sub buxn(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        Friend Shared Sub burz(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvlu(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvun(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwif(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpf(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvuo(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as bwwy.
        ''' </summary>
        Friend Shared Sub bwxe(ByVal a As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Calls SetColumnSpan on the TableLayoutPanel a for child c, so c covers d adjacent
        ''' columns starting from its own. For example, with d = 2, a control placed in column 1
        ''' covers columns 1 and 2. The panel rejects spans below 1 with an exception, and a must be
        ''' a TableLayoutPanel, not just any Control.
        ''' </summary>
        Friend Shared Sub bxbt(ByVal a As Object, ByVal c As System.Windows.Forms.Control, ByVal d As Integer)
            CType(a, System.Windows.Forms.TableLayoutPanel).SetColumnSpan(c, d)
        End Sub
        ''' <summary>
        ''' Dock attaches the control to one edge of its parent or, with Fill, makes it take the
        ''' remaining client area; inside a TableLayoutPanel cell, Fill fills the cell. Setting any
        ''' Dock value other than None clears Anchor.
        ''' </summary>
        Friend Shared Sub bxcq(ByVal a As Object, ByVal c As System.Windows.Forms.DockStyle)
            CType(a, System.Windows.Forms.Control).Dock = c
        End Sub
        Friend Shared Sub bvlv(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same Margin assignment as bwze. Next to the column span above, Margin is what a
        ''' TableLayoutPanel uses to inset the child within its cells.
        ''' </summary>
        Friend Shared Sub bwzq(ByVal a As Object, ByVal c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub
        Friend Shared Sub bvup(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwig(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpg(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Returns the target's live Controls collection rather than a snapshot, so adding to the
        ''' result changes a's children directly. Its result is meant as the first argument of the
        ''' Add wrapper that follows.
        ''' </summary>
        Friend Shared Function buaa(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding c makes the collection's owner its parent. If c already had another parent, it is
        ''' removed from that parent first. c takes the last index, which is the back of the
        ''' z-order. Adding a control to itself or to one of its own descendants throws
        ''' ArgumentException. When the owner is a TableLayoutPanel, this one-argument Add lets the
        ''' panel place c in the next free cell.
        ''' </summary>
        Friend Shared Sub bvfq(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same getter as buaa. It pairs with bvfr in the same way buaa pairs with bvfq.
        ''' </summary>
        Friend Shared Function buab(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as bvfq, with the same reparenting and z-order rules.
        ''' </summary>
        Friend Shared Sub bvfr(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same Font assignment and marshaling attribute as bwvj.
        ''' </summary>
        Friend Shared Sub bwvk(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub
        Friend Shared Sub bvlw(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvuq(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwih(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwph(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same ButtonBase.AutoSize assignment as burm, starting a run that ends in a
        ''' RadioButton-only TabStop setter.
        ''' </summary>
        Friend Shared Sub busa(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvlx(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvur(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwii(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpi(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to RadioButton, not ButtonBase, so a Button or CheckBox target throws here.
        ''' TabStop decides whether the Tab key can move focus onto this control.
        ''' </summary>
        Friend Shared Sub busb(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = c
        End Sub
        Friend Shared Sub bvus(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same UseVisualStyleBackColor assignment as burn.
        ''' </summary>
        Friend Shared Sub busc(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Starts a second run of the busa shape, again ending in a RadioButton-only TabStop
        ''' setter.
        ''' </summary>
        Friend Shared Sub busd(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub bvly(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvut(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwij(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpj(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same RadioButton.TabStop assignment as busb.
        ''' </summary>
        Friend Shared Sub buse(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = c
        End Sub
        Friend Shared Sub bvuu(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        Friend Shared Sub busf(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg. This run also sets Font and ends with an Anchor
        ''' setter rather than TextAlign.
        ''' </summary>
        Friend Shared Sub busg(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same Font assignment as bwvj. Children of this label are rare, so the ambient effect
        ''' mainly matters when the target is a container.
        ''' </summary>
        Friend Shared Sub bwvl(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub
        Friend Shared Sub bvlz(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvuv(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwik(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpk(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        Friend Shared Sub bvuw(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as buxh.
        ''' </summary>
        Friend Shared Sub buxo(ByVal a As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Returns the predefined named color White. This function takes no target, so the caller
        ''' decides which property receives the value.
        ''' </summary>
        Friend Shared Function buzk() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Start of six collection getter and Add pairs, each used as in buaa and bvfq. The order
        ''' of the Add calls sets each child's index and therefore its z-order.
        ''' </summary>
        Friend Shared Function buac(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvfs(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buad(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvft(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same getter as buaa.
        ''' </summary>
        Friend Shared Function buae(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as bvfq.
        ''' </summary>
        Friend Shared Sub bvfu(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buaf(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvfv(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same getter as buaa.
        ''' </summary>
        Friend Shared Function buag(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvfw(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buah(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Last of these Add wrappers. A child added here sits behind children added earlier to the
        ''' same parent.
        ''' </summary>
        Friend Shared Sub bvfx(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same Location assignment as bvlh. This run sets no AutoSize or Text through its own
        ''' methods.
        ''' </summary>
        Friend Shared Sub bvma(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvux(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwil(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same White color as buzk. The three White getters are interchangeable.
        ''' </summary>
        Friend Shared Function buzl() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Same White color as buzk.
        ''' </summary>
        Friend Shared Function buzm() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        Friend Shared Sub bwpl(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub bush(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Returns the predefined named color Tomato. The ForeColor setter below takes any Color
        ''' the caller passes.
        ''' </summary>
        Friend Shared Function buzn() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' ForeColor is ambient, so any child without its own ForeColor follows this value. The
        ''' cast is to Control, so any control type is accepted here.
        ''' </summary>
        Friend Shared Sub bvbp(ByVal a As Object, ByVal c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = c
        End Sub
        Friend Shared Sub bvmb(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvuy(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwim(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpm(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvuz(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same getter as buaa.
        ''' </summary>
        Friend Shared Function buai(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as bvfq.
        ''' </summary>
        Friend Shared Sub bvfy(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same Font assignment and marshaling attribute as bwvj, here for a target that also gets
        ''' a GroupBox-only TabStop and Text.
        ''' </summary>
        Friend Shared Sub bwvm(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub
        Friend Shared Sub bvmc(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvva(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwin(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpn(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to GroupBox, so only group boxes are accepted. A label or panel target throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub busi(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' On a GroupBox, Text is the caption drawn in the top border of the frame. The cast
        ''' rejects any control that is not a GroupBox.
        ''' </summary>
        Friend Shared Sub bvvb(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.GroupBox).Text = c
        End Sub
        ''' <summary>
        ''' Same Font assignment as bwvj. It starts a button run that ends with ButtonBase Text and
        ''' UseVisualStyleBackColor.
        ''' </summary>
        Friend Shared Sub bwvn(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub
        Friend Shared Sub bvmd(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvvc(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwio(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpo(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same ButtonBase.Text assignment as bvua.
        ''' </summary>
        Friend Shared Sub bvvd(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same UseVisualStyleBackColor assignment as burn.
        ''' </summary>
        Friend Shared Sub busj(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Another set of six getter and Add pairs, used as in buaa and bvfq. Adding children to a
        ''' GroupBox places them inside its frame, relative to its client area.
        ''' </summary>
        Friend Shared Function buaj(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvfz(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buak(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvga(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function bual(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvgb(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same getter as buaa.
        ''' </summary>
        Friend Shared Function buam(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvgc(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buan(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub bvgd(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function buao(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Last Add wrapper of this set, with the same rules as bvfq.
        ''' </summary>
        Friend Shared Sub bvge(ByVal a As Object, ByVal c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same Location assignment as bvlh, for a run that ends with GroupBox TabStop and Text.
        ''' </summary>
        Friend Shared Sub bvme(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvve(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwip(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpp(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same GroupBox.TabStop assignment as busi.
        ''' </summary>
        Friend Shared Sub busk(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' Same GroupBox caption assignment as bvvb.
        ''' </summary>
        Friend Shared Sub bvvf(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.GroupBox).Text = c
        End Sub
        ''' <summary>
        ''' Starts the closing label runs. Each run sets AutoSize, Location, Name, Size, TabIndex
        ''' and Text through the Label or Control casts described above.
        ''' </summary>
        Friend Shared Sub busl(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvmf(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvvg(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwiq(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpq(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvvh(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub busm(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvmg(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvvi(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwir(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpr(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvvj(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub busn(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvmh(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvvk(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwis(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwps(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvvl(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as burg.
        ''' </summary>
        Friend Shared Sub buso(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvmi(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        Friend Shared Sub bvvm(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        Friend Shared Sub bwit(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
        Friend Shared Sub bwpt(ByVal a As Object, ByVal c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as bvtp.
        ''' </summary>
        Friend Shared Sub bvvn(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Final label run. Its AutoSize setter casts to Label, so only a label is accepted.
        ''' </summary>
        Friend Shared Sub busp(ByVal a As Object, ByVal c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub
        Friend Shared Sub bvmj(ByVal a As Object, ByVal c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same Name assignment as bvto. The value is the key that string lookups on the parent's
        ''' Controls collection match against.
        ''' </summary>
        Friend Shared Sub bvvo(ByVal a As Object, ByVal c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same Size assignment as bwhs. With AutoSize True set by busp on the same label, the
        ''' label can recompute this size from its text.
        ''' </summary>
        Friend Shared Sub bwiu(ByVal a As Object, ByVal c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub
    End Class
End Class
