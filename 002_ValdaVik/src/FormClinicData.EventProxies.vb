' Holds many tiny shared routines, each taking a target typed as Object, casting it with CType to
' one Windows Forms, drawing, resource or data type, and then setting one property, reading one
' member, calling one method or attaching one event handler. The class has no fields, so every
' routine acts only on its arguments and keeps nothing between calls. The routines fit together
' through their return types. The Controls getters yield the ControlCollection that the Add
' routines require. Rows yields the DataRowCollection that ose enumerates, and ose yields the
' IEnumerator that osi and osf advance and read. A target of the wrong type raises
' InvalidCastException, and a Nothing target raises NullReferenceException once a member is used.
Partial Class FormClinicData
    Inherits System.Windows.Forms.Form

    Partial Friend Class Б
        ''' <summary>
        ''' Casts to Control.ControlCollection, not to Control, so the target must be a collection
        ''' such as the one returned by oqu; passing the parent control itself raises
        ''' InvalidCastException. Adding a control that already belongs to another parent takes it
        ''' out of that parent's collection and puts it in this one.
        ''' </summary>
        Friend Shared Sub qkl(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area, so Point(10, 20)
        ''' places the control 10 pixels right and 20 pixels down inside its container.
        ''' </summary>
        Friend Shared Sub pqd(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' The Name assigned here is what ControlCollection string lookups search. This setter does
        ''' not check that names are unique among siblings.
        ''' </summary>
        Friend Shared Sub pun(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Sets width and height together. If AutoSize, docking or a layout pass later resizes the
        ''' control, the value set here can be replaced.
        ''' </summary>
        Friend Shared Sub qbi(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex orders focus among siblings of the same parent, and siblings with equal values
        ''' fall back to their z-order. Control rejects a negative value with
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub qet(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchor keeps the chosen edges at a fixed distance from the parent's matching edges when
        ''' the parent resizes. For example, Top Or Right keeps the control pinned to the upper
        ''' right while its width stays unchanged.
        ''' </summary>
        Friend Shared Sub pme(ByVal target As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Returns the control's live child collection rather than a snapshot, so controls added
        ''' through qkl or its twins show up on this control at once.
        ''' </summary>
        Friend Shared Function oqu(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        ''' <summary>
        ''' Behaves exactly like qkl and accepts only a ControlCollection. Any of the Controls
        ''' getters in this class can supply one.
        ''' </summary>
        Friend Shared Sub qkm(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same behavior as oqu. The result is meant as the target of an Add routine, because Add
        ''' routines reject a bare Control.
        ''' </summary>
        Friend Shared Function oqv(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkn(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function oqw(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qko(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The Point is a structure passed by value, so changing the caller's Point after this call
        ''' does not move the control.
        ''' </summary>
        Friend Shared Sub pqe(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puo(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbj(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qeu(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Assigning Location raises the control's Move and LocationChanged events, so handlers on
        ''' those events run during this call.
        ''' </summary>
        Friend Shared Sub pqf(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pup(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbk(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Casts to PictureBox rather than Control, so any other control type fails here even
        ''' though the Control-typed TabIndex setters would accept it.
        ''' </summary>
        Friend Shared Sub qev(ByVal target As Object, ByVal value As Integer)
            CType(target, PictureBox).TabIndex = value
        End Sub
        ''' <summary>
        ''' False keeps the Tab key from stopping on the picture box. Its TabIndex still decides
        ''' order among siblings that do take tab stops.
        ''' </summary>
        Friend Shared Sub pio(ByVal target As Object, ByVal value As Boolean)
            CType(target, PictureBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Hiding a control also hides its children and removes it from Tab navigation until it is
        ''' shown again.
        ''' </summary>
        Friend Shared Sub pip(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        ''' <summary>
        ''' With AutoSize True a Label sizes itself to its text and font. A Size assigned through
        ''' the size setters therefore does not last once the text or font changes.
        ''' </summary>
        Friend Shared Sub piq(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' A getter with no argument whose value is meant for a BackColor setter such as qmk.
        ''' Color.Transparent only works on controls whose style allows a transparent background.
        ''' </summary>
        Friend Shared Function qlm() As System.Drawing.Color
            Return Color.Transparent
        End Function
        ''' <summary>
        ''' Control.BackColor raises ArgumentException when given Color.Transparent for a control
        ''' that does not support transparent backgrounds. Labels and picture boxes do support it.
        ''' </summary>
        Friend Shared Sub qmk(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute only governs marshaling across COM interop. An ordinary managed
        ''' call passes the Font straight to the Font property.
        ''' </summary>
        Friend Shared Sub pnk(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqg(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puq(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Padding is space inside the control's bounds around its content. For example, New
        ''' Padding(4) reserves 4 pixels on each of the four sides.
        ''' </summary>
        Friend Shared Sub qmz(ByVal target As Object, ByVal value As System.Windows.Forms.Padding)
            CType(target, Control).Padding = value
        End Sub
        Friend Shared Sub qbl(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qew(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Changing the Text of an AutoSize label resizes it immediately and raises TextChanged.
        ''' </summary>
        Friend Shared Sub pur(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub pir(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Returns the same value as qln's twin qlm. Each exists so a separate BackColor setter has
        ''' its own source.
        ''' </summary>
        Friend Shared Function qln() As System.Drawing.Color
            Return Color.Transparent
        End Function
        Friend Shared Sub qml(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Control).BackColor = value
        End Sub
        Friend Shared Sub pnl(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqh(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pus(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbm(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qex(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub put(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' TextAlign only has a visible effect when the label is larger than its text, which
        ''' happens when AutoSize is False and the Size is bigger than the text needs.
        ''' </summary>
        Friend Shared Sub qmr(ByVal target As Object, ByVal value As System.Drawing.ContentAlignment)
            CType(target, Label).TextAlign = value
        End Sub
        ''' <summary>
        ''' Returns the live Controls collection like oqu. It is typed as ControlCollection, so it
        ''' can be handed directly to qkp or any other Add routine.
        ''' </summary>
        Friend Shared Function oqx(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkp(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function oqy(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkq(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function oqz(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkr(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function ora(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qks(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function orb(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkt(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function orc(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qku(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Child controls that have not set their own Font inherit this one. Setting a container's
        ''' font therefore also restyles its children.
        ''' </summary>
        Friend Shared Sub pnm(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqi(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puu(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbn(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qey(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to GroupBox. A group box is not itself a place focus lands, so the value mainly
        ''' matters for the Tab order of its parent.
        ''' </summary>
        Friend Shared Sub pis(ByVal target As Object, ByVal value As Boolean)
            CType(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' A GroupBox draws its Text as a caption set into its top border.
        ''' </summary>
        Friend Shared Sub puv(ByVal target As Object, ByVal value As String)
            CType(target, GroupBox).Text = value
        End Sub
        Friend Shared Sub pit(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub pnn(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' A parameterless getter whose color is meant for a ForeColor setter such as qmm.
        ''' </summary>
        Friend Shared Function qlo() As System.Drawing.Color
            Return Color.Tomato
        End Function
        ''' <summary>
        ''' ForeColor is an ambient property, so children that have not set their own foreground
        ''' color follow this value.
        ''' </summary>
        Friend Shared Sub qmm(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Control).ForeColor = value
        End Sub
        Friend Shared Sub pqj(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puw(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbo(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qez(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub pux(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Hiding and showing a control through the Visible setters does not alter its Location or
        ''' Size.
        ''' </summary>
        Friend Shared Sub piu(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        ''' <summary>
        ''' Casts to ScrollableControl. With AutoScroll True, scroll bars appear when child controls
        ''' extend past the client area, for example a child at Y 400 inside a 300-pixel-high panel.
        ''' </summary>
        Friend Shared Sub piv(ByVal target As Object, ByVal value As Boolean)
            CType(target, ScrollableControl).AutoScroll = value
        End Sub
        Friend Shared Function ord(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkv(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub pqk(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puy(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbp(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qfa(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Another Transparent source. See the rule at qmk: only controls that support a
        ''' transparent background accept it.
        ''' </summary>
        Friend Shared Function qlp() As System.Drawing.Color
            Return Color.Transparent
        End Function
        Friend Shared Sub qmn(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' Casts to PictureBox. BorderStyle None, FixedSingle or Fixed3D chooses the frame drawn
        ''' around the image.
        ''' </summary>
        Friend Shared Sub qmw(ByVal target As Object, ByVal value As System.Windows.Forms.BorderStyle)
            CType(target, PictureBox).BorderStyle = value
        End Sub
        ''' <summary>
        ''' Returns the standard arrow cursor, which goes to the Ћ overload that takes a Cursor.
        ''' </summary>
        Friend Shared Function qlq() As System.Windows.Forms.Cursor
            Return Cursors.Arrow
        End Function
        ''' <summary>
        ''' Ћ is overloaded throughout the class, and the argument's declared type picks the
        ''' overload. A value typed as Cursor reaches this one. A value typed only as Object would
        ''' pick the Object overload further down.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            CType(target, Control).Cursor = value
        End Sub
        Friend Shared Sub pql(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub puz(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbq(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Casts to PictureBox like qev, so only a picture box target is accepted.
        ''' </summary>
        Friend Shared Sub qfb(ByVal target As Object, ByVal value As Integer)
            CType(target, PictureBox).TabIndex = value
        End Sub
        Friend Shared Sub piw(ByVal target As Object, ByVal value As Boolean)
            CType(target, PictureBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, which covers Button, CheckBox and RadioButton. With AutoSize True
        ''' the button grows to fit its text, so a smaller Size set beforehand is overridden.
        ''' </summary>
        Friend Shared Sub pix(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub pno(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqm(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pva(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbr(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qfc(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Sets the caption drawn on a ButtonBase. An ampersand in the text marks the next letter
        ''' as a mnemonic key.
        ''' </summary>
        Friend Shared Sub pvb(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When True and visual styles are active, the button paints the themed background and its
        ''' BackColor is not used for that background.
        ''' </summary>
        Friend Shared Sub piy(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub piz(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub pnp(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqn(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pvc(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbs(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qfd(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to RadioButton. The Tab key moves between groups, while the arrow keys move
        ''' between radio buttons in one group.
        ''' </summary>
        Friend Shared Sub pja(ByVal target As Object, ByVal value As Boolean)
            CType(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub pvd(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub pjb(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub pjc(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub pnq(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub pqo(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pve(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbt(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qfe(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same as pja, for a different RadioButton target. A target of any other ButtonBase type
        ''' raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub pjd(ByVal target As Object, ByVal value As Boolean)
            CType(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub pvf(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub pje(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' A Transparent source paired with qmo. Both are followed by a PictureBox BorderStyle
        ''' setter.
        ''' </summary>
        Friend Shared Function qlr() As System.Drawing.Color
            Return Color.Transparent
        End Function
        Friend Shared Sub qmo(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Control).BackColor = value
        End Sub
        Friend Shared Sub qmx(ByVal target As Object, ByVal value As System.Windows.Forms.BorderStyle)
            CType(target, PictureBox).BorderStyle = value
        End Sub
        ''' <summary>
        ''' ResourceManager.GetObject returns Nothing when no resource has the given name. The
        ''' result is typed Object and must be cast to Image before the call. With an Object-typed
        ''' argument, overload resolution picks the Ћ at 588, which expects a ComboBox item
        ''' collection as its target.
        ''' </summary>
        Friend Shared Function pvg(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Resources.ResourceManager).GetObject(value)
        End Function
        ''' <summary>
        ''' A Nothing image clears the picture box. The image is shown as-is according to SizeMode.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Drawing.Image)
            CType(target, PictureBox).Image = value
        End Sub
        Friend Shared Sub pqp(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pvh(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbu(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' SizeMode decides how the image fits the box. For example, Zoom scales a 200x100 image
        ''' into a 100x100 box as 100x50, keeping its aspect ratio, while StretchImage would distort
        ''' it to 100x100.
        ''' </summary>
        Friend Shared Sub qna(ByVal target As Object, ByVal value As System.Windows.Forms.PictureBoxSizeMode)
            CType(target, PictureBox).SizeMode = value
        End Sub
        Friend Shared Sub qff(ByVal target As Object, ByVal value As Integer)
            CType(target, PictureBox).TabIndex = value
        End Sub
        Friend Shared Sub pjf(ByVal target As Object, ByVal value As Boolean)
            CType(target, PictureBox).TabStop = value
        End Sub
        Friend Shared Sub pqq(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub pvi(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub qbv(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub qfg(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to ContainerControl, so a Form or UserControl is accepted but a plain Panel is
        ''' not. The mode decides whether later scaling follows font or screen DPI.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.AutoScaleMode)
            CType(target, ContainerControl).AutoScaleMode = value
        End Sub
        Friend Shared Function qls() As System.Drawing.Color
            Return Color.White
        End Function
        ''' <summary>
        ''' Casts to Form rather than Control, so this color setter accepts only a form.
        ''' </summary>
        Friend Shared Sub qmp(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, Form).BackColor = value
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders, so a 400x300 client area makes the form's
        ''' outer Size larger than 400x300 by the width of its frame.
        ''' </summary>
        Friend Shared Sub qbw(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, Form).ClientSize = value
        End Sub
        ''' <summary>
        ''' False removes the title-bar system menu together with the minimize, maximize and close
        ''' buttons.
        ''' </summary>
        Friend Shared Sub pjg(ByVal target As Object, ByVal value As Boolean)
            CType(target, Form).ControlBox = value
        End Sub
        ''' <summary>
        ''' Returns the live Controls collection, usually the form's own when paired with qkw.
        ''' </summary>
        Friend Shared Function ore(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkw(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function orf(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkx(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function org(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qky(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function orh(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qkz(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function ori(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qla(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function orj(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qlb(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function ork(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub qlc(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' A Font assigned to the form becomes the default for every child that has not set its own
        ''' font.
        ''' </summary>
        Friend Shared Sub pnr(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' FormBorderStyle None removes both the frame and the title bar, so the caption set
        ''' through pvk is not drawn.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.FormBorderStyle)
            CType(target, Form).FormBorderStyle = value
        End Sub
        Friend Shared Sub pvj(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' False keeps the form from getting its own taskbar button.
        ''' </summary>
        Friend Shared Sub pjh(ByVal target As Object, ByVal value As Boolean)
            CType(target, Form).ShowInTaskbar = value
        End Sub
        ''' <summary>
        ''' StartPosition is read when the form is first shown, so it must be set before then.
        ''' FormStartPosition.Manual uses the form's Location instead.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.FormStartPosition)
            CType(target, Form).StartPosition = value
        End Sub
        ''' <summary>
        ''' Casts to Form and sets the window caption.
        ''' </summary>
        Friend Shared Sub pvk(ByVal target As Object, ByVal value As String)
            CType(target, Form).Text = value
        End Sub
        ''' <summary>
        ''' Each ResumeLayout balances one earlier SuspendLayout. When the argument is True, pending
        ''' layout requests are carried out now; when it is False, layout is only re-enabled.
        ''' </summary>
        Friend Shared Sub pji(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Asks the control to lay out its child controls, which applies anchors and docking to the
        ''' sizes set earlier.
        ''' </summary>
        Friend Shared Sub orl(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub pjj(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orm(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub pjk(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orn(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub pjl(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub oro(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub pjm(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orp(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Casts to ISupportInitialize, so targets that do not implement that interface raise
        ''' InvalidCastException. EndInit marks the end of a batch of property settings started with
        ''' BeginInit.
        ''' </summary>
        Friend Shared Sub orq(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub pjn(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orr(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same as orq. Each EndInit call should match one BeginInit call on the same object.
        ''' </summary>
        Friend Shared Sub ors(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ort(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub pjo(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub oru(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub orv(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub pjp(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same as pji. The Boolean is passed straight to Control.ResumeLayout with no checks.
        ''' </summary>
        Friend Shared Sub pjq(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orw(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub orx(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub pjr(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ory(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub pjs(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub orz(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub osa(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub pjt(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Point is a structure, so this returns a copy. Changing its X or Y does not move the
        ''' control until the changed Point is written back through pqr.
        ''' </summary>
        Friend Shared Function osb(ByVal target As Object) As System.Drawing.Point
            Return CType(target, Control).Location
        End Function
        ''' <summary>
        ''' Writes a whole Point back. Together with osb it lets a caller read, adjust and reapply a
        ''' position, for example (10, 20) becoming (10, 60) after adding 40 to Y.
        ''' </summary>
        Friend Shared Sub pqr(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' VB's &amp; operator treats a Nothing string as empty, so Ћ("Ab", Nothing) returns "Ab"
        ''' and Ћ("Ab", "Cd") returns "AbCd".
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function
        ''' <summary>
        ''' Casts to DbDataAdapter and returns the number of rows added or refreshed in the table.
        ''' If the adapter's connection is closed, Fill opens it and closes it again afterward.
        ''' Database errors propagate to the caller.
        ''' </summary>
        Friend Shared Function Ћ(ByVal target As Object, ByVal value As System.Data.DataTable) As Integer
            Return CType(target, System.Data.Common.DbDataAdapter).Fill(value)
        End Function
        ''' <summary>
        ''' After Dispose the object must not be used again. Targets that do not implement
        ''' IDisposable raise InvalidCastException here.
        ''' </summary>
        Friend Shared Sub osc(ByVal target As Object)
            CType(target, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' SelectedIndex accepts -1 to clear the selection, or 0 through Items.Count - 1. For
        ''' example, with three items a value of 3 raises ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub qfh(ByVal target As Object, ByVal value As Integer)
            CType(target, ComboBox).SelectedIndex = value
        End Sub
        ''' <summary>
        ''' Returns the table's row collection, which is the only target type ose accepts.
        ''' </summary>
        Friend Shared Function osd(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Returns a fresh enumerator positioned before the first row. osi must return True before
        ''' osf gives a row.
        ''' </summary>
        Friend Shared Function ose(ByVal target As Object) As System.Collections.IEnumerator
            Return CType(target, System.Data.DataRowCollection).GetEnumerator()
        End Function
        ''' <summary>
        ''' Current only means something after osi (MoveNext) has returned True. The row comes back
        ''' typed as Object for pvl.
        ''' </summary>
        Friend Shared Function osf(ByVal target As Object) As Object
            Return CType(target, System.Collections.IEnumerator).Current
        End Function
        ''' <summary>
        ''' Returns the combo box's live item collection, which the Ћ at 588 requires as its target.
        ''' </summary>
        Friend Shared Function osg(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, ComboBox).Items
        End Function
        ''' <summary>
        ''' Looks up a column by name. An unknown name raises ArgumentException, and a database null
        ''' comes back as DBNull.Value rather than Nothing.
        ''' </summary>
        Friend Shared Function pvl(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function
        ''' <summary>
        ''' Returns its argument unchanged without a cast, so unlike its neighbors it never raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function osh(ByVal target As Object) As Object
            Return target
        End Function
        ''' <summary>
        ''' Adds the item and returns its index. On a sorted combo box that index is the item's
        ''' sorted position rather than the last index, and adding Nothing raises
        ''' ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal target As Object, ByVal value As Object) As Integer
            Return CType(target, ComboBox.ObjectCollection).Add(value)
        End Function
        ''' <summary>
        ''' Advances the enumerator and returns False once the rows are exhausted. A table with zero
        ''' rows returns False on the first call.
        ''' </summary>
        Friend Shared Function osi(ByVal target As Object) As Boolean
            Return CType(target, System.Collections.IEnumerator).MoveNext()
        End Function
        ''' <summary>
        ''' Same as osc. It accepts any IDisposable, so it can release an enumerator, adapter or
        ''' table once the caller has finished with it.
        ''' </summary>
        Friend Shared Sub osj(ByVal target As Object)
            CType(target, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' Reads the X coordinate in parent client coordinates. It pairs with qfi for horizontal
        ''' moves.
        ''' </summary>
        Friend Shared Function osk(ByVal target As Object) As Integer
            Return CType(target, Control).Left
        End Function
        ''' <summary>
        ''' Setting Left moves the control without changing its width. For example, reading 120
        ''' through osk and writing back 120 - 20 = 100 shifts it 20 pixels left.
        ''' </summary>
        Friend Shared Sub qfi(ByVal target As Object, ByVal value As Integer)
            CType(target, Control).Left = value
        End Sub
        ''' <summary>
        ''' Returns -1, 0 or 1 as StrComp does. With textCompare True the comparison ignores case,
        ''' so "abc" and "ABC" give 0. With it False, code-unit order applies: "a" (97) is greater
        ''' than "A" (65), so the result is 1.
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            If textCompare Then
                Return StrComp(first, second, CompareMethod.Text)
            End If
            Return StrComp(first, second, CompareMethod.Binary)
        End Function
        ''' <summary>
        ''' Same effect as pip and piu. Any of these Visible setters can show or hide a control.
        ''' </summary>
        Friend Shared Sub pju(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        Friend Shared Sub pjv(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Visible = value
        End Sub
        ''' <summary>
        ''' Disabling a container also disables every child inside it, and a disabled control cannot
        ''' receive focus or input.
        ''' </summary>
        Friend Shared Sub pjw(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Enabled = value
        End Sub
        Friend Shared Sub pjx(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).Enabled = value
        End Sub
        ''' <summary>
        ''' This Ћ overload is chosen for an EventHandler argument. Each call adds another
        ''' subscription, and no routine in this class removes one, so attaching the same handler
        ''' twice makes it run twice per event.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        ''' <summary>
        ''' Enter fires when the control becomes the active control, whether through the mouse, the
        ''' Tab key or code.
        ''' </summary>
        Friend Shared Sub qoh(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        ''' <summary>
        ''' Leave fires when focus moves off the control, before its Validating and Validated
        ''' events.
        ''' </summary>
        Friend Shared Sub qoi(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        ''' <summary>
        ''' KeyPress fires only for keys that produce a character, not for arrows or function keys.
        ''' A handler that sets e.Handled to True stops the character from reaching the control.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        ''' <summary>
        ''' TextChanged is raised for Text assigned in code as well as for typing, so a handler that
        ''' itself sets Text triggers the event again.
        ''' </summary>
        Friend Shared Sub qoj(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).TextChanged, value
        End Sub
        ''' <summary>
        ''' ImeMode controls the input method editor for this control. For example, ImeMode.Disable
        ''' turns off IME input while the control has focus.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As ImeMode)
            CType(target, Control).ImeMode = value
        End Sub
        ''' <summary>
        ''' Enter handlers run each time the control is entered, so any work they do repeats on
        ''' every visit.
        ''' </summary>
        Friend Shared Sub qok(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qol(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        ''' <summary>
        ''' Paired with the Enter routines, the Leave handler can undo whatever an Enter handler set
        ''' up, since the two always come in Enter-then-Leave order for one focus visit.
        ''' </summary>
        Friend Shared Sub qom(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        ''' <summary>
        ''' Same as the KeyPress Ћ overload, under a separate name. Setting e.Handled in the handler
        ''' suppresses the typed character.
        ''' </summary>
        Friend Shared Sub qqe(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        Friend Shared Sub qon(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).TextChanged, value
        End Sub
        ''' <summary>
        ''' Same as the ImeMode Ћ overload. The value applies only to the control passed as the
        ''' target.
        ''' </summary>
        Friend Shared Sub qqq(ByVal target As Object, ByVal value As ImeMode)
            CType(target, Control).ImeMode = value
        End Sub
        ''' <summary>
        ''' Attaches another Enter handler. Two Enter routines aimed at one control give it two
        ''' handlers, which run in the order they were added.
        ''' </summary>
        Friend Shared Sub qoo(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qop(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qoq(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        Friend Shared Sub qqf(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        Friend Shared Sub qor(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).TextChanged, value
        End Sub
        Friend Shared Sub qqr(ByVal target As Object, ByVal value As ImeMode)
            CType(target, Control).ImeMode = value
        End Sub
        ''' <summary>
        ''' Another Enter attachment. The handler receives the control as sender, so one handler can
        ''' serve several controls.
        ''' </summary>
        Friend Shared Sub qos(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qot(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qou(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        Friend Shared Sub qqg(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        ''' <summary>
        ''' TextChanged also fires when a handler clears or replaces the text, so handlers attached
        ''' here should tolerate being re-entered.
        ''' </summary>
        Friend Shared Sub qov(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).TextChanged, value
        End Sub
        Friend Shared Sub qqs(ByVal target As Object, ByVal value As ImeMode)
            CType(target, Control).ImeMode = value
        End Sub
        Friend Shared Sub qow(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qox(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qoy(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        ''' <summary>
        ''' Another KeyPress attachment. The typed character is in e.KeyChar; a control with several
        ''' KeyPress handlers runs all of them, and any one may set e.Handled.
        ''' </summary>
        Friend Shared Sub qqh(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        Friend Shared Sub qoz(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qpa(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qpb(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        Friend Shared Sub qqi(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        Friend Shared Sub qpc(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).TextChanged, value
        End Sub
        ''' <summary>
        ''' Same ImeMode setter as qqq. The ImeMode value passed in is applied unchanged.
        ''' </summary>
        Friend Shared Sub qqt(ByVal target As Object, ByVal value As ImeMode)
            CType(target, Control).ImeMode = value
        End Sub
        Friend Shared Sub qpd(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        Friend Shared Sub qpe(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
        ''' <summary>
        ''' Another Leave attachment. Focus has already begun moving away when it fires, so the next
        ''' control's Enter follows.
        ''' </summary>
        Friend Shared Sub qpf(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Leave, value
        End Sub
        Friend Shared Sub qqj(ByVal target As Object, ByVal value As KeyPressEventHandler)
            AddHandler CType(target, Control).KeyPress, value
        End Sub
        ''' <summary>
        ''' Attaches one more Enter handler, following the same duplicate-subscription rule as the
        ''' other Enter routines.
        ''' </summary>
        Friend Shared Sub qpg(ByVal target As Object, ByVal value As EventHandler)
            AddHandler CType(target, Control).Enter, value
        End Sub
    End Class
End Class
