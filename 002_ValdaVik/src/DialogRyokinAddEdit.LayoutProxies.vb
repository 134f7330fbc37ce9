' Shared one-line helpers each take their target as a plain Object, cast it to one concrete
' Windows Forms, ADO.NET or String type, and then set, read or invoke a single member. They cover
' layout setters, getters paired with adders for a control's Controls or a combo box's Items,
' layout resumption, DataTable and DataRow access, and small string conversions. The class has no
' fields, so the helpers share no state and act only on their arguments. A paired getter returns
' exactly the collection type its adder casts its Object argument to. A wrong target type throws
' InvalidCastException, and a Nothing target throws NullReferenceException.
Partial Public Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class њ
        ''' <summary>
        ''' The cast is to ButtonBase, so buttons, check boxes and radio buttons are accepted, while
        ''' a Label or TextBox target throws InvalidCastException. While UseMnemonic is on, an
        ''' ampersand in the text makes the following letter the access key.
        ''' </summary>
        Shared Sub ugo(a As Object, b As System.String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' True makes the button paint its background with the visual style renderer where visual
        ''' styles are active, instead of with its BackColor. False always uses BackColor.
        ''' </summary>
        Shared Sub tyg(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Returns the fixed value Red on every call. Its return type matches the Color parameter
        ''' of ubm and of the other ForeColor setters, so the result can be passed straight on.
        ''' </summary>
        Shared Function ubd() As System.Drawing.Color
            Return System.Drawing.Color.Red
        End Function
        ''' <summary>
        ''' Unlike ubn, ubo and ubp, this ForeColor setter casts to TextBoxBase. It therefore
        ''' accepts only TextBox or RichTextBox targets, and a Label passed here throws
        ''' InvalidCastException.
        ''' </summary>
        Shared Sub ubm(a As Object, b As System.Drawing.Color)
            CType(a, System.Windows.Forms.TextBoxBase).ForeColor = b
        End Sub
        ''' <summary>
        ''' Location is the top-left corner relative to the parent's client area. For example,
        ''' Point(12, 30) puts the control 12 pixels from the parent's left edge and 30 from its
        ''' top. Anchoring may later shift it when the parent resizes.
        ''' </summary>
        Shared Sub ueh(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Caps only what the user can type. Text assigned from code is not cut down to this
        ''' length. A negative value makes the setter throw ArgumentOutOfRangeException.
        ''' </summary>
        Shared Sub unw(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        ''' <summary>
        ''' Name is the key used when a ControlCollection is searched by string, for example with
        ''' Find. It does not change anything that is drawn.
        ''' </summary>
        Shared Sub ugp(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' Size is the outer width and height including borders. For example, Size(120, 20) makes
        ''' Width 120 and Height 20, which tot and tou read back later. A control with AutoSize on
        ''' may recompute it.
        ''' </summary>
        Shared Sub ulz(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' Tab focus moves among siblings of the same parent in ascending TabIndex order. A
        ''' negative value makes the setter throw ArgumentOutOfRangeException.
        ''' </summary>
        Shared Sub unx(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to TextBox rather than TextBoxBase because TextAlign is declared on TextBox, so a
        ''' RichTextBox target throws InvalidCastException. Right alignment keeps numbers lined up
        ''' on their last digit.
        ''' </summary>
        Shared Sub upn(a As Object, b As System.Windows.Forms.HorizontalAlignment)
            CType(a, System.Windows.Forms.TextBox).TextAlign = b
        End Sub
        ''' <summary>
        ''' Has the same body as ueh. Every Location setter in this class (ueh through uet), and
        ''' likewise every Name, Size and TabIndex setter, repeats the same cast and assignment, so
        ''' they behave identically.
        ''' </summary>
        Shared Sub uei(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub ugq(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub uma(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uny(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' False removes the control from Tab navigation but keeps its TabIndex. Setting it back to
        ''' True restores the control's old place in the order.
        ''' </summary>
        Shared Sub tyh(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).TabStop = b
        End Sub
        ''' <summary>
        ''' Like ugo, this casts to ButtonBase, so it cannot set a Label's caption. The Label
        ''' counterparts are ugt, ugv, ugy, uha and the later Label Text setters.
        ''' </summary>
        Shared Sub ugr(a As Object, b As System.String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Shared Sub tyi(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' With AutoSize True, a Label resizes itself to fit its Text and Font whenever either
        ''' changes. Any Size assigned through the Size setters is then overridden.
        ''' </summary>
        Shared Sub tyj(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute on the Font parameter only governs COM interop marshalling; a
        ''' managed call passes the Font object straight through. Child controls that have no font
        ''' of their own take on this font from their parent.
        ''' </summary>
        Shared Sub upf(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Returns Tomato. ube, ubf and ubg all return this same value, and ubd alone returns Red.
        ''' </summary>
        Shared Function ube() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' Casts to Control, so unlike ubm it accepts labels and any other control.
        ''' </summary>
        Shared Sub ubn(a As Object, b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Shared Sub uej(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub ugs(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umb(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub unz(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to Label, so a button target throws InvalidCastException even though buttons also
        ''' have Text. The button counterparts are ugo, ugr, uhh and uhj.
        ''' </summary>
        Shared Sub ugt(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Sub tyk(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Shared Sub upg(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Shared Sub uek(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub ugu(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umc(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoa(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub ugv(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' DropDownList allows no typed text, so the value can only be one of Items. DropDown
        ''' allows free text plus the list. Simple keeps the list permanently open.
        ''' </summary>
        Shared Sub upl(a As Object, b As System.Windows.Forms.ComboBoxStyle)
            CType(a, System.Windows.Forms.ComboBox).DropDownStyle = b
        End Sub
        ''' <summary>
        ''' When True, each item is displayed through the Format event and the FormatString rules.
        ''' When False, each item is displayed by its ToString result.
        ''' </summary>
        Shared Sub tyl(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ListControl).FormattingEnabled = b
        End Sub
        Shared Sub uel(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Unlike uon and unw, this casts to ComboBox. It bounds only the text typed into the
        ''' editable portion, which a DropDownList style does not have.
        ''' </summary>
        Shared Sub uob(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.ComboBox).MaxLength = b
        End Sub
        Shared Sub ugw(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umd(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoc(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same AutoSize rule as tyj: once True, the label's own measurement of its text decides
        ''' its size, not the value given to ume.
        ''' </summary>
        Shared Sub tym(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Shared Sub uem(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub ugx(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub ume(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uod(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub ugy(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Sub tyn(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Shared Sub uph(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Shared Sub uen(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub ugz(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umf(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoe(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub uha(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Anchor pins edges to the parent. For example, Top Or Right keeps the distance to the
        ''' right edge constant, so widening the parent by 100 pixels adds 100 to the control's
        ''' Left. Anchoring both Left and Right stretches the control's width instead.
        ''' </summary>
        Shared Sub uay(a As Object, b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        Shared Sub tyo(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Shared Sub upi(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Shared Function ubf() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Shared Sub ubo(a As Object, b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Shared Sub ueo(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub uhb(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umg(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uof(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub uhc(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' A hidden control stays in its parent's Controls and keeps its location, size and tab
        ''' index. It is simply not drawn and cannot take focus.
        ''' </summary>
        Shared Sub typ(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Shared Sub uaz(a As Object, b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        Shared Sub tyq(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Shared Sub upj(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Shared Function ubg() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Shared Sub ubp(a As Object, b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Shared Sub uep(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub uhd(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umh(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uog(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub uhe(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Sub tyr(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        ''' <summary>
        ''' Returns the parent's own live ControlCollection rather than a copy, so an Add made
        ''' through ubu on the result changes the control tree at once.
        ''' </summary>
        Shared Function tmv(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Add sets the child's Parent to the collection's owner, and a control that already has
        ''' another parent is first removed from it. Index 0 is the front of the z-order, so
        ''' controls added later sit behind those added earlier.
        ''' </summary>
        Shared Sub ubu(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' This getter is identical to tmv, just as every later Controls getter (tmx through tof)
        ''' is. Each adder (ubv through ude) matches ubu, so the order of the Add calls alone sets
        ''' the z-order.
        ''' </summary>
        Shared Function tmw(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ubv(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tmx(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ubw(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tmy(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ubx(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Sub ueq(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub uhf(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umi(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoh(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub tys(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Shared Sub uba(a As Object, b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        ''' <summary>
        ''' With AutoSize True, a button grows to fit its text. Under the default GrowOnly
        ''' AutoSizeMode, it does not shrink below the Size given through umj or umk.
        ''' </summary>
        Shared Sub tyt(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Shared Sub uer(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub uhg(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umj(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoi(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub uhh(a As Object, b As System.String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Shared Sub tyu(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same anchoring rule as uay. An anchor on Bottom Or Right, for example, keeps the control
        ''' a fixed distance from the lower-right corner as the form resizes.
        ''' </summary>
        Shared Sub ubb(a As Object, b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        Shared Sub tyv(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Shared Sub ues(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Sub uhi(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Shared Sub umk(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Shared Sub uoj(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Shared Sub uhj(a As Object, b As System.String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Shared Sub tyw(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' This Ћ overload shares its name with the ones taking FormBorderStyle and
        ''' FormStartPosition, so the enum type of the argument alone decides which property is set.
        ''' AutoScaleMode, set on ContainerControl, chooses how layout rescales when the screen font
        ''' or DPI differs from the design values.
        ''' </summary>
        Shared Sub Ћ(a As Object, b As System.Windows.Forms.AutoScaleMode)
            CType(a, System.Windows.Forms.ContainerControl).AutoScaleMode = b
        End Sub
        ''' <summary>
        ''' Returns White on every call, matching the Color parameter of ubq.
        ''' </summary>
        Shared Function ubh() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Casts to Form, so only the dialog itself can be coloured here. Child controls whose
        ''' BackColor is never set take this colour from the form.
        ''' </summary>
        Shared Sub ubq(a As Object, b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Form).BackColor = b
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders. A ClientSize of 400 by 300, for example,
        ''' gives an outer Size larger than that by the frame thickness that FormBorderStyle
        ''' produces.
        ''' </summary>
        Shared Sub uml(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Form).ClientSize = b
        End Sub
        ''' <summary>
        ''' False removes the system menu and the caption buttons, Close included, from the title
        ''' bar.
        ''' </summary>
        Shared Sub tyx(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Form).ControlBox = b
        End Sub
        ''' <summary>
        ''' The Controls getters and adders from here to ude repeat the tmv and ubu pair. A control
        ''' must be fully configured, or at least created, before it is passed to an adder.
        ''' </summary>
        Shared Function tmz(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uby(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tna(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ubz(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnb(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uca(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnc(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucb(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnd(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucc(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tne(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucd(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnf(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uce(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tng(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucf(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnh(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucg(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tni(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uch(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnj(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uci(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnk(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucj(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnl(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uck(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnm(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucl(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnn(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucm(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tno(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucn(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnp(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uco(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnq(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucp(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnr(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucq(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tns(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucr(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnt(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucs(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnu(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uct(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnv(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucu(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnw(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucv(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnx(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucw(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tny(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucx(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tnz(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucy(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function toa(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ucz(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tob(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub uda(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function toc(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub udb(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tod(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub udc(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function toe(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub udd(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Shared Function tof(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Shared Sub ude(a As Object, b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Another Font setter whose MarshalAs attribute affects only COM interop. A font set on
        ''' the form becomes the inherited font of every child that has none of its own.
        ''' </summary>
        Shared Sub upk(a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' FixedDialog, for example, gives a frame the user cannot drag to resize. Combined with
        ''' tyy and tyz set to False, this leaves no resize option in the title bar.
        ''' </summary>
        Shared Sub Ћ(a As Object, b As System.Windows.Forms.FormBorderStyle)
            CType(a, System.Windows.Forms.Form).FormBorderStyle = b
        End Sub
        ''' <summary>
        ''' False removes the Maximize button. A double-click on the title bar then no longer
        ''' maximizes the form either.
        ''' </summary>
        Shared Sub tyy(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Form).MaximizeBox = b
        End Sub
        Shared Sub tyz(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Form).MinimizeBox = b
        End Sub
        Shared Sub uhk(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' StartPosition is read when the form is first shown, so it must be set before then.
        ''' CenterParent centres the form on its owner when it is shown with ShowDialog.
        ''' </summary>
        Shared Sub Ћ(a As Object, b As System.Windows.Forms.FormStartPosition)
            CType(a, System.Windows.Forms.Form).StartPosition = b
        End Sub
        ''' <summary>
        ''' Casts to Form, so this sets the title-bar caption, whereas uhq and the other Label
        ''' setters set a label's caption.
        ''' </summary>
        Shared Sub uhl(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Form).Text = b
        End Sub
        ''' <summary>
        ''' True runs any layout queued since SuspendLayout straight away. False only re-enables
        ''' layout and leaves the pending work for a later PerformLayout call such as tog, toh or
        ''' toi.
        ''' </summary>
        Shared Sub tza(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Shared Sub tzb(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Forces the control to lay out its children now. Anchoring and AutoSize results are then
        ''' worked out once, after every child has been added and sized.
        ''' </summary>
        Shared Sub tog(a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Shared Sub tzc(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Shared Sub toh(a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Shared Sub tzd(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Shared Sub toi(a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Converts an Integer to its decimal text, for example 42 to "42" and -7 to "-7". upo,
        ''' upp, upq and upr do the same.
        ''' </summary>
        Shared Function Ћ(a As System.Int32) As System.String
            Return CType(a, System.String)
        End Function
        ''' <summary>
        ''' Joins two strings, so "ab" and "cd" give "abcd". With two String arguments this overload
        ''' is more specific than Ћ(Object, Object), so that combo box Add is reached only when the
        ''' first argument is typed otherwise; urc avoids the choice.
        ''' </summary>
        Shared Function Ћ(a As System.String, b As System.String) As System.String
            Return a + b
        End Function
        ''' <summary>
        ''' Filters rows with a DataColumn expression such as "Id = 3". The result is a new array,
        ''' which is empty when no row matches. A malformed expression throws.
        ''' </summary>
        Shared Function uhm(a As Object, b As System.String) As System.Data.DataRow()
            Return CType(a, System.Data.DataTable).Select(b)
        End Function
        ''' <summary>
        ''' Looks the value up by column name. A name that is not in the row's table throws
        ''' ArgumentException, and a database NULL comes back as DBNull.Value rather than Nothing.
        ''' </summary>
        Shared Function uhn(a As Object, b As System.String) As System.Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' This is a VB conversion, not a plain unbox. The strings "True" and "False" parse, any
        ''' non-zero number gives True, and Nothing gives False, while DBNull.Value throws
        ''' InvalidCastException.
        ''' </summary>
        Shared Function toj(a As Object) As System.Boolean
            Return CType(a, System.Boolean)
        End Function
        ''' <summary>
        ''' Same as typ: the control keeps its place in its parent's Controls while hidden.
        ''' </summary>
        Shared Sub tze(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Shared Function upo(a As System.Int32) As System.String
            Return CType(a, System.String)
        End Function
        ''' <summary>
        ''' Same concatenation as the two-string Ћ overload, under a distinct name, so overload
        ''' resolution cannot pick another member.
        ''' </summary>
        Shared Function uqf(a As System.String, b As System.String) As System.String
            Return a + b
        End Function
        ''' <summary>
        ''' The second string orders the matches. For example, filter "Price &gt; 0" with sort
        ''' "Price DESC" returns only positive-price rows, highest first. The sort lists column
        ''' names, each optionally followed by ASC or DESC.
        ''' </summary>
        Shared Function Ћ(a As Object, b As System.String, c As System.String) As System.Data.DataRow()
            Return CType(a, System.Data.DataTable).Select(b, c)
        End Function
        ''' <summary>
        ''' Same indexer as uhn: an unknown column throws ArgumentException, and a NULL cell yields
        ''' DBNull.Value.
        ''' </summary>
        Shared Function uho(a As Object, b As System.String) As System.Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' Returns its argument unchanged and converts nothing. A DBNull.Value or Nothing read from
        ''' a row therefore passes through as it is; tol and tpa do the same.
        ''' </summary>
        Shared Function tok(a As Object) As System.Object
            Return a
        End Function
        Shared Function uhp(a As Object, b As System.String) As System.Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        Shared Function tol(a As Object) As System.Object
            Return a
        End Function
        ''' <summary>
        ''' Fills {0} and {1} in the pattern, so "{0}-{1}" with 5 and "A" gives "5-A". A placeholder
        ''' index of 2 or more throws FormatException. Three String arguments bind to the
        ''' three-string concatenation overload instead, so the last two must be typed as Object.
        ''' </summary>
        Shared Function Ћ(a As System.String, b As System.Object, c As System.Object) As System.String
            Return System.String.Format(a, b, c)
        End Function
        ''' <summary>
        ''' Returns the combo box's live item list, so an Add through the Object-typed Ћ overload or
        ''' through urc shows up in the drop-down immediately.
        ''' </summary>
        Shared Function tom(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Returns the index where the item landed, for example 0 for the first item added to an
        ''' empty list. With Sorted True, that index is the item's sorted position rather than the
        ''' end of the list.
        ''' </summary>
        Shared Function Ћ(a As Object, b As System.Object) As System.Int32
            Return CType(a, System.Windows.Forms.ComboBox.ObjectCollection).Add(b)
        End Function
        ''' <summary>
        ''' A value of -1 clears the selection, and a value below -1 or at least Items.Count throws
        ''' ArgumentOutOfRangeException. A change raises SelectedIndexChanged.
        ''' </summary>
        Shared Sub uok(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.ComboBox).SelectedIndex = b
        End Sub
        Shared Function upp(a As System.Int32) As System.String
            Return CType(a, System.String)
        End Function
        ''' <summary>
        ''' DirectCast needs an actual String, so a boxed number throws InvalidCastException instead
        ''' of being converted. For example, "ABCDEF" with 2 and 3 gives "CDE". A start plus length
        ''' beyond the string's end throws ArgumentOutOfRangeException.
        ''' </summary>
        Shared Function Ћ(a As Object, b As System.Int32, c As System.Int32) As System.String
            Return DirectCast(a, System.String).Substring(b, c)
        End Function
        Shared Function upq(a As System.Int32) As System.String
            Return CType(a, System.String)
        End Function
        Shared Function uqg(a As System.String, b As System.String) As System.String
            Return a + b
        End Function
        ''' <summary>
        ''' Casts to Label; uhr, uhs, uht and uhu set Label text in the same way.
        ''' </summary>
        Shared Sub uhq(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Function ton(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Returns how many items the combo box list holds. Valid indexes for uol and for the
        ''' SelectedIndex setters run from 0 to this count minus 1.
        ''' </summary>
        Shared Function too(a As Object) As System.Int32
            Return CType(a, System.Windows.Forms.ComboBox.ObjectCollection).Count
        End Function
        Shared Function top(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Returns the stored item itself as Object, such as the string or row value that was
        ''' added. An index outside 0 to Count - 1 throws ArgumentOutOfRangeException.
        ''' </summary>
        Shared Function uol(a As Object, b As System.Int32) As System.Object
            Return CType(a, System.Windows.Forms.ComboBox.ObjectCollection)(b)
        End Function
        ''' <summary>
        ''' Calls the object's own ToString, so a Nothing argument throws NullReferenceException.
        ''' </summary>
        Shared Function toq(a As Object) As System.String
            Return a.ToString
        End Function
        ''' <summary>
        ''' Splits on any of the given characters, so "10,20,30" split on ',' gives "10", "20" and
        ''' "30". Two separators in a row produce an extra empty entry rather than being merged.
        ''' </summary>
        Shared Function Ћ(a As Object, b As System.Char()) As System.String()
            Return DirectCast(a, System.String).Split(b)
        End Function
        ''' <summary>
        ''' Returns -1, 0 or 1. With c True the comparison ignores case, so "abc" against "ABC"
        ''' gives 0. With c False it compares character codes, and the same pair gives 1 because 'a'
        ''' comes after 'A'.
        ''' </summary>
        Shared Function Ћ(a As System.String, b As System.String, c As System.Boolean) As System.Int32
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Same rules as uok: -1 clears the selection, an index outside the list throws, and a
        ''' change raises SelectedIndexChanged.
        ''' </summary>
        Shared Sub uom(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.ComboBox).SelectedIndex = b
        End Sub
        Shared Sub tzf(a As Object, b As System.Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Shared Function upr(a As System.Int32) As System.String
            Return CType(a, System.String)
        End Function
        Shared Sub uhr(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Left and Top read back what the Location setters stored. Combined with tot and tou they
        ''' give the far edges; for example, Left 10 and Width 80 put the right edge at 90.
        ''' </summary>
        Shared Function tor(a As Object) As System.Int32
            Return CType(a, System.Windows.Forms.Control).Left
        End Function
        Shared Function tos(a As Object) As System.Int32
            Return CType(a, System.Windows.Forms.Control).Top
        End Function
        ''' <summary>
        ''' Location setter with the same body as ueh. A Point built from tor, tos, tot and tou
        ''' values can place the control relative to another one.
        ''' </summary>
        Shared Sub uet(a As Object, b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Shared Function tot(a As Object) As System.Int32
            Return CType(a, System.Windows.Forms.Control).Width
        End Function
        Shared Function tou(a As Object) As System.Int32
            Return CType(a, System.Windows.Forms.Control).Height
        End Function
        ''' <summary>
        ''' Size setter with the same body as ulz. An AutoSize label may still recompute its size
        ''' after this.
        ''' </summary>
        Shared Sub umm(a As Object, b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' Same rule as unw: only typed input is limited, and a negative value throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Shared Sub uon(a As Object, b As System.Int32)
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Shared Sub uhs(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Sub uht(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Sub uhu(a As Object, b As System.String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Shared Function tov(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Same Add as the Object-typed Ћ overload, but under its own name. A String first argument
        ''' therefore cannot divert the call to concatenation.
        ''' </summary>
        Shared Function urc(a As Object, b As System.Object) As System.Int32
            Return CType(a, System.Windows.Forms.ComboBox.ObjectCollection).Add(b)
        End Function
        ''' <summary>
        ''' Joins three strings, so "a", "b" and "c" give "abc". With three String arguments this
        ''' overload is the most specific of the three-parameter Ћ overloads, so it wins over
        ''' Select, Format and StrComp.
        ''' </summary>
        Shared Function Ћ(a As System.String, b As System.String, c As System.String) As System.String
            Return a + b + c
        End Function
        ''' <summary>
        ''' Returns the number of rows added or refreshed. If the adapter finds its connection
        ''' closed, it opens it for the fill and closes it again afterwards. Rows are appended to
        ''' those already in b, or merged with them by primary key when the table has one.
        ''' </summary>
        Shared Function Ћ(a As Object, b As System.Data.DataTable) As System.Int32
            Return CType(a, System.Data.Common.DbDataAdapter).Fill(b)
        End Function
        ''' <summary>
        ''' Returns the table's own live row collection rather than a snapshot.
        ''' </summary>
        Shared Function tow(a As Object) As System.Data.DataRowCollection
            Return CType(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Returns a new enumerator positioned before the first row. MoveNext must have returned
        ''' True before toy reads Current.
        ''' </summary>
        Shared Function tox(a As Object) As System.Collections.IEnumerator
            Return CType(a, System.Data.DataRowCollection).GetEnumerator
        End Function
        ''' <summary>
        ''' Returns the row at the current position as Object. It must be treated as a DataRow,
        ''' which uhv does through its cast, before its columns can be read.
        ''' </summary>
        Shared Function toy(a As Object) As System.Object
            Return CType(a, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' Gets the same live item list as tom, ton, top and tov.
        ''' </summary>
        Shared Function toz(a As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(a, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Same column lookup as uhn, applied to a row reached through toy. A missing column throws
        ''' ArgumentException.
        ''' </summary>
        Shared Function uhv(a As Object, b As System.String) As System.Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' Identity like tok: a DBNull.Value from uhv passes through unchanged.
        ''' </summary>
        Shared Function tpa(a As Object) As System.Object
            Return a
        End Function
    End Class


End Class
