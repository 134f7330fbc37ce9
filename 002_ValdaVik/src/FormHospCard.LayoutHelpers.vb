' Shared helpers that each take a target typed as Object, cast it with CType to a Windows Forms
' type (Control, Label, Panel, GroupBox, ButtonBase, RadioButton, Form, ContainerControl or
' ISupportInitialize), then set one property or make one call on it. GetControlsN and AddControlN
' work as a pair: the first returns a parent's live child collection, and the second casts that
' collection back and adds a child to it. ResumeLayoutN, PerformLayoutN and EndInitN only finish
' work, so each expects a matching SuspendLayout or BeginInit on the same object earlier. No
' helper keeps state.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class LayoutHelpers
        ''' <summary>
        ''' TabIndex orders keyboard focus only among siblings in the same parent, so controls in
        ''' different containers may share a value without conflict. Windows Forms rejects a
        ''' negative value with ArgumentOutOfRangeException. Every SetTabIndexN in this class has
        ''' this same body.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal target As Object, ByVal value As Int32)
            ' CType on an Object does not convert. The target must already be a Control or a
            ' subclass, or InvalidCastException is thrown before anything changes. A Nothing
            ' target passes the cast and then fails with NullReferenceException at the property
            ' access.
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label text treats an ampersand as an access-key marker by default, so "A &amp;&amp; B"
        ''' is shown as "A &amp; B", and a single "&amp;x" underlines x instead of showing the
        ''' ampersand.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal target As Object, ByVal value As String)
            ' The cast is to Label, not Control, so a Panel or Button passed here throws
            ' InvalidCastException even though both have a Text property.
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' When AutoSize is True, the label computes its own size from its text and font. A Size
        ''' assigned through a SetSizeN helper is then replaced, whichever order the two calls come
        ''' in.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Location is in the parent's client coordinates, not screen coordinates. A point of (12,
        ''' 30) puts the top-left corner 12 pixels right of and 30 pixels below the parent's client
        ''' origin, and the same numbers mean a different screen spot under another parent.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is the key used by ControlCollection string lookups such as the string indexer and
        ''' Find. If two siblings get the same Name, the indexer returns only the first match in
        ''' collection order.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Size is width then height in pixels and includes any border the control draws. The
        ''' control's MinimumSize and MaximumSize, when set, clamp the assigned value.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex2(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText2(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Returns a system colour rather than a fixed RGB value, so anything painted with it
        ''' follows the Windows colour scheme in effect.
        ''' </summary>
        Friend Shared Function GetControlLightColor1() As Color
            Return SystemColors.ControlLight
        End Function
        ''' <summary>
        ''' BackColor is ambient. A child that never sets its own BackColor shows its parent's, so
        ''' setting it on a container also recolours children left at the default.
        ''' </summary>
        Friend Shared Sub SetBackColor1(ByVal target As Object, ByVal value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' On a Panel the border is drawn inside the control's bounds. With FixedSingle or Fixed3D
        ''' the client area therefore shrinks by the border width while Size stays the same.
        ''' </summary>
        Friend Shared Sub SetPanelBorderStyle1(ByVal target As Object, ByVal value As BorderStyle)
            CType(target, Panel).BorderStyle = value
        End Sub
        ''' <summary>
        ''' Returns the parent's live child collection, not a snapshot, so a child added to it
        ''' through AddControlN appears under that parent at once.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        ''' <summary>
        ''' The target must be the collection returned by GetControlsN, not the parent control
        ''' itself; passing the parent fails the cast. Adding sets the child's Parent, and a child
        ''' already held by another parent is moved out of that parent first.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal target As Object, ByVal value As Control)
            ' Add appends at the end of the collection, and index 0 is the top of the z-order. So
            ' where children overlap, one added later is drawn behind those added before it.
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' GetControls2 through GetControls17 have the same body as GetControls1, and AddControl2
        ''' through AddControl17 match AddControl1, so any pair serves any parent.
        ''' </summary>
        Friend Shared Function GetControls2(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl2(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls3(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl3(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls4(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl4(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Setting Location while the parent's layout is suspended only moves this control;
        ''' anchoring and docking of siblings are not recalculated until the parent's layout runs
        ''' again.
        ''' </summary>
        Friend Shared Sub SetLocation2(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName2(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize2(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex3(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelAutoSize2(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation3(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName3(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' Anchor distances are measured from the control's current bounds, so Size and Location
        ''' should be final before the parent is resized. Otherwise the anchored margins are taken
        ''' from the wrong values.
        ''' </summary>
        Friend Shared Sub SetSize3(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex4(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText3(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Function GetControls5(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl5(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls6(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl6(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub SetLocation4(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName4(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize4(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex5(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchor keeps a fixed distance to the named parent edges when the parent resizes. Example
        ''' with Left and Right: a control at X 10 and width 100 in a 300-pixel-wide parent has
        ''' margins 10 and 190. Widening the parent to 400 keeps both margins and makes the width
        ''' 200.
        ''' </summary>
        Friend Shared Sub SetAnchor1(ByVal target As Object, ByVal value As AnchorStyles)
            CType(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Same value as GetControlLightColor1; each call reads SystemColors again rather than
        ''' caching.
        ''' </summary>
        Friend Shared Function GetControlLightColor2() As Color
            Return SystemColors.ControlLight
        End Function
        Friend Shared Sub SetBackColor2(ByVal target As Object, ByVal value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' MarshalAs only describes how the Font would be converted across a COM interop boundary.
        ''' For an ordinary managed call like this one it has no effect, and the Font object is
        ''' assigned directly.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            ' Font is ambient like BackColor, so children without their own Font inherit this one.
            ' On a container whose AutoScaleMode is Font, a change here can also rescale the
            ' children.
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation5(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName5(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize5(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Siblings may share a TabIndex value. Focus then moves between them in their order within
        ''' the parent's Controls collection.
        ''' </summary>
        Friend Shared Sub SetTabIndex6(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText4(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' TextAlign places text within the label's bounds, so it only shows when the label is
        ''' larger than its text. With AutoSize on, the bounds hug the text and the setting has
        ''' little visible effect.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign1(ByVal target As Object, ByVal value As ContentAlignment)
            CType(target, Label).TextAlign = value
        End Sub
        ''' <summary>
        ''' Anchoring Top and Bottom stretches vertically in the same way as the Left and Right
        ''' example above. Anchoring only Right, or only Bottom, moves the control with that edge
        ''' without resizing it.
        ''' </summary>
        Friend Shared Sub SetAnchor2(ByVal target As Object, ByVal value As AnchorStyles)
            CType(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Label.BorderStyle uses the same BorderStyle enumeration as Panel.BorderStyle. Because
        ''' each cast names its own type, the Panel and Label border helpers cannot stand in for
        ''' each other.
        ''' </summary>
        Friend Shared Sub SetLabelBorderStyle1(ByVal target As Object, ByVal value As BorderStyle)
            CType(target, Label).BorderStyle = value
        End Sub
        Friend Shared Sub SetLocation6(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName6(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize6(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex only matters when TabStop is True. A control with TabStop False keeps its index
        ''' but is skipped by the Tab key.
        ''' </summary>
        Friend Shared Sub SetTabIndex7(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Function GetControls7(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl7(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls8(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl8(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub SetLocation7(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName7(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize7(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex8(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchor defaults to Top and Left. Assigning a value replaces the whole flag set rather
        ''' than adding to it, so the edges to keep must all be combined in one value.
        ''' </summary>
        Friend Shared Sub SetAnchor3(ByVal target As Object, ByVal value As AnchorStyles)
            CType(target, Control).Anchor = value
        End Sub
        Friend Shared Function GetControlLightColor3() As Color
            Return SystemColors.ControlLight
        End Function
        Friend Shared Sub SetBackColor3(ByVal target As Object, ByVal value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' Same body and attribute as SetFont1; the attribute does not change how the Font reaches
        ''' the control in a managed call.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation8(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName8(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize8(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Tab order descends into containers. A Panel or GroupBox with TabIndex 3 is entered, and
        ''' its children are visited by their own TabIndex values, before a sibling with TabIndex 4.
        ''' </summary>
        Friend Shared Sub SetTabIndex9(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText5(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' ContentAlignment combines a vertical position (Top, Middle, Bottom) with a horizontal
        ''' one (Left, Center, Right) in a single value. MiddleCenter, for example, centres the text
        ''' both ways within the label.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign2(ByVal target As Object, ByVal value As ContentAlignment)
            CType(target, Label).TextAlign = value
        End Sub
        Friend Shared Sub SetAnchor4(ByVal target As Object, ByVal value As AnchorStyles)
            CType(target, Control).Anchor = value
        End Sub
        Friend Shared Sub SetLabelBorderStyle2(ByVal target As Object, ByVal value As BorderStyle)
            CType(target, Label).BorderStyle = value
        End Sub
        Friend Shared Sub SetLocation9(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName9(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize9(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex10(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Unlike the ControlLight helpers, Color.White is a fixed ARGB value with all four
        ''' components at 255. It does not follow the system colour scheme.
        ''' </summary>
        Friend Shared Function GetWhiteColor1() As Color
            Return Color.White
        End Function
        Friend Shared Sub SetBackColor4(ByVal target As Object, ByVal value As Color)
            CType(target, Control).BackColor = value
        End Sub
        ''' <summary>
        ''' This only affects how BackgroundImage is drawn. With no BackgroundImage set, the value
        ''' is stored but nothing visible changes. Zoom keeps the image's aspect ratio, while
        ''' Stretch fills the bounds and may distort it.
        ''' </summary>
        Friend Shared Sub SetBackgroundImageLayout1(ByVal target As Object, ByVal value As ImageLayout)
            CType(target, Control).BackgroundImageLayout = value
        End Sub
        Friend Shared Sub SetPanelBorderStyle2(ByVal target As Object, ByVal value As BorderStyle)
            CType(target, Panel).BorderStyle = value
        End Sub
        Friend Shared Sub SetLocation10(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName10(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize10(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex11(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Function GetControls9(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl9(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls10(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl10(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls11(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl11(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls12(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl12(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls13(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl13(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub SetFont3(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' If the control's Dock is anything but None, the parent's layout pass places it and
        ''' overrides the Location set here.
        ''' </summary>
        Friend Shared Sub SetLocation11(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName11(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize11(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex12(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' TabStop on a GroupBox decides whether the box itself stops the Tab key. Its children
        ''' still take part in tab order through their own TabStop and TabIndex values.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop1(ByVal target As Object, ByVal value As Boolean)
            CType(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' GroupBox.Text is drawn as a caption over the top border line. The cast is to GroupBox,
        ''' so a Panel passed here fails even though a Panel also has Text.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText1(ByVal target As Object, ByVal value As String)
            CType(target, GroupBox).Text = value
        End Sub
        Friend Shared Sub SetFont4(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation12(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName12(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize12(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex13(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to ButtonBase, so this works for Button, CheckBox and RadioButton alike. An
        ''' ampersand marks an access key, so "&amp;OK" shows OK with O as its access key, and Alt+O
        ''' activates the control.
        ''' </summary>
        Friend Shared Sub SetButtonText1(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When True and visual styles are enabled, the control paints the themed background
        ''' instead of using its BackColor value.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetFont5(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation13(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName13(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize13(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex14(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetButtonText2(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Function GetControls14(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl14(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls15(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl15(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub SetFont6(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation14(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName14(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize14(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex15(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With AutoSize True the control computes its own size from its text, image and font, so a
        ''' Size set through a SetSizeN helper may be replaced.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation15(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName15(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize15(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex16(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' For radio buttons, Tab enters a group of buttons in one container and the arrow keys
        ''' move between them. TabStop decides whether this particular button is a stop for the Tab
        ''' key.
        ''' </summary>
        Friend Shared Sub SetRadioButtonTabStop1(ByVal target As Object, ByVal value As Boolean)
            CType(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetButtonText3(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetButtonAutoSize2(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation16(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName16(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize16(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex17(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetRadioButtonTabStop2(ByVal target As Object, ByVal value As Boolean)
            CType(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetButtonText4(ByVal target As Object, ByVal value As String)
            CType(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor4(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetLabelAutoSize3(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetFont7(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation17(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName17(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize17(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex18(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Control.Text stores Nothing as an empty string, so reading Text back after passing
        ''' Nothing yields "" rather than Nothing.
        ''' </summary>
        Friend Shared Sub SetLabelText6(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize4(ByVal target As Object, ByVal value As Boolean)
            CType(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetFont8(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation18(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName18(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize18(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex19(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText7(ByVal target As Object, ByVal value As String)
            CType(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' The cast is to ButtonBase. FlatStyle.System hands drawing to the operating system, which
        ''' then ignores properties such as Image. Flat and Popup are drawn by Windows Forms and
        ''' take their look from FlatAppearance.
        ''' </summary>
        Friend Shared Sub SetFlatStyle(ByVal target As Object, ByVal value As FlatStyle)
            CType(target, ButtonBase).FlatStyle = value
        End Sub
        Friend Shared Sub SetLocation19(ByVal target As Object, ByVal value As Point)
            CType(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName19(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize19(ByVal target As Object, ByVal value As Size)
            CType(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex20(ByVal target As Object, ByVal value As Int32)
            CType(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor5(ByVal target As Object, ByVal value As Boolean)
            CType(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The target must be a ContainerControl such as a Form or UserControl, or the cast fails.
        ''' Dpi scales by screen DPI against AutoScaleDimensions: a 96-DPI design shown at 144 DPI
        ''' grows by 1.5. Font scales by font size the same way, and None turns scaling off.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal target As Object, ByVal value As AutoScaleMode)
            CType(target, ContainerControl).AutoScaleMode = value
        End Sub
        Friend Shared Function GetWhiteColor2() As Color
            Return Color.White
        End Function
        ''' <summary>
        ''' This casts to Form, although BackColor is a Control property, so only a Form is
        ''' accepted. Children that keep the default BackColor inherit the colour set here.
        ''' </summary>
        Friend Shared Sub SetFormBackColor1(ByVal target As Object, ByVal value As Color)
            CType(target, Form).BackColor = value
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders. The outer Size becomes ClientSize plus
        ''' the non-client frame, whose thickness depends on FormBorderStyle.
        ''' </summary>
        Friend Shared Sub SetFormClientSize1(ByVal target As Object, ByVal value As Size)
            CType(target, Form).ClientSize = value
        End Sub
        ''' <summary>
        ''' False removes the system menu and the minimize, maximize and close buttons from the
        ''' title bar. The MaximizeBox and MinimizeBox settings then have no visible effect.
        ''' </summary>
        Friend Shared Sub SetFormControlBox1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Form).ControlBox = value
        End Sub
        Friend Shared Function GetControls16(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl16(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls17(ByVal target As Object) As Control.ControlCollection
            Return CType(target, Control).Controls
        End Function
        Friend Shared Sub AddControl17(ByVal target As Object, ByVal value As Control)
            CType(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Sub SetFont9(ByVal target As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' FixedSingle, Fixed3D and FixedDialog stop resizing by dragging the border. None removes
        ''' the frame and title bar entirely, so Text and the control box are not shown.
        ''' </summary>
        Friend Shared Sub SetFormBorderStyle(ByVal target As Object, ByVal value As FormBorderStyle)
            CType(target, Form).FormBorderStyle = value
        End Sub
        ''' <summary>
        ''' False disables the maximize button and also maximizing by double-clicking the title bar.
        ''' </summary>
        Friend Shared Sub SetFormMaximizeBox1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Form).MaximizeBox = value
        End Sub
        ''' <summary>
        ''' When both this and MaximizeBox are False, neither button is shown and only the close
        ''' button remains, provided ControlBox is True.
        ''' </summary>
        Friend Shared Sub SetFormMinimizeBox1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Form).MinimizeBox = value
        End Sub
        ''' <summary>
        ''' A Form is named through the Control cast like any other control, because Name is
        ''' declared on Control.
        ''' </summary>
        Friend Shared Sub SetName20(ByVal target As Object, ByVal value As String)
            CType(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' The start position takes effect when the form is first shown. Manual uses the Location
        ''' as given, CenterScreen centres on the current screen, and CenterParent centres over the
        ''' owner when the form is shown with ShowDialog.
        ''' </summary>
        Friend Shared Sub SetFormStartPosition(ByVal target As Object, ByVal value As FormStartPosition)
            CType(target, Form).StartPosition = value
        End Sub
        ''' <summary>
        ''' Form.Text is the title-bar caption and also the label the window shows in the taskbar.
        ''' </summary>
        Friend Shared Sub SetFormText1(ByVal target As Object, ByVal value As String)
            CType(target, Form).Text = value
        End Sub
        ''' <summary>
        ''' ResumeLayout undoes one SuspendLayout on the target, and layout stays suspended until
        ''' every SuspendLayout has been matched. With True, any pending layout runs once the count
        ''' reaches zero; with False it waits for a later PerformLayout or layout event.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' EndInit closes a batch begun by BeginInit on the same object, and the component then
        ''' applies the values set in between. The target must implement ISupportInitialize, so an
        ''' object that does not implement it fails the cast.
        ''' </summary>
        Friend Shared Sub EndInit1(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout2(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout3(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' PerformLayout forces a layout of the target's children now, even after a ResumeLayout
        ''' called with False. If layout on the target is still suspended, the request is only
        ''' recorded and runs when the suspension ends.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' ResumeLayout(False) followed by PerformLayout on the same container clears the
        ''' suspension without an immediate pass, then runs a single pass. This avoids laying out
        ''' the same children twice.
        ''' </summary>
        Friend Shared Sub ResumeLayout4(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout2(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout5(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout6(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout7(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout8(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout3(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Every EndInitN has the same body, and none checks that BeginInit was called. Keeping
        ''' each EndInit paired with an earlier BeginInit on the same object is up to the caller.
        ''' </summary>
        Friend Shared Sub EndInit2(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout9(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout10(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout11(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout4(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout12(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout13(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout5(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout14(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout6(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' ResumeLayout on a parent lays out only that parent's own children. A child container
        ''' still suspended does not arrange its own children until its own count reaches zero.
        ''' </summary>
        Friend Shared Sub ResumeLayout15(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout16(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout7(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout17(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub ResumeLayout18(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout8(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Each EndInitN call reaches the component's own EndInit implementation, so any exception
        ''' that implementation raises while applying the batched values passes straight through
        ''' this helper.
        ''' </summary>
        Friend Shared Sub EndInit3(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout19(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout9(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit4(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout20(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout10(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit5(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout21(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout11(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit6(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout22(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout12(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' A ResumeLayout helper and an EndInit helper on the same object act on separate
        ''' mechanisms. Resuming layout does not end a BeginInit batch, and ending the batch does
        ''' not resume layout.
        ''' </summary>
        Friend Shared Sub EndInit7(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout23(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout13(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit8(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout24(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout14(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit9(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout25(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout15(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit10(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        ''' <summary>
        ''' ResumeLayoutN with True and PerformLayoutN both cause a layout pass. Calling both on one
        ''' container after its count reaches zero lays it out twice, which is why the
        ''' False-then-PerformLayout pairing is used.
        ''' </summary>
        Friend Shared Sub ResumeLayout26(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout16(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit11(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout27(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout17(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit12(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout28(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout18(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit13(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout29(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' PerformLayout only lays out the target's children, not the target itself within its
        ''' parent. A container that changes size here only affects its siblings once its parent
        ''' runs a layout.
        ''' </summary>
        Friend Shared Sub PerformLayout19(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        Friend Shared Sub EndInit14(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
        Friend Shared Sub ResumeLayout30(ByVal target As Object, ByVal value As Boolean)
            CType(target, Control).ResumeLayout(value)
        End Sub
        Friend Shared Sub PerformLayout20(ByVal target As Object)
            CType(target, Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Like every helper in this class, EndInit15 returns nothing. Its only failures are the
        ''' cast exceptions and whatever the component's own EndInit raises.
        ''' </summary>
        Friend Shared Sub EndInit15(ByVal target As Object)
            CType(target, ISupportInitialize).EndInit()
        End Sub
    End Class
End Class
