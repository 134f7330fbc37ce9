' Gathers shared one-statement helpers in the nested class О that each assign one Windows Forms
' property on a control passed in as Object, plus a few parameterless functions that return fixed
' colors. Each setter casts its first argument with CType to the type it needs (Control, Label,
' ButtonBase, RadioButton, GroupBox, Panel or Control.ControlCollection) and assigns the second
' argument to one property, and many methods repeat the same assignment under different names.
' Placing a child takes two calls: a cgf-named function returns a control's Controls collection,
' and a chb- or chc-named sub adds a control to that collection. No fields are kept, so calls
' share no state, and order matters only where Windows Forms itself makes it matter, such as a
' label's AutoSize replacing a Size assigned before it.
Partial Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    Partial Friend Class О
        ''' <summary>
        ''' Sets ForeColor on any Control. The CType cast fixes the contract for every setter in
        ''' this class: an argument of an unrelated type throws InvalidCastException, and Nothing
        ''' passes the cast but then throws NullReferenceException when the property is assigned.
        ''' ForeColor is ambient, so children that have not set their own colour follow the
        ''' container's.
        ''' </summary>
        Friend Shared Sub chap(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area, so Point(12, 30)
        ''' puts the control 12 pixels right of and 30 pixels below that corner. A control that has
        ''' no parent yet keeps the value and is placed relative to whichever parent it is added to
        ''' later.
        ''' </summary>
        Friend Shared Sub chdb(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        ''' <summary>
        ''' Name is the key that ControlCollection uses for string lookups such as Find and
        ''' IndexOfKey. The setter does not check that the name is unique among siblings, so giving
        ''' two controls the same name makes key lookups ambiguous.
        ''' </summary>
        Friend Shared Sub chez(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        ''' <summary>
        ''' The requested Size can still be adjusted by the control, for example to stay within
        ''' MinimumSize and MaximumSize, or replaced later when AutoSize is switched on for it.
        ''' </summary>
        Friend Shared Sub chmn(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus among siblings only, not across the whole form. A
        ''' negative value makes the Control setter throw ArgumentOutOfRangeException, and equal
        ''' values on two siblings are accepted.
        ''' </summary>
        Friend Shared Sub chof(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to Label, so a button or group box throws InvalidCastException here even though it
        ''' has a Text property; those types go through the ButtonBase and GroupBox text setters
        ''' such as chfc and chfi.
        ''' </summary>
        Friend Shared Sub chfa(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Hiding a control also hides all of its children. Reading Visible back returns False
        ''' while any ancestor is hidden, even if True was assigned here.
        ''' </summary>
        Friend Shared Sub cgvo(ByVal b As Object, ByVal c As Boolean)
            CType(b, Control).Visible = c
        End Sub
        ''' <summary>
        ''' Only ButtonBase types (buttons, check boxes, radio buttons) pass this cast, so a Label
        ''' throws InvalidCastException and needs a Label setter such as cgwe instead. With AutoSize
        ''' on, the button may be enlarged to fit its text, which overrides a smaller Size set
        ''' before.
        ''' </summary>
        Friend Shared Sub cgvp(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute only affects calls marshaled to unmanaged code; an ordinary
        ''' managed call passes the Font object unchanged. Font is ambient, so children without
        ''' their own Font follow this control's.
        ''' </summary>
        Friend Shared Sub chsi(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        ''' <summary>
        ''' Same assignment as chdb: both set Location on any Control, so either one gives the same
        ''' result.
        ''' </summary>
        Friend Shared Sub chdc(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfb(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmo(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chog(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to RadioButton, so check boxes and plain buttons throw InvalidCastException here
        ''' even though TabStop is a Control property. With TabStop False the Tab key skips this
        ''' radio button.
        ''' </summary>
        Friend Shared Sub cgvq(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        ''' <summary>
        ''' Accepts any ButtonBase but not a Label. While UseMnemonic is on, which is its default,
        ''' an ampersand in the text, as in "&amp;Open", underlines the next letter as an access key
        ''' instead of being shown.
        ''' </summary>
        Friend Shared Sub chfc(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' When True and visual styles are enabled, the button is painted with the theme's
        ''' background rather than its BackColor.
        ''' </summary>
        Friend Shared Sub cgvr(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        Friend Shared Sub cgvs(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same Font assignment as chsi; the MarshalAs attribute again has no effect on managed
        ''' calls.
        ''' </summary>
        Friend Shared Sub chsj(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdd(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        ''' <summary>
        ''' Same Name assignment as chez and the other Name setters; uniqueness is not checked here
        ''' either.
        ''' </summary>
        Friend Shared Sub chfd(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmp(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        ''' <summary>
        ''' Same TabIndex assignment as chof, with the same ArgumentOutOfRangeException on negative
        ''' values.
        ''' </summary>
        Friend Shared Sub choh(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgvt(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        Friend Shared Sub chfe(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgvu(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same ButtonBase AutoSize assignment as cgvp; passing a Label or GroupBox throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub cgvv(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chde(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chff(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmq(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choi(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chfg(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgvw(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Returns the control's own child collection rather than a new one, so an Add through chbo
        ''' on the result changes the parent directly. The result is only meaningful as the first
        ''' argument of an Add helper.
        ''' </summary>
        Friend Shared Function cgfc(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        ''' <summary>
        ''' The first argument must be a ControlCollection, normally the result of a cgf function,
        ''' not the parent control itself; passing the Control throws InvalidCastException. A
        ''' control that already has a different parent is moved out of the old parent's collection.
        ''' Index 0 is the top of the z-order, so a control added later is drawn beneath earlier
        ''' siblings where they overlap.
        ''' </summary>
        Friend Shared Sub chbo(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfd(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as chbo; pair it with cgfd or any other cgf function to attach a child.
        ''' </summary>
        Friend Shared Sub chbp(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfe(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbq(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Sub chsk(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdf(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfh(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmr(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choj(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Only GroupBox instances pass this cast; a Panel or RadioButton throws
        ''' InvalidCastException, with radio buttons handled by setters such as cgvq.
        ''' </summary>
        Friend Shared Sub cgvx(ByVal b As Object, ByVal c As Boolean)
            CType(b, GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' GroupBox text is drawn as a caption inside the top edge of the frame, and the cast
        ''' rejects any control that is not a GroupBox.
        ''' </summary>
        Friend Shared Sub chfi(ByVal b As Object, ByVal c As String)
            CType(b, GroupBox).Text = c
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, so it accepts buttons, check boxes and radio buttons only; a
        ''' GroupBox passed here throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub cgvy(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chsl(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdg(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfj(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chms(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chok(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgvz(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        Friend Shared Sub chfk(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgwa(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        Friend Shared Sub cgwb(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chsm(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdh(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfl(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmt(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chol(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgwc(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        Friend Shared Sub chfm(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgwd(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Label AutoSize sizes the label to its text. With it on, a Size given through a Size
        ''' setter is replaced by the computed size, so a fixed box that relies on TextAlign needs
        ''' AutoSize False.
        ''' </summary>
        Friend Shared Sub cgwe(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chsn(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdi(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfn(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmu(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chom(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chfo(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Anchor and Dock exclude each other, so assigning Anchor resets Dock to None. With Top Or
        ''' Right, the control keeps its distance to the parent's top and right edges while the
        ''' parent is resized.
        ''' </summary>
        Friend Shared Sub cgzk(ByVal b As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub
        Friend Shared Function cgff(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbr(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Sub chdj(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfp(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmv(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        ''' <summary>
        ''' Takes no argument and returns a fixed value. cgzv and cgzw also return White, so any of
        ''' the three gives the same colour.
        ''' </summary>
        Friend Shared Function cgzu() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        Friend Shared Function cgzv() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        Friend Shared Sub chon(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgzl(ByVal b As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub
        Friend Shared Function cgzw() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' BackColor is ambient like ForeColor, so children without their own colour follow it.
        ''' Assigning a transparent colour to a control that has not enabled support for transparent
        ''' background colours throws ArgumentException.
        ''' </summary>
        Friend Shared Sub chaq(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).BackColor = c
        End Sub
        ''' <summary>
        ''' Another Controls getter with the same behaviour as cgfc; every cgf function is
        ''' interchangeable with the others.
        ''' </summary>
        Friend Shared Function cgfg(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbs(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfh(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbt(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfi(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbu(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfj(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbv(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfk(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbw(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfl(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chbx(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfm(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chby(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfn(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as chbo; the cast requires the collection returned by a cgf function, not a
        ''' control.
        ''' </summary>
        Friend Shared Sub chbz(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Sub chdk(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfq(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmw(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choo(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as cgwe; passing a button throws InvalidCastException
        ''' because ButtonBase does not derive from Label.
        ''' </summary>
        Friend Shared Sub cgwf(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chso(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        ''' <summary>
        ''' Returns Color.Tomato; cgzy, cgzz and chab return the same colour.
        ''' </summary>
        Friend Shared Function cgzx() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' Same ForeColor assignment as chap, so any Control is accepted.
        ''' </summary>
        Friend Shared Sub chas(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).ForeColor = c
        End Sub
        Friend Shared Sub chdl(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfr(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmx(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chop(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chfs(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Positions the text inside the label's bounds, so MiddleCenter centres it both ways. The
        ''' setting only shows an effect when the label is larger than its text, which needs
        ''' AutoSize False.
        ''' </summary>
        Friend Shared Sub chtj(ByVal b As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(b, Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same Visible assignment as cgvo.
        ''' </summary>
        Friend Shared Sub cgwg(ByVal b As Object, ByVal c As Boolean)
            CType(b, Control).Visible = c
        End Sub
        Friend Shared Function cgfo(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chca(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfp(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chcb(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfq(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chcc(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Sub chsp(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdm(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chft(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmy(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choq(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same GroupBox TabStop assignment as cgvx, again limited to GroupBox instances.
        ''' </summary>
        Friend Shared Sub cgwh(ByVal b As Object, ByVal c As Boolean)
            CType(b, GroupBox).TabStop = c
        End Sub
        Friend Shared Sub chfu(ByVal b As Object, ByVal c As String)
            CType(b, GroupBox).Text = c
        End Sub
        Friend Shared Sub cgwi(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chsq(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdn(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfv(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chmz(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chor(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same RadioButton TabStop assignment as cgvq.
        ''' </summary>
        Friend Shared Sub cgwj(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        Friend Shared Sub chfw(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgwk(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        Friend Shared Sub cgwl(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chsr(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdo(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfx(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chna(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chos(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgwm(ByVal b As Object, ByVal c As Boolean)
            CType(b, RadioButton).TabStop = c
        End Sub
        Friend Shared Sub chfy(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgwn(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as cgwe and cgwf.
        ''' </summary>
        Friend Shared Sub cgwo(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chss(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdp(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chfz(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnb(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chot(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chga(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        Friend Shared Sub cgwp(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chst(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        ''' <summary>
        ''' Same value as cgzx; the colour is returned fresh on each call and nothing is cached.
        ''' </summary>
        Friend Shared Function cgzy() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub chat(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).ForeColor = c
        End Sub
        Friend Shared Sub chdq(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgb(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnc(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chou(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chgc(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Label TextAlign assignment as chtj, with the same dependence on AutoSize being
        ''' False.
        ''' </summary>
        Friend Shared Sub chtk(ByVal b As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(b, Label).TextAlign = c
        End Sub
        Friend Shared Sub cgwq(ByVal b As Object, ByVal c As Boolean)
            CType(b, Control).Visible = c
        End Sub
        Friend Shared Sub cgwr(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chsu(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Function cgzz() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub chau(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).ForeColor = c
        End Sub
        Friend Shared Sub chdr(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgd(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnd(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chov(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chge(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        Friend Shared Sub chtl(ByVal b As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(b, Label).TextAlign = c
        End Sub
        Friend Shared Sub cgws(ByVal b As Object, ByVal c As Boolean)
            CType(b, Control).Visible = c
        End Sub
        ''' <summary>
        ''' Unlike the named colours above, a system colour follows the current Windows colour
        ''' settings, so the shade can differ between machines and themes.
        ''' </summary>
        Friend Shared Function chaa() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function
        Friend Shared Sub chav(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).BackColor = c
        End Sub
        ''' <summary>
        ''' Only Panel instances pass the cast. A value outside the BorderStyle enumeration (None,
        ''' FixedSingle, Fixed3D) makes the setter throw InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub chth(ByVal b As Object, ByVal c As System.Windows.Forms.BorderStyle)
            CType(b, Panel).BorderStyle = c
        End Sub
        Friend Shared Function cgfr(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chcd(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Sub chds(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgf(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chne(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chow(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub cgwt(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chdt(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        ''' <summary>
        ''' Margin is the outer spacing that layout containers such as FlowLayoutPanel and
        ''' TableLayoutPanel honour when arranging children; a control placed by an absolute
        ''' Location is not moved by it. Padding(3) means 3 pixels on each of the four sides.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal b As Object, ByVal c As System.Windows.Forms.Padding)
            CType(b, Control).Margin = c
        End Sub
        Friend Shared Sub chgg(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnf(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chox(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chgh(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase; a Label here throws InvalidCastException even though Label also has
        ''' AutoSize.
        ''' </summary>
        Friend Shared Sub cgwu(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chdu(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgi(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chng(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choy(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chgj(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub
        Friend Shared Sub cgwv(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same Controls getter as cgfc, and its result feeds the Add helpers such as chce.
        ''' </summary>
        Friend Shared Function cgfs(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chce(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgft(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chcf(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfu(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chcg(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfv(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        Friend Shared Sub chch(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function cgfw(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as chbo; the last of the Add helpers, all of which behave identically.
        ''' </summary>
        Friend Shared Sub chci(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same Font assignment as chsi, with the same ambient inheritance by children.
        ''' </summary>
        Friend Shared Sub chsv(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdv(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgk(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnh(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub choz(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same GroupBox TabStop assignment as cgvx.
        ''' </summary>
        Friend Shared Sub cgww(ByVal b As Object, ByVal c As Boolean)
            CType(b, GroupBox).TabStop = c
        End Sub
        Friend Shared Sub chgl(ByVal b As Object, ByVal c As String)
            CType(b, GroupBox).Text = c
        End Sub
        Friend Shared Sub cgwx(ByVal b As Object, ByVal c As Boolean)
            CType(b, Label).AutoSize = c
        End Sub
        Friend Shared Sub chsw(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        ''' <summary>
        ''' Returns Color.Tomato, the same value as cgzx, cgzy and cgzz.
        ''' </summary>
        Friend Shared Function chab() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub chaw(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, Control).ForeColor = c
        End Sub
        Friend Shared Sub chdw(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgm(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chni(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        Friend Shared Sub chpa(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
        Friend Shared Sub chgn(ByVal b As Object, ByVal c As String)
            CType(b, Label).Text = c
        End Sub
        ''' <summary>
        ''' Same Visible assignment as cgvo; hiding a container hides its children too.
        ''' </summary>
        Friend Shared Sub cgwy(ByVal b As Object, ByVal c As Boolean)
            CType(b, Control).Visible = c
        End Sub
        ''' <summary>
        ''' Same ButtonBase AutoSize assignment as cgvp, limited to ButtonBase types.
        ''' </summary>
        Friend Shared Sub cgwz(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).AutoSize = c
        End Sub
        Friend Shared Sub chsx(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, Control).Font = c
        End Sub
        Friend Shared Sub chdx(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, Control).Location = c
        End Sub
        Friend Shared Sub chgo(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub
        Friend Shared Sub chnj(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, Control).Size = c
        End Sub
        ''' <summary>
        ''' Same TabIndex assignment as chof; a negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub chpb(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub
    End Class

End Class
