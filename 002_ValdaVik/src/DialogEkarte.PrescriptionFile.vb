' Holds one part of a Windows Forms dialog class; its nested class Л gathers shared helpers that
' build and configure the dialog's controls. Most helpers take the target as Object, cast it with
' CType to a specific WinForms type and set a single property. A wrong target type therefore fails
' at run time with InvalidCastException, and Nothing fails with NullReferenceException. Children
' are nested in two steps: a getter returns a control's ControlCollection, then a separate add
' helper takes that collection and the child. Parameterless functions supply colors for the color
' setters, and the ResumeLayout, PerformLayout and EndInit helpers close the suspend and begin
' brackets WinForms expects around bulk property changes.
Partial Class DialogEkartePrescriptionFile
    Inherits System.Windows.Forms.Form

    Partial Friend Class Л
        ''' <summary>
        ''' One of five overloads named Ћ, which VB tells apart by the static type of the second
        ''' argument. This one casts to Label, so any other control type throws. The alignment is
        ''' only visible when the label's box is larger than its text, which in practice means
        ''' AutoSize must be False.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = b
        End Sub
        ''' <summary>
        ''' Hiding a container also hides its children. While the parent is hidden, a child's
        ''' Visible reads False even if it was set True here, and it reappears when the parent is
        ''' shown again.
        ''' </summary>
        Friend Shared Sub bzzq(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        ''' <summary>
        ''' Returns the control's live child collection, not a snapshot. Pass it as the first
        ''' argument of cado, which expects a ControlCollection, to nest a child under a.
        ''' </summary>
        Friend Shared Function bzsl(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' ControlCollection.Add appends b and makes the collection's owner its Parent. A control
        ''' that already sits in another parent's collection is moved out of it. Because a is typed
        ''' Object, passing the parent control itself instead of its Controls collection throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub cado(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same getter role as bzsl. Its result is meant as the first argument of the add helper
        ''' that follows, cadp.
        ''' </summary>
        Friend Shared Function bzsm(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same add step as cado. Its first argument must be the collection returned by a getter
        ''' such as bzsm, not the parent control.
        ''' </summary>
        Friend Shared Sub cadp(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Getter half of another collection pair; feed its result to cadq.
        ''' </summary>
        Friend Shared Function bzsn(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadq(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Getter half of another collection pair; feed its result to cadr.
        ''' </summary>
        Friend Shared Function bzso(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadr(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area, not from the screen.
        ''' For example, Point(12, 40) places the control 12 pixels right of and 40 pixels below the
        ''' parent's client origin.
        ''' </summary>
        Friend Shared Sub caey(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' The control's Name is the key used by ControlCollection lookups by string and by Find.
        ''' Those lookups compare names case-insensitively and return the first match, so a repeated
        ''' name hides later controls from key lookups.
        ''' </summary>
        Friend Shared Sub cagl(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' Sets the outer size, including any border. On a label whose AutoSize is True, the label
        ''' resizes itself to fit its text, so a size set here does not hold.
        ''' </summary>
        Friend Shared Sub cale(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' TabIndex orders focus only among siblings in the same container. A container's own index
        ''' decides when Tab enters it, and the children's indexes decide the order inside it.
        ''' </summary>
        Friend Shared Sub camm(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to GroupBox rather than Control, so only a group box is accepted. Any other
        ''' control throws InvalidCastException even though Control also has a TabStop property.
        ''' </summary>
        Friend Shared Sub bzzr(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' A group box draws its Text as a caption set into the top border of its frame.
        ''' </summary>
        Friend Shared Sub cagm(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.GroupBox).Text = b
        End Sub
        ''' <summary>
        ''' When True, the label sizes itself to its text, and Size and TextAlign assignments lose
        ''' their visible effect.
        ''' </summary>
        Friend Shared Sub bzzs(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute only matters when this parameter is marshaled to unmanaged code.
        ''' An ordinary managed call passes the Font reference to the Control.Font setter.
        ''' </summary>
        Friend Shared Sub caoe(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Same Location assignment as caey; the coordinates are relative to whatever parent the
        ''' control ends up in.
        ''' </summary>
        Friend Shared Sub caez(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagn(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calf(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camn(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Label.Text; with AutoSize True, changing the text also changes the label's size, which
        ''' can push it over neighbouring controls placed by fixed Location.
        ''' </summary>
        Friend Shared Sub cago(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub bzzt(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Font is an ambient property: controls that never set their own Font take their parent's.
        ''' Setting it on a container therefore also restyles its children.
        ''' </summary>
        Friend Shared Sub caof(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub cafa(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagp(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calg(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camo(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cagq(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, so buttons, check boxes and radio buttons are accepted. When True,
        ''' the button grows to fit its text and font instead of keeping the size given to calh.
        ''' </summary>
        Friend Shared Sub bzzu(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub caog(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub cafb(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagr(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calh(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camp(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Casts to RadioButton, unlike the neighbouring ButtonBase helpers, so only a radio button
        ''' is accepted here.
        ''' </summary>
        Friend Shared Sub bzzv(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        ''' <summary>
        ''' ButtonBase.Text is the caption drawn beside a radio button or on a button face.
        ''' </summary>
        Friend Shared Sub cags(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub bzzw(ByVal a As Object, ByVal b As Boolean)
            ' When True, the visual-style theme paints the button background and any BackColor set
            ' on it is not shown. Set it False if a custom BackColor must appear.
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        Friend Shared Sub bzzx(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub caoh(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub cafc(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagt(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub cali(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camq(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub bzzy(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub cagu(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub bzzz(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Anchor keeps fixed distances to the chosen parent edges when the parent resizes. For
        ''' example, a control 100 pixels wide anchored Left and Right inside a parent that grows
        ''' from 400 to 500 pixels becomes 200 pixels wide.
        ''' </summary>
        Friend Shared Sub cabn(ByVal a As Object, ByVal b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        ''' <summary>
        ''' Getter half of another collection pair; cads takes its result as the collection to add
        ''' to.
        ''' </summary>
        Friend Shared Function bzsp(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cads(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub cafd(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagv(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calj(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' Returns the fixed color White, which does not follow the user's system theme. caby, cabz
        ''' and cacg return the same value.
        ''' </summary>
        Friend Shared Function cabx() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        Friend Shared Function caby() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Another TabIndex setter; indexes only compete with siblings that share the same parent.
        ''' </summary>
        Friend Shared Sub camr(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Anchor assignment as cabn. Anchoring only Top and Left keeps a control in place
        ''' when the parent resizes, while Bottom or Right makes it follow that edge.
        ''' </summary>
        Friend Shared Sub cabo(ByVal a As Object, ByVal b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        Friend Shared Function cabz() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' BackColor is ambient, so children that do not set their own take this color from the
        ''' parent. Combine it with a color function such as cabz for the value.
        ''' </summary>
        Friend Shared Sub cacy(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        ''' <summary>
        ''' Start of a run of getter and add pairs, bzsq with cadt through bzst with cadw. Each
        ''' getter's result is the first argument of its partner.
        ''' </summary>
        Friend Shared Function bzsq(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadt(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzsr(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadu(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzss(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadv(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzst(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadw(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub cafe(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagw(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calk(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub cams(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Label AutoSize again; with True, the label is sized by its text, so the size later given
        ''' to [call] is not kept.
        ''' </summary>
        Friend Shared Sub caaa(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Sets a font whose size and style drive the label's auto-size measurement. With AutoSize
        ''' True, a larger font makes the label bigger.
        ''' </summary>
        Friend Shared Sub caoi(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Returns the fixed color Tomato, which cacz uses as a text color. cacd, cace and cacf
        ''' return the same value.
        ''' </summary>
        Friend Shared Function caca() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' ForeColor is ambient like BackColor, so children of this control without their own
        ''' ForeColor also draw their text in this color.
        ''' </summary>
        Friend Shared Sub cacz(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub caff(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagx(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' The name is written in brackets because Call is a reserved word in VB; the brackets make
        ''' it an ordinary identifier and must stay wherever it is called.
        ''' </summary>
        Friend Shared Sub [call](ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camt(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cagy(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Same Label cast and TextAlign assignment as the ContentAlignment overload of Ћ. It only
        ''' has a visible effect when the label is not auto-sized.
        ''' </summary>
        Friend Shared Sub caoo(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = b
        End Sub
        ''' <summary>
        ''' Visible False keeps the control in its parent's collection and layout while hiding it;
        ''' it still holds its TabIndex slot but cannot take focus.
        ''' </summary>
        Friend Shared Sub caab(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Friend Shared Sub cabp(ByVal a As Object, ByVal b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        ''' <summary>
        ''' Returns SystemColors.ControlLight, which is read from the current system theme. Unlike
        ''' the fixed colors from cabx or caca, its value can differ between machines.
        ''' </summary>
        Friend Shared Function cacb() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function
        ''' <summary>
        ''' BackColor setter paired with cacb; because BackColor is ambient, a panel colored here
        ''' also colors children that do not set their own.
        ''' </summary>
        Friend Shared Sub cada(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = b
        End Sub
        ''' <summary>
        ''' Casts to Panel, so only panels and types derived from Panel are accepted. BorderStyle
        ''' draws a frame inside the panel's bounds, which slightly reduces the client area its
        ''' children get.
        ''' </summary>
        Friend Shared Sub caoc(ByVal a As Object, ByVal b As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Panel).BorderStyle = b
        End Sub
        ''' <summary>
        ''' Getter half of another collection pair; its result is the first argument of cadx.
        ''' </summary>
        Friend Shared Function bzsu(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadx(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub cafg(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cagz(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calm(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camu(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Returns the fixed color Red, used as a foreground color by cadb.
        ''' </summary>
        Friend Shared Function cacc() As System.Drawing.Color
            Return System.Drawing.Color.Red
        End Function
        Friend Shared Sub cadb(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub cafh(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Padding overload of Ћ. Margin is honored by containers that arrange children
        ''' automatically and by designer snaplines; a control placed purely by Location is not
        ''' moved by it.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = b
        End Sub
        Friend Shared Sub caha(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub caln(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camv(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Sets Label.Text; the cast rejects any control that is not a Label, even though every
        ''' Control has a Text property.
        ''' </summary>
        Friend Shared Sub cahb(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Start of a run of getter and add pairs, bzsv with cady through bzsz with caec. Each
        ''' getter's result is the first argument of its partner.
        ''' </summary>
        Friend Shared Function bzsv(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cady(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzsw(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cadz(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzsx(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caea(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzsy(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caeb(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzsz(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caec(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub cafi(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahc(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calo(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camw(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' GroupBox-only TabStop setter, the same as bzzr; any other control type throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub caac(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' Caption for a second group box frame, drawn into the frame's top border like cagm's.
        ''' </summary>
        Friend Shared Sub cahd(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.GroupBox).Text = b
        End Sub
        Friend Shared Sub caad(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub caoj(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub cafj(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahe(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calp(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camx(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahf(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' When True, the label ignores the size given by calq and sizes itself to its text and
        ''' font.
        ''' </summary>
        Friend Shared Sub caae(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub caok(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub cafk(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahg(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calq(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camy(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahh(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' ButtonBase AutoSize, so the button's width follows its caption length instead of the
        ''' size set through calr.
        ''' </summary>
        Friend Shared Sub caaf(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub cafl(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahi(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calr(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub camz(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' RadioButton-only TabStop setter; passing a check box or plain button throws even though
        ''' they share ButtonBase.
        ''' </summary>
        Friend Shared Sub caag(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub cahj(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' As with bzzw, True lets the theme paint the background and hides any BackColor set on
        ''' this button.
        ''' </summary>
        Friend Shared Sub caah(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        Friend Shared Sub caai(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub cafm(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahk(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub cals(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub cana(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub caaj(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub cahl(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub caak(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        Friend Shared Sub caal(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub cafn(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahm(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calt(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub canb(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub caam(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub cahn(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub caan(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' AutoSize for a label whose ForeColor comes from cadc; auto-sizing follows the text, so
        ''' long text is not clipped.
        ''' </summary>
        Friend Shared Sub caao(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub caol(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Returns the fixed color Tomato again, for the ForeColor setter cadc.
        ''' </summary>
        Friend Shared Function cacd() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub cadc(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub cafo(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub caho(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calu(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub canc(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Label.Text for a label styled with the Tomato foreground; with AutoSize True the label's
        ''' size tracks this text.
        ''' </summary>
        Friend Shared Sub cahp(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Visible False hides this control from the start; it stays in its parent's collection and
        ''' appears when Visible is set True again.
        ''' </summary>
        Friend Shared Sub caap(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Friend Shared Sub caaq(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Returns fixed Tomato once more, for cadd.
        ''' </summary>
        Friend Shared Function cace() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub cadd(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub cafp(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahq(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calv(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub cand(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahr(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub caar(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Returns fixed Tomato once more, for cade.
        ''' </summary>
        Friend Shared Function cacf() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        Friend Shared Sub cade(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).ForeColor = b
        End Sub
        Friend Shared Sub cafq(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahs(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calw(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub cane(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Label.Text; changing it at run time with AutoSize True re-measures the label from its
        ''' current font.
        ''' </summary>
        Friend Shared Sub caht(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub caas(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub cafr(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahu(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calx(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub canf(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahv(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Location setter with no font or color helper near it; the coordinates are again relative
        ''' to the parent's client area.
        ''' </summary>
        Friend Shared Sub cafs(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahw(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub caly(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub cang(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahx(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub caat(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Font setter; an explicit font on a label overrides the ambient font it would otherwise
        ''' take from its parent.
        ''' </summary>
        Friend Shared Sub caom(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub caft(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub cahy(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub calz(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub canh(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub cahz(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' AutoScaleMode overload of Ћ, cast to ContainerControl, which Form derives from. The mode
        ''' decides whether child bounds are rescaled by font size or by DPI when the form loads on
        ''' a differently configured system.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.AutoScaleMode)
            CType(a, System.Windows.Forms.ContainerControl).AutoScaleMode = b
        End Sub
        ''' <summary>
        ''' Returns fixed White, meant as the form background for cadf.
        ''' </summary>
        Friend Shared Function cacg() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Casts to Form rather than Control, so only a form is accepted. As an ambient property,
        ''' the form's BackColor also shows through children that do not set their own.
        ''' </summary>
        Friend Shared Sub cadf(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Form).BackColor = b
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders, so the form's outer Size comes out larger
        ''' by the frame thickness of the chosen border style.
        ''' </summary>
        Friend Shared Sub cama(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Form).ClientSize = b
        End Sub
        ''' <summary>
        ''' With ControlBox False, the title bar shows no system menu and no minimize, maximize or
        ''' close buttons, whatever MaximizeBox and MinimizeBox hold.
        ''' </summary>
        Friend Shared Sub caau(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).ControlBox = b
        End Sub
        ''' <summary>
        ''' Start of a run of getter and add pairs, bzta with caed through bztj with caem. Each
        ''' getter's result is the first argument of its partner.
        ''' </summary>
        Friend Shared Function bzta(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caed(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztb(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caee(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztc(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caef(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztd(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caeg(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzte(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caeh(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztf(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caei(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztg(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caej(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzth(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caek(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bzti(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub cael(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function bztj(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub caem(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' A font set on the form is ambient, so every child that has not been given its own font
        ''' through another helper inherits it.
        ''' </summary>
        Friend Shared Sub caon(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' FormBorderStyle overload of Ћ, cast to Form. Fixed styles stop the user resizing the
        ''' window, which makes the Anchor settings matter only for programmatic resizing.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.FormBorderStyle)
            CType(a, System.Windows.Forms.Form).FormBorderStyle = b
        End Sub
        ''' <summary>
        ''' MaximizeBox only shows when ControlBox is True and the border style draws a title bar
        ''' that offers the button.
        ''' </summary>
        Friend Shared Sub caav(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).MaximizeBox = b
        End Sub
        ''' <summary>
        ''' MinimizeBox follows the same rule as MaximizeBox: it is hidden when ControlBox is False.
        ''' </summary>
        Friend Shared Sub caaw(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).MinimizeBox = b
        End Sub
        ''' <summary>
        ''' Sets Name on whatever control or form is passed, through the Control cast.
        ''' </summary>
        Friend Shared Sub caia(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' False keeps the form from getting its own taskbar button.
        ''' </summary>
        Friend Shared Sub caax(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).ShowInTaskbar = b
        End Sub
        ''' <summary>
        ''' FormStartPosition overload of Ћ. StartPosition is applied when the form is first shown,
        ''' so setting it on a form that is already open does not move it.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.FormStartPosition)
            CType(a, System.Windows.Forms.Form).StartPosition = b
        End Sub
        ''' <summary>
        ''' Casts to Form; Text becomes the caption in the window's title bar.
        ''' </summary>
        Friend Shared Sub caib(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Form).Text = b
        End Sub
        ''' <summary>
        ''' Ends a layout suspension on a: True runs any pending layout immediately, while False
        ''' only re-enables layout. It needs an earlier SuspendLayout on the same control to be
        ''' balanced.
        ''' </summary>
        Friend Shared Sub caay(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Casts to the ISupportInitialize interface, so a is not required to be a control, but it
        ''' must implement that interface. It ends the batch initialization started by that object's
        ''' BeginInit.
        ''' </summary>
        Friend Shared Sub bztk(ByVal a As Object)
            CType(a, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as caay, applied to a different control.
        ''' </summary>
        Friend Shared Sub caaz(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Another ResumeLayout; inner containers are usually resumed before their parents so the
        ''' parent lays out children that are already final.
        ''' </summary>
        Friend Shared Sub caba(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Another ResumeLayout; with False, layout stays pending until something such as
        ''' PerformLayout triggers it.
        ''' </summary>
        Friend Shared Sub cabb(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' PerformLayout forces a layout pass now, which applies anchors, docking and auto-sizing
        ''' left pending by ResumeLayout(False).
        ''' </summary>
        Friend Shared Sub bztl(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Another ResumeLayout, with the same True or False behavior as caay.
        ''' </summary>
        Friend Shared Sub cabc(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Last ResumeLayout helper; it balances a SuspendLayout on its own control, so calling it
        ''' without one leaves the suspend count unbalanced.
        ''' </summary>
        Friend Shared Sub cabd(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
    End Class
End Class
