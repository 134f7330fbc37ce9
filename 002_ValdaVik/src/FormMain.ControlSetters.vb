' Shared one-line helpers that each take a target typed as Object, cast it to a Windows Forms or
' resource type, and then set one property, read one collection or fetch one resource. Because
' every target parameter is Object, type errors appear only at run time: a mismatched argument
' throws InvalidCastException, and Nothing throws NullReferenceException when the property is
' accessed. The GetControlsN and AddControlN helpers work in pairs. The caller first gets a
' container's live Controls collection and then passes that collection, not the container, to the
' matching AddControlN. The numbered variants that share a prefix have identical bodies, so any
' one of them can stand in for another, and each does only what its single line shows. The helpers
' run in layout order: per-control font, location, name, size, tab index and text, then container
' wiring, then form-wide settings such as scale mode, client size, border, icon and maximize box.
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Partial Friend Class ControlSetters
        ''' <summary>
        ''' Casts b to Control and assigns the font. The MarshalAs attribute only affects how this
        ''' parameter is marshaled across a COM interop boundary and plays no part in a plain
        ''' managed call. Assigning Nothing makes the control fall back to its parent's ambient
        ''' font.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            ' CType on an Object returns Nothing for a Nothing argument, so the Font access then
            ' throws NullReferenceException; a non-Control argument throws InvalidCastException
            ' before any assignment happens.
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area, so Point(12, 30)
        ''' puts the control 12 pixels right of and 30 pixels below that corner.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Name is the key that ControlCollection uses for string lookups such as Controls("x"),
        ''' IndexOfKey and Find. Duplicate names are not rejected, and key lookups return the first
        ''' match.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Sets Width and Height together; if the same label later gets AutoSize True, its size is
        ''' recomputed from its text and font and this value is replaced.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' TabIndex orders focus among siblings of the same parent only; controls with equal values
        ''' fall back to z-order, and a negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' The cast targets Label specifically, so passing a Button throws InvalidCastException
        ''' even though Button also has a Text property; use SetButtonText for buttons.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Returns the container's live collection, not a snapshot, so controls added through
        ''' AddControl1 show up immediately in b's children.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' b must be the collection returned by a GetControls helper, not the container itself, or
        ''' the cast fails. Add makes the collection's owner the parent of c, first removing c from
        ''' any previous parent; adding a top-level Form throws ArgumentException.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl2.
        ''' </summary>
        Friend Shared Function GetControls2(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Add appends to the end of the collection, and lower indexes draw on top: if A is added
        ''' before B, A has index 0 and covers B where they overlap.
        ''' </summary>
        Friend Shared Sub AddControl2(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl3.
        ''' </summary>
        Friend Shared Function GetControls3(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1; call order among the AddControl helpers decides sibling
        ''' z-order.
        ''' </summary>
        Friend Shared Sub AddControl3(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl4.
        ''' </summary>
        Friend Shared Function GetControls4(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1; a Nothing c is ignored by ControlCollection.Add, while a
        ''' Nothing b fails at the call.
        ''' </summary>
        Friend Shared Sub AddControl4(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetFont1; the marshaling attribute again applies only across interop.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1; the coordinates are relative to whichever parent the control
        ''' ends up in, so a control moved to another container keeps its numbers but lands
        ''' elsewhere on screen.
        ''' </summary>
        Friend Shared Sub SetLocation2(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName2(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize2(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1; values only need to be unique in practice among siblings that
        ''' share a parent.
        ''' </summary>
        Friend Shared Sub SetTabIndex2(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to GroupBox rather than Control, so any other control type throws
        ''' InvalidCastException even though every Control has TabStop; SetTabStop1 accepts any
        ''' control.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop1(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' False hides the control and all of its children. The control stays in its parent's
        ''' Controls collection and keeps its TabIndex, but tab navigation skips it while it is
        ''' hidden.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Setting Anchor resets Dock to None. With Top Or Right, widening the parent by 100 pixels
        ''' moves the control 100 pixels right while its top stays fixed.
        ''' </summary>
        Friend Shared Sub SetAnchor1(ByVal b As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(b, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Three-argument FromArgb yields an opaque color with alpha 255. Each component must be 0
        ''' to 255, so (256, 0, 0) throws ArgumentException.
        ''' </summary>
        Friend Shared Function ColorFromRgb1(ByVal b As Integer, ByVal c As Integer, ByVal d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function
        ''' <summary>
        ''' Control.BackColor rejects a color with alpha below 255 unless the control supports
        ''' transparent backgrounds; values from ColorFromRgb1 are always opaque, so they pass that
        ''' check.
        ''' </summary>
        Friend Shared Sub SetBackColor1(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).BackColor = c
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl5.
        ''' </summary>
        Friend Shared Function GetControls5(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl5(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont3(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation3(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName3(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize3(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex3(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' True makes the label size itself to its text, font and padding, overriding any earlier
        ''' Size. Later text or font changes resize it again, so a Size call made before or after
        ''' AutoSize True does not last.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Named color: Color.White.Equals(Color.FromArgb(255, 255, 255)) is False even though both
        ''' give the same ToArgb value, so compare colors with ToArgb.
        ''' </summary>
        Friend Shared Function GetWhite1() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' ForeColor is an ambient property, so children that never set their own ForeColor draw
        ''' with the value set here on their parent.
        ''' </summary>
        Friend Shared Sub SetForeColor1(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation4(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName4(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Padding is space inside the control's edge; an auto-sized label adds it to its computed
        ''' size, so Padding(5) makes the label 10 pixels wider and 10 pixels taller than its text.
        ''' </summary>
        Friend Shared Sub SetPadding1(ByVal b As Object, ByVal c As System.Windows.Forms.Padding)
            CType(b, System.Windows.Forms.Control).Padding = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1; for an auto-sized label this value is superseded.
        ''' </summary>
        Friend Shared Sub SetSize4(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex4(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1; with AutoSize True, each new text also resizes the label.
        ''' </summary>
        Friend Shared Sub SetLabelText2(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize2(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont4(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation5(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName5(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize5(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex5(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText3(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont5(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation6(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName6(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize6(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex6(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, so Button, CheckBox and RadioButton are all accepted. With
        ''' UseMnemonic on, an ampersand marks the access key and a doubled ampersand shows one
        ''' literal ampersand.
        ''' </summary>
        Friend Shared Sub SetButtonText1(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' True makes the button paint its background from the current visual style when visual
        ''' styles are enabled, and in that case BackColor is not used.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize3(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont6(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation7(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName7(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize7(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex7(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText4(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation8(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName8(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize8(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex8(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Casts to Control, so any control works. False removes the control from Tab key
        ''' navigation, but a click or a Focus call can still give it focus.
        ''' </summary>
        Friend Shared Sub SetTabStop1(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).TabStop = c
        End Sub
        ''' <summary>
        ''' Same body as SetUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as ColorFromRgb1, with the same 0 to 255 range check on each component.
        ''' </summary>
        Friend Shared Function ColorFromRgb2(ByVal b As Integer, ByVal c As Integer, ByVal d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function
        ''' <summary>
        ''' Same body as SetBackColor1.
        ''' </summary>
        Friend Shared Sub SetBackColor2(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).BackColor = c
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl6.
        ''' </summary>
        Friend Shared Function GetControls6(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl6(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl7.
        ''' </summary>
        Friend Shared Function GetControls7(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl7(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl8.
        ''' </summary>
        Friend Shared Function GetControls8(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl8(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl9.
        ''' </summary>
        Friend Shared Function GetControls9(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl9(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl10.
        ''' </summary>
        Friend Shared Function GetControls10(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl10(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl11.
        ''' </summary>
        Friend Shared Function GetControls11(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl11(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont7(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation9(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName9(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize9(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex9(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetGroupBoxTabStop1, with the same GroupBox-only cast.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop2(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' Same body as SetAnchor1; a control's default anchor is Top Or Left, so assigning that
        ''' value leaves the layout as it was.
        ''' </summary>
        Friend Shared Sub SetAnchor2(ByVal b As Object, ByVal c As System.Windows.Forms.AnchorStyles)
            CType(b, System.Windows.Forms.Control).Anchor = c
        End Sub
        ''' <summary>
        ''' Same body as ColorFromRgb1.
        ''' </summary>
        Friend Shared Function ColorFromRgb3(ByVal b As Integer, ByVal c As Integer, ByVal d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function
        ''' <summary>
        ''' Same body as SetBackColor1.
        ''' </summary>
        Friend Shared Sub SetBackColor3(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).BackColor = c
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl12.
        ''' </summary>
        Friend Shared Function GetControls12(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl12(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont8(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation10(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName10(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize10(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex10(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize4(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as GetWhite1; it returns the same named color.
        ''' </summary>
        Friend Shared Function GetWhite2() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Same body as SetForeColor1.
        ''' </summary>
        Friend Shared Sub SetForeColor2(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation11(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName11(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetPadding1; the padding widens an auto-sized label in the same way.
        ''' </summary>
        Friend Shared Sub SetPadding2(ByVal b As Object, ByVal c As System.Windows.Forms.Padding)
            CType(b, System.Windows.Forms.Control).Padding = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize11(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex11(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText5(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize5(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont9(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Returns a named known color; like White, it is not Equals to an unnamed FromArgb color
        ''' with the same components.
        ''' </summary>
        Friend Shared Function GetTomato() As System.Drawing.Color
            Return System.Drawing.Color.Tomato
        End Function
        ''' <summary>
        ''' Same body as SetForeColor1.
        ''' </summary>
        Friend Shared Sub SetForeColor3(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation12(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName12(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize12(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex12(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText6(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize6(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont10(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation13(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName13(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize13(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex13(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText7(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont11(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation14(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName14(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize14(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex14(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetButtonText1; the ButtonBase cast again rejects a Label.
        ''' </summary>
        Friend Shared Sub SetButtonText2(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize7(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont12(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation15(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName15(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize15(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex15(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText8(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetFont1.
        ''' </summary>
        Friend Shared Sub SetFont13(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' A SystemColors value is a system color: IsSystemColor is True, and ToArgb resolves it
        ''' from the user's current settings each time, so it follows theme changes.
        ''' </summary>
        Friend Shared Function GetControlTextColor() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlText
        End Function
        ''' <summary>
        ''' Same body as SetForeColor1; it takes either a fixed or a system color.
        ''' </summary>
        Friend Shared Sub SetForeColor4(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation16(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName16(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize16(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex16(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText9(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' TextAlign positions the text inside the label's bounds, so its effect shows only when
        ''' the label is larger than its text, for example with AutoSize False and a fixed Size.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign1(ByVal b As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(b, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize8(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Label).AutoSize = c
        End Sub
        ''' <summary>
        ''' Returns the named color Red; Color.Red.Equals(Color.FromArgb(255, 0, 0)) is False,
        ''' although their ToArgb values match.
        ''' </summary>
        Friend Shared Function GetRed() As System.Drawing.Color
            Return System.Drawing.Color.Red
        End Function
        ''' <summary>
        ''' Same body as SetForeColor1.
        ''' </summary>
        Friend Shared Sub SetForeColor5(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Control).ForeColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation17(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName17(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize17(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex17(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText10(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetVisible1; a hidden control still takes part in Name lookups on its
        ''' parent.
        ''' </summary>
        Friend Shared Sub SetVisible2(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation18(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName18(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize18(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex18(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText11(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign2(ByVal b As Object, ByVal c As System.Drawing.ContentAlignment)
            CType(b, System.Windows.Forms.Label).TextAlign = c
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl13.
        ''' </summary>
        Friend Shared Function GetControls13(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl13(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl14.
        ''' </summary>
        Friend Shared Function GetControls14(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl14(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl15.
        ''' </summary>
        Friend Shared Function GetControls15(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl15(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation19(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName19(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize19(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex19(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetGroupBoxTabStop1.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop3(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.GroupBox).TabStop = c
        End Sub
        ''' <summary>
        ''' Sets the caption drawn in the group box's top border; the cast rejects anything that is
        ''' not a GroupBox.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.GroupBox).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetVisible1; hiding a container hides every control added to its
        ''' collection.
        ''' </summary>
        Friend Shared Sub SetVisible3(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation20(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName20(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize20(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex20(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText3(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor4(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetVisible1.
        ''' </summary>
        Friend Shared Sub SetVisible4(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation21(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName21(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize21(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex21(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText4(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor5(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetVisible1.
        ''' </summary>
        Friend Shared Sub SetVisible5(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Same body as SetLocation1.
        ''' </summary>
        Friend Shared Sub SetLocation22(ByVal b As Object, ByVal c As System.Drawing.Point)
            CType(b, System.Windows.Forms.Control).Location = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1.
        ''' </summary>
        Friend Shared Sub SetName22(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' Same body as SetSize1.
        ''' </summary>
        Friend Shared Sub SetSize22(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Control).Size = c
        End Sub
        ''' <summary>
        ''' Same body as SetTabIndex1.
        ''' </summary>
        Friend Shared Sub SetTabIndex22(ByVal b As Object, ByVal c As Integer)
            CType(b, System.Windows.Forms.Control).TabIndex = c
        End Sub
        ''' <summary>
        ''' Same body as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText5(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.ButtonBase).Text = c
        End Sub
        ''' <summary>
        ''' Same body as SetUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor6(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub
        ''' <summary>
        ''' Same body as SetVisible1.
        ''' </summary>
        Friend Shared Sub SetVisible6(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Casts to ContainerControl, so a Form or UserControl is accepted. The mode (None, Font,
        ''' Dpi or Inherit) chooses what the container compares against its AutoScaleDimensions when
        ''' it scales its children.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal b As Object, ByVal c As System.Windows.Forms.AutoScaleMode)
            CType(b, System.Windows.Forms.ContainerControl).AutoScaleMode = c
        End Sub
        ''' <summary>
        ''' Same body as ColorFromRgb1; its opaque result matters because a Form does not accept a
        ''' transparent BackColor.
        ''' </summary>
        Friend Shared Function ColorFromRgb4(ByVal b As Integer, ByVal c As Integer, ByVal d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function
        ''' <summary>
        ''' Casts to Form rather than Control, so only a form is accepted; its children that never
        ''' set their own BackColor take this color as their ambient background.
        ''' </summary>
        Friend Shared Sub SetFormBackColor(ByVal b As Object, ByVal c As System.Drawing.Color)
            CType(b, System.Windows.Forms.Form).BackColor = c
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders, so setting ClientSize to 800 by 600 makes
        ''' the outer Size larger by the width of the window frame.
        ''' </summary>
        Friend Shared Sub SetClientSize(ByVal b As Object, ByVal c As System.Drawing.Size)
            CType(b, System.Windows.Forms.Form).ClientSize = c
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl16.
        ''' </summary>
        Friend Shared Function GetControls16(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl16(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl17.
        ''' </summary>
        Friend Shared Function GetControls17(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl17(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl18.
        ''' </summary>
        Friend Shared Function GetControls18(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl18(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl19.
        ''' </summary>
        Friend Shared Function GetControls19(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl19(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl20.
        ''' </summary>
        Friend Shared Function GetControls20(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl20(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl21.
        ''' </summary>
        Friend Shared Function GetControls21(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl21(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl22.
        ''' </summary>
        Friend Shared Function GetControls22(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl22(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl23.
        ''' </summary>
        Friend Shared Function GetControls23(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl23(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl24.
        ''' </summary>
        Friend Shared Function GetControls24(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl24(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl25.
        ''' </summary>
        Friend Shared Function GetControls25(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl25(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl26.
        ''' </summary>
        Friend Shared Function GetControls26(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl26(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as GetControls1; its result is meant for AddControl27.
        ''' </summary>
        Friend Shared Function GetControls27(ByVal b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same body as AddControl1; a form's top-level children are added through these same
        ''' helpers, using the form's own collection.
        ''' </summary>
        Friend Shared Sub AddControl27(ByVal b As Object, ByVal c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Same body as SetFont1. On a form this font is the ambient font for every child without
        ''' its own font, and with AutoScaleMode Font it is the measure used for scaling.
        ''' </summary>
        Friend Shared Sub SetFont14(ByVal b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' Casts to Form. Fixed border styles stop the user from resizing the form by dragging its
        ''' edges, and None removes the title bar entirely.
        ''' </summary>
        Friend Shared Sub SetFormBorderStyle(ByVal b As Object, ByVal c As System.Windows.Forms.FormBorderStyle)
            CType(b, System.Windows.Forms.Form).FormBorderStyle = c
        End Sub
        ''' <summary>
        ''' b must be a ResourceManager. GetObject returns Nothing when no resource has the name c
        ''' and throws ArgumentNullException when c is Nothing. The result is untyped, so the caller
        ''' must cast it, for example to Icon for SetFormIcon, and that cast fails if the resource
        ''' has another type.
        ''' </summary>
        Friend Shared Function GetResourceObject(ByVal b As Object, ByVal c As String) As Object
            Return CType(b, System.Resources.ResourceManager).GetObject(c)
        End Function
        ''' <summary>
        ''' Assigning Nothing leaves the form showing the default icon rather than no icon.
        ''' </summary>
        Friend Shared Sub SetFormIcon(ByVal b As Object, ByVal c As System.Drawing.Icon)
            CType(b, System.Windows.Forms.Form).Icon = c
        End Sub
        ''' <summary>
        ''' Casts to Form; Margin is outer spacing that layout containers use between a control and
        ''' its neighbours.
        ''' </summary>
        Friend Shared Sub SetFormMargin(ByVal b As Object, ByVal c As System.Windows.Forms.Padding)
            CType(b, System.Windows.Forms.Form).Margin = c
        End Sub
        ''' <summary>
        ''' False disables the title-bar maximize button; that button appears only while the form's
        ''' ControlBox is True.
        ''' </summary>
        Friend Shared Sub SetMaximizeBox(ByVal b As Object, ByVal c As Boolean)
            CType(b, System.Windows.Forms.Form).MaximizeBox = c
        End Sub
        ''' <summary>
        ''' Same body as SetName1; it casts to Control, so it also works for the form itself.
        ''' </summary>
        Friend Shared Sub SetName23(ByVal b As Object, ByVal c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
    End Class
End Class
