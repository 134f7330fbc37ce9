' Configures Windows Forms controls through a nested set of shared one-line helpers. Each helper
' takes its target as a plain Object, casts it with CType to one Windows Forms type, and then sets
' one property, reads one collection or adds to one. The Controls and Items getters return a
' collection that fits as the target of the Add and AddRange helpers, which cast it back, so
' attaching a child takes a get followed by an add. The helpers keep no state; every change lands
' on the objects passed in. A target of the wrong type makes CType throw InvalidCastException, and
' a target of Nothing casts to Nothing and then fails with NullReferenceException at the member
' access.
Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    Friend Partial Class θ
        ''' <summary>
        ''' Target must be a Control.ControlCollection, not the control that owns it, so the result
        ''' of a getter such as axlw fits here. In Windows Forms, adding a control that already
        ''' belongs to another parent's collection moves it there, so a control never sits in two
        ''' parents at once.
        ''' </summary>
        Friend Shared Sub axxb(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Casts to Control, so any control type is accepted. The MarshalAs attribute naming
        ''' ActiveXFontMarshaler applies only when a call crosses into unmanaged code through
        ''' interop; a direct Visual Basic call hands over the Font as is. Font is an ambient
        ''' property, so children of target that have no Font of their own draw with this one too.
        ''' </summary>
        Friend Shared Sub ayoq(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Places target inside its parent's client area. For example, New Point(12, 30) puts the
        ''' top-left corner 12 pixels from the left edge and 30 pixels down. Point is a structure,
        ''' so changing the caller's variable afterwards does not move the control.
        ''' </summary>
        Friend Shared Sub axzy(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Sets the Name used by Control.ControlCollection for lookups by key. Its string indexer
        ''' returns the first control with a matching name, while Find returns every match, so two
        ''' controls given the same name stay separate objects but are no longer told apart by the
        ''' indexer.
        ''' </summary>
        Friend Shared Sub aydc(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size is width by height in pixels, so New Size(120, 21) makes target 120 wide and 21
        ''' tall. Docking, anchoring or AutoSize on the same control can change the size it ends up
        ''' with, so this value is where layout starts rather than a fixed result.
        ''' </summary>
        Friend Shared Sub ayim(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus only among siblings in the same container. With values 0,
        ''' 1 and 2, Tab moves focus from the first control to the second to the third. A child of a
        ''' group box is ranked among that box's children, not among the form's direct children.
        ''' </summary>
        Friend Shared Sub aylj(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to GroupBox, so target must be a GroupBox or a type derived from it. Any
        ''' other control throws InvalidCastException here, even though Control also has TabStop.
        ''' The value decides whether the box itself is a stop in the Tab order; the controls inside
        ''' it keep their own TabStop settings.
        ''' </summary>
        Friend Shared Sub axrj(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Sets the caption drawn in the group box frame. Unlike the Name helpers, which accept any
        ''' Control, this one rejects anything that is not a GroupBox.
        ''' </summary>
        Friend Shared Sub aydd(target As Object, value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Ћ is overloaded three times in this class, on ComboBoxStyle, Object() and BorderStyle,
        ''' and the compiler picks the version from the static type of value. This version sets
        ''' DropDownStyle: DropDown lets the user type into the box, DropDownList limits the choice
        ''' to the entries in Items, and Simple keeps the list shown at all times.
        ''' </summary>
        Friend Shared Sub Ћ(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub ayor(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Casts to ListControl, the shared base of ComboBox and ListBox, so either is accepted.
        ''' When FormattingEnabled is True, each item's display text passes through the control's
        ''' formatting (FormatString, FormatInfo and the Format event) instead of plain string
        ''' conversion.
        ''' </summary>
        Friend Shared Sub axrk(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' Returns the combo box's own Items collection, so entries added through the result show
        ''' up in that combo box. The result fits as the target of an AddRange helper such as the
        ''' Object() overload of Ћ, which casts it back to ComboBox.ObjectCollection.
        ''' </summary>
        Friend Shared Function axlv(target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Appends the elements of value in array order, and an empty array leaves the list
        ''' unchanged. For example, passing {"1", "2", "3"} to an empty, unsorted list gives entries
        ''' at index 0, 1 and 2, while existing entries keep their places ahead of new ones. A combo
        ''' box with Sorted set places entries alphabetically instead. Target is the collection, not
        ''' the combo box.
        ''' </summary>
        Friend Shared Sub Ћ(target As Object, value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub axzz(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayde(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayin(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylk(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to Label, which also accepts a LinkLabel because it derives from Label. When True,
        ''' the label computes its own size from its Text and Font rather than keeping the size it
        ''' was given.
        ''' </summary>
        Friend Shared Sub axrl(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub ayos(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Sets Location like axzy, with the same cast to Control and the same client-area
        ''' coordinates, so either helper gives the same result on the same control.
        ''' </summary>
        Friend Shared Sub ayaa(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydf(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayio(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayll(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Sets the visible text of a Label. A Button or TextBox target throws InvalidCastException
        ''' here even though both have a Text property, because the cast is to Label and not to
        ''' Control.
        ''' </summary>
        Friend Shared Sub aydg(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub axrm(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub ayot(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayab(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydh(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayip(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylm(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub aydi(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Returns the Controls collection owned by target, which may be any Control, such as a
        ''' Form, GroupBox or Panel. The result is typed as ControlCollection, but the Add helpers
        ''' take Object, so it can be passed straight on as their target and is cast back there.
        ''' </summary>
        Friend Shared Function axlw(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The order of Add calls sets each child's index in the collection. The first control
        ''' added to an empty collection gets index 0, and index 0 is the front of the z-order, so
        ''' where siblings overlap, earlier-added controls draw over later ones.
        ''' </summary>
        Friend Shared Sub axxc(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub ayou(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayac(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydj(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiq(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayln(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub axrn(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        Friend Shared Sub aydk(target As Object, value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Sets DropDownStyle like the ComboBoxStyle overload of Ћ but under its own name, so a
        ''' call reaches it without overload resolution on value's type.
        ''' </summary>
        Friend Shared Sub ayqf(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub ayov(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub axro(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        Friend Shared Function axlx(target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Target must be the ObjectCollection returned by a getter such as axlx. Passing the
        ''' ComboBox itself throws InvalidCastException, because ComboBox does not derive from
        ''' ComboBox.ObjectCollection.
        ''' </summary>
        Friend Shared Sub ayql(target As Object, value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub ayad(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydl(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayir(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylo(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A Form, GroupBox and Panel each own a separate Controls collection, so the target chosen
        ''' here decides which container the next Add helper fills.
        ''' </summary>
        Friend Shared Function axly(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxd(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Reads the same Controls property as axly. Calling it twice on one control gives the same
        ''' collection both times, so controls added through either result end up under that one
        ''' parent.
        ''' </summary>
        Friend Shared Function axlz(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxe(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub ayow(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayae(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydm(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayis(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylp(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub axrp(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        Friend Shared Sub aydn(target As Object, value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub
        Friend Shared Sub ayox(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayaf(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydo(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayit(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylq(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, which covers Button, CheckBox and RadioButton, so any of them is
        ''' accepted. A Label target is rejected, because Label does not derive from ButtonBase even
        ''' though both show text.
        ''' </summary>
        Friend Shared Sub aydp(target As Object, value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When True and visual styles are on, the button draws its background from the current
        ''' theme instead of its BackColor. When False, the BackColor value is painted as set.
        ''' </summary>
        Friend Shared Sub axrq(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub axrr(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub ayoy(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayag(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydq(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiu(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylr(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub aydr(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Reading Controls adds no children by itself. A newly created control starts with an
        ''' empty collection, so only the Add helpers change its count.
        ''' </summary>
        Friend Shared Function axma(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxf(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmb(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxg(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmc(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxh(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmd(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxi(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axme(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxj(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub ayoz(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayah(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayds(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiv(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayls(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With False, Tab skips the group box itself and goes straight to the focusable controls
        ''' inside it in their own TabIndex order. With True, the box becomes a stop of its own
        ''' among its siblings.
        ''' </summary>
        Friend Shared Sub axrs(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        Friend Shared Sub aydt(target As Object, value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub
        Friend Shared Sub axrt(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub aypa(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayai(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydu(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiw(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylt(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub aydv(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' DropDownList prevents free text, so the combo box's Text can only be one of its Items.
        ''' DropDown and Simple also accept typed values that are not in the list.
        ''' </summary>
        Friend Shared Sub ayqg(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub aypb(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Affects only how item text is displayed; the objects stored in Items are unchanged
        ''' whatever this is set to.
        ''' </summary>
        Friend Shared Sub axru(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        Friend Shared Function axmf(target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        Friend Shared Sub ayqm(target As Object, value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub ayaj(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydw(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayix(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylu(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub aypc(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Returns the named color Color.Blue. Color.Equals also compares whether a color is a
        ''' known named one, so this value is not equal to a Color built from the same channel
        ''' values with FromArgb, even though both draw the same.
        ''' </summary>
        Friend Shared Function axvo() As System.Drawing.Color
            Return System.Drawing.Color.Blue
        End Function
        ''' <summary>
        ''' ForeColor is an ambient property. Children of target that have no ForeColor of their own
        ''' draw their text in this color, so setting it on a container recolors every such child.
        ''' </summary>
        Friend Shared Sub axwi(target As Object, value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub
        Friend Shared Sub ayak(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydx(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiy(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylv(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub aydy(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Like the other Controls getters, this can be called on a control that is not yet
        ''' attached to a form, so children can be assembled before their parent is placed.
        ''' </summary>
        Friend Shared Function axmg(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxk(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmh(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxl(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmi(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxm(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmj(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxn(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmk(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxo(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axml(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxp(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmm(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxq(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmn(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxr(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmo(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxs(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmp(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxt(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Location is measured from the parent's client area, so moving a container moves every
        ''' child it holds without changing the children's own Location values.
        ''' </summary>
        Friend Shared Sub ayal(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub aydz(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayiz(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylw(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With False, target and all its children are hidden, are not painted and cannot take
        ''' focus, so Tab passes over them. The control stays in its parent's Controls collection,
        ''' and setting True later shows it again without another Add.
        ''' </summary>
        Friend Shared Sub axrv(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        ''' <summary>
        ''' This BorderStyle overload of Ћ casts to Panel, so FlowLayoutPanel and TableLayoutPanel
        ''' targets, which derive from Panel, are accepted too. None draws no frame, FixedSingle
        ''' draws a one-pixel line, and Fixed3D draws a sunken edge.
        ''' </summary>
        Friend Shared Sub Ћ(target As Object, value As System.Windows.Forms.BorderStyle)
            CType(target, System.Windows.Forms.Panel).BorderStyle = value
        End Sub
        Friend Shared Function axmq(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxu(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmr(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxv(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub aypd(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayam(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayea(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayja(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylx(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase rather than Label. With True, the button grows to fit its Text and
        ''' Font rather than keeping a fixed size.
        ''' </summary>
        Friend Shared Sub axrw(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub aype(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayan(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayeb(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjb(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayly(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' An ampersand in the text marks an access key: "&amp;Go" shows the G underlined, and
        ''' Alt+G activates the button. A literal ampersand needs to be doubled, as "&amp;&amp;".
        ''' </summary>
        Friend Shared Sub ayec(target As Object, value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub axrx(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Function axms(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxw(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmt(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxx(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmu(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxy(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function axmv(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub axxz(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' With False, target and its children ignore mouse and keyboard input and usually draw
        ''' greyed out, but they stay visible, unlike the Visible helper axrv.
        ''' </summary>
        Friend Shared Sub axry(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Control).Enabled = value
        End Sub
        Friend Shared Sub aypf(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayao(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayed(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjc(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aylz(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Has the same body as ayqf and the ComboBoxStyle overload of Ћ. Any of them can be used
        ''' on a given combo box, and the last call made decides the style.
        ''' </summary>
        Friend Shared Sub ayqh(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub axrz(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' The result holds whatever entries the combo box already has. A following AddRange adds
        ''' to them rather than replacing them.
        ''' </summary>
        Friend Shared Function axmw(target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        Friend Shared Sub ayqn(target As Object, value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub ayap(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayee(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjd(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayma(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to Label, so a ButtonBase target must use a ButtonBase AutoSize helper such as
        ''' axsb instead. With True, a later change to the label's Text also changes its size.
        ''' </summary>
        Friend Shared Sub axsa(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub ayaq(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayef(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayje(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aymb(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub ayeg(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Uses the ButtonBase cast, so a CheckBox or RadioButton target also sizes itself to its
        ''' text when this is True.
        ''' </summary>
        Friend Shared Sub axsb(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub ayar(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayeh(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjf(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aymc(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub ayei(target As Object, value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub axsc(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Changing the Font of a control that has AutoSize True, such as a Label or ButtonBase
        ''' configured above, makes it compute its size again from the new font.
        ''' </summary>
        Friend Shared Sub aypg(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Returns the named color Color.Tomato. A value read back from a control's ForeColor after
        ''' axwj is equal to this result, because both carry the same known-color identity.
        ''' </summary>
        Friend Shared Function axvp() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' Same body as axwi. Children of target without their own ForeColor pick up the color as
        ''' well, so the Tomato value from axvp spreads to them when applied to a container.
        ''' </summary>
        Friend Shared Sub axwj(target As Object, value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub
        Friend Shared Sub ayas(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayej(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjg(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aymd(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub ayek(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub ayph(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub ayat(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayel(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayjh(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub ayme(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The target can be a CheckBox or RadioButton as well as a Button, because the cast is to
        ''' ButtonBase. For those controls the text appears beside the check mark or radio circle.
        ''' </summary>
        Friend Shared Sub ayem(target As Object, value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub axsd(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub axse(target As Object, value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub aypi(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Returns the named color Color.Gray. Like axvo and axvp, it takes no argument and gives
        ''' the same value on every call.
        ''' </summary>
        Friend Shared Function axvq() As System.Drawing.Color
            Return System.Drawing.Color.Gray
        End Function
        ''' <summary>
        ''' Sets ForeColor only. A control left with Enabled False by axry may still draw its text
        ''' in the system disabled color rather than this one.
        ''' </summary>
        Friend Shared Sub axwk(target As Object, value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub
        Friend Shared Sub ayau(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub ayen(target As Object, value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub ayji(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub aymf(target As Object, value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub ayeo(target As Object, value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same body as the other Controls getters. Its result becomes the target of axya, which
        ''' adds a control to this collection.
        ''' </summary>
        Friend Shared Function axmx(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding a control that is already in this same collection leaves it there without making
        ''' a duplicate. A Nothing value throws ArgumentNullException, while a target that is not a
        ''' ControlCollection throws InvalidCastException first.
        ''' </summary>
        Friend Shared Sub axya(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
    End Class
End Class
