' Configures Windows Forms controls through a nested set of shared one-line helpers. Each helper
' takes its target as Object, converts it with CType to the framework type that declares or
' narrows the property, and then assigns or reads one value. Placing a child takes two calls: a
' GetControls function returns a parent's live ControlCollection, and the matching AddControl
' function receives that collection as Object and calls Add on it. Members that share a stem and
' differ only in their trailing number have identical bodies and can be swapped. No helper checks
' its arguments, so a target of the wrong type throws InvalidCastException, and Nothing passes the
' cast but throws NullReferenceException when the property is touched.
Partial Public Class FormImgCategory

    Inherits System.Windows.Forms.Form

    Partial Friend Class DesignerHelpers

        ''' <summary>
        ''' Tab order is ranked per parent. TabIndex only orders obj against siblings in the same
        ''' Controls collection, so a 0 inside a group box does not compete with a 0 on the form.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal obj As Object, ByVal value As Integer)
            ' A negative value makes the Control.TabIndex setter throw
            ' ArgumentOutOfRangeException. If obj is not a Control, the cast throws
            ' InvalidCastException before that.
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to ButtonBase, not Button, so the same setter works for CheckBox and
        ''' RadioButton. An ampersand, as in "&amp;Save", underlines the next letter and makes Alt+S
        ''' activate the control.
        ''' </summary>
        Friend Shared Sub SetButtonText1(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' With True and visual styles enabled, the theme draws the button face and BackColor is
        ''' ignored. With False, BackColor shows.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' AnchorStyles is a flag set: Top 1, Bottom 2, Left 4, Right 8. Top Or Left, value 5,
        ''' keeps the control fixed at its position when the parent resizes.
        ''' </summary>
        Friend Shared Sub SetAnchor1(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute on value only matters when the call crosses COM interop. In an
        ''' ordinary managed call it has no effect.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            ' A Font set on a container becomes the ambient font of children that have no Font of
            ' their own, so setting it on a group box can change every control inside it.
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location is measured from the top-left of the parent's client area, not the screen.
        ''' Point(12, 9) puts the control 12 pixels right of that corner and 9 pixels down.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is the key that ControlCollection uses for Find and for its string indexer. If two
        ''' siblings share a Name, the indexer returns only the first match.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size(75, 23) sets Width to 75 and Height to 23, border included. If the control is
        ''' anchored on opposite edges, these become the starting values that later parent resizes
        ''' stretch.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Controls with equal TabIndex values in one parent both remain reachable by Tab. A
        ''' duplicate value does not drop a control from the tab order.
        ''' </summary>
        Friend Shared Sub SetTabIndex2(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A Nothing obj fails on the property set, not on the cast, because CType of Nothing to a
        ''' class type yields Nothing instead of throwing.
        ''' </summary>
        Friend Shared Sub SetButtonText2(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' This has a visible effect only when the application has enabled visual styles. Without
        ''' them the classic look is drawn whatever value is passed.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This is the first half of the add-child path. It returns obj's own child collection, not
        ''' a snapshot, so adding through it changes obj itself.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Expects the collection returned by a GetControls helper. Passing the parent control
        ''' itself fails the cast. Adding a control that already has a parent removes it from the
        ''' old parent first.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Any Control is accepted, including a Form or a GroupBox, because Controls is declared on
        ''' Control.
        ''' </summary>
        Friend Shared Function GetControls2(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Add appends at the end of the collection. Where siblings overlap, the new child
        ''' therefore sits behind those added before it in z-order.
        ''' </summary>
        Friend Shared Sub AddControl2(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Reading Controls on a control that has no children yet creates and returns an empty
        ''' collection, so for a valid obj the result is never Nothing.
        ''' </summary>
        Friend Shared Function GetControls3(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' After the add, the child's existing Location is read in the new parent's client
        ''' coordinates. The numbers stay the same, but the child moves on screen with the parent.
        ''' </summary>
        Friend Shared Sub AddControl3(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' A call of the form AddControl4(GetControls4(parent), child) makes child one of parent's
        ''' children.
        ''' </summary>
        Friend Shared Function GetControls4(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' If the same child is added twice to one collection, it is not duplicated. It stays a
        ''' single member of that parent.
        ''' </summary>
        Friend Shared Sub AddControl4(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Passing Nothing clears obj's own font, so it goes back to inheriting its parent's font.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Negative coordinates are accepted. They place part of the control outside the parent's
        ''' visible area, where it is clipped.
        ''' </summary>
        Friend Shared Sub SetLocation2(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is separate from the Visual Basic field that holds the control. Renaming the field
        ''' does not change Name, and Name is what key lookups compare.
        ''' </summary>
        Friend Shared Sub SetName2(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' This is the outer size. For a GroupBox, the room left for children is smaller because of
        ''' its border and caption.
        ''' </summary>
        Friend Shared Sub SetSize2(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' When obj is a container, its TabIndex orders it among its siblings. Tab then walks its
        ''' children by their own TabIndex values before moving to the next sibling.
        ''' </summary>
        Friend Shared Sub SetTabIndex3(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to GroupBox even though TabStop is declared on Control, so any other control
        ''' type throws InvalidCastException. SetTabStop is the counterpart typed as Control.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop1(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' The GroupBox cast limits this setter to group boxes. value is drawn as the caption
        ''' inside the top border line.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText1(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Top Or Bottom Or Left Or Right, 1 Or 2 Or 4 Or 8 = 15, makes the control grow in each
        ''' direction by exactly as much as the parent grows.
        ''' </summary>
        Friend Shared Sub SetAnchor2(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' A new font can change a control's preferred size, but that only matters where AutoSize
        ''' is on. Fixed-size controls keep the Size set by the SetSize helpers.
        ''' </summary>
        Friend Shared Sub SetFont3(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location and Size together make up Bounds. Setting Location alone leaves the size
        ''' unchanged.
        ''' </summary>
        Friend Shared Sub SetLocation3(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is never shown to the user; the visible caption comes from the Text setters. Name
        ''' also need not be unique among siblings.
        ''' </summary>
        Friend Shared Sub SetName3(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Setting Size raises Resize. On a container it also lays out the children again, moving
        ''' any that are anchored to the right or bottom edge.
        ''' </summary>
        Friend Shared Sub SetSize3(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' For three sibling buttons with TabIndex 4, 5 and 6, Tab moves 4 to 5 to 6 whatever their
        ''' screen positions.
        ''' </summary>
        Friend Shared Sub SetTabIndex4(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' value may come from a GetResourceString helper. A missing resource yields Nothing, and
        ''' the button then shows no caption.
        ''' </summary>
        Friend Shared Sub SetButtonText3(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' A plain Control such as a Label is not a ButtonBase, so passing one throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Bottom Or Right, 2 Or 8 = 10, keeps the control a fixed distance from the lower-right
        ''' corner, so it moves rather than grows when the parent is enlarged.
        ''' </summary>
        Friend Shared Sub SetAnchor3(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' A Font's size and style are read-only. Changing them means passing a new Font instance
        ''' rather than editing the one already set.
        ''' </summary>
        Friend Shared Sub SetFont4(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Nothing checks the point against the parent's size. Point(200, 40) inside a parent 150
        ''' pixels wide leaves the control clipped off the right edge.
        ''' </summary>
        Friend Shared Sub SetLocation4(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' ControlCollection.Find(key, True) also searches nested children by this Name, so a
        ''' control inside a group box can still be found from the form.
        ''' </summary>
        Friend Shared Sub SetName4(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Width and Height are Integer pixels. The form's AutoScaleMode can later scale the
        ''' numbers set here.
        ''' </summary>
        Friend Shared Sub SetSize4(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' A control whose TabStop is False is skipped by Tab whatever TabIndex it holds.
        ''' </summary>
        Friend Shared Sub SetTabIndex5(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' To show a literal ampersand, value must double it, as in "A &amp;&amp; B". A single
        ''' &amp; is read as a mnemonic marker.
        ''' </summary>
        Friend Shared Sub SetButtonText4(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' False lets BackColor show on the button face. With True, the theme's face colour wins
        ''' whenever visual styles are active.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor4(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' AnchorStyles.None, value 0, makes the control move by half of each parent change. If the
        ''' parent widens by 100, the control shifts 50 to the right and keeps its size.
        ''' </summary>
        Friend Shared Sub SetAnchor4(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' A font on obj overrides the ambient font only for obj and its own children. Its siblings
        ''' keep theirs.
        ''' </summary>
        Friend Shared Sub SetFont5(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Setting a different Location raises Move and LocationChanged on obj, so any handlers
        ''' already attached run during this call.
        ''' </summary>
        Friend Shared Sub SetLocation5(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Setting Name does not place obj anywhere. It joins a parent only through an AddControl
        ''' helper.
        ''' </summary>
        Friend Shared Sub SetName5(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' If obj is anchored on both Left and Right, this width is the width at the parent's
        ''' current size. Later growth is added on top of it.
        ''' </summary>
        Friend Shared Sub SetSize5(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Gaps between values are allowed. 2 and 20 order the same way as 2 and 3, because only
        ''' relative order counts.
        ''' </summary>
        Friend Shared Sub SetTabIndex6(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Changing Text does not resize the button unless AutoSize is on, so a long value can be
        ''' cut off within the Size already set.
        ''' </summary>
        Friend Shared Sub SetButtonText5(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Only this one property is written. Text, size and FlatStyle are untouched.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor5(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Top Or Left Or Right, 1 Or 4 Or 8 = 13, stretches the width with the parent while the
        ''' top edge and height stay fixed.
        ''' </summary>
        Friend Shared Sub SetAnchor5(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' GetString looks name up under the current UI culture and falls back to the neutral
        ''' resources. It returns Nothing when no entry exists.
        ''' </summary>
        Friend Shared Function GetResourceString1(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' Setting the font raises FontChanged on obj and on any children that inherit it from obj.
        ''' </summary>
        Friend Shared Sub SetFont6(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Point(0, 0) places obj flush against the top-left corner of its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation6(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' value is stored as given. No check for duplicate names among siblings is made.
        ''' </summary>
        Friend Shared Sub SetName6(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' This replaces Width and Height together, so the control never passes through a state
        ''' where only one of them has changed.
        ''' </summary>
        Friend Shared Sub SetSize6(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' GetString throws ArgumentNullException for a Nothing name. It throws
        ''' InvalidOperationException when the entry exists but is not a string.
        ''' </summary>
        Friend Shared Function GetResourceString2(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' For a group box, TabIndex orders the group among its siblings. It has no bearing on the
        ''' order of the controls inside it.
        ''' </summary>
        Friend Shared Sub SetTabIndex7(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Returns the child collection of obj. The matching AddControl helper then places a new
        ''' control into it.
        ''' </summary>
        Friend Shared Function GetControls5(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The ControlCollection cast means obj must be a collection, not a control.
        ''' </summary>
        Friend Shared Sub AddControl5(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' A GroupBox returns its own children here, separate from the form's, so a control added
        ''' through it moves and hides with the group box.
        ''' </summary>
        Friend Shared Function GetControls6(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' After the add, the child's Parent is the control that owns the collection, and the child
        ''' is disposed along with that parent.
        ''' </summary>
        Friend Shared Sub AddControl6(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The returned collection exposes Count and an indexer, so a caller can inspect the
        ''' children before adding more.
        ''' </summary>
        Friend Shared Function GetControls7(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The same body as AddControl1. Order of calls decides the z-order of overlapping
        ''' children.
        ''' </summary>
        Friend Shared Sub AddControl7(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Like every GetControls helper, this casts to Control, so a non-control obj throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function GetControls8(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Completes the two-call path begun by GetControls8.
        ''' </summary>
        Friend Shared Sub AddControl8(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute changes nothing for a managed caller. value reaches the Font
        ''' property as given.
        ''' </summary>
        Friend Shared Sub SetFont7(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Coordinates are relative to whatever parent obj has when it is drawn, so the same point
        ''' gives a different screen position under a different parent.
        ''' </summary>
        Friend Shared Sub SetLocation7(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Key lookups on ControlCollection ignore case, so "btnOk" and "BTNOK" find the same
        ''' child.
        ''' </summary>
        Friend Shared Sub SetName7(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' The size is applied immediately and is not limited to the parent's client area. Anything
        ''' beyond it is clipped.
        ''' </summary>
        Friend Shared Sub SetSize7(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Each SetTabIndex variant writes only TabIndex. Tab order takes effect once obj is in a
        ''' parent's collection.
        ''' </summary>
        Friend Shared Sub SetTabIndex8(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' TabStop on a group box has little effect because the group box itself is not selectable.
        ''' The cast still rejects any other control type.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop2(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Setting the caption repaints the top border. Longer text shortens the visible border
        ''' line.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText2(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Left Or Right, 4 Or 8 = 12, stretches the control horizontally and, with no vertical
        ''' anchor, moves it by half of any change in height.
        ''' </summary>
        Friend Shared Sub SetAnchor6(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Children of obj that have no font of their own pick up value as their ambient font.
        ''' </summary>
        Friend Shared Sub SetFont8(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location accepts any Point, and Integer coordinates do not wrap inside this helper.
        ''' </summary>
        Friend Shared Sub SetLocation8(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is the string that Find and key lookups match; the Visual Basic variable name plays
        ''' no part.
        ''' </summary>
        Friend Shared Sub SetName8(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Changing Size on a docked control can be overridden by the docking layout, which sets
        ''' the size again on the next layout pass.
        ''' </summary>
        Friend Shared Sub SetSize8(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' A negative value throws inside the TabIndex setter, and obj keeps its previous TabIndex.
        ''' </summary>
        Friend Shared Sub SetTabIndex9(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Takes the same path as every SetButtonText helper: a ButtonBase cast, then an assignment
        ''' to Text.
        ''' </summary>
        Friend Shared Sub SetButtonText6(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The value is only a drawing preference. It does not change Enabled state or layout.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor6(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Bottom Or Left, 2 Or 4 = 6, keeps the control at a fixed distance from the parent's
        ''' lower-left corner.
        ''' </summary>
        Friend Shared Sub SetAnchor7(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' For a button, the font change alters only the caption rendering. Size stays as set
        ''' unless AutoSize is on.
        ''' </summary>
        Friend Shared Sub SetFont9(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Setting Location moves obj without changing its TabIndex, so screen order and tab order
        ''' can differ.
        ''' </summary>
        Friend Shared Sub SetLocation9(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' A later SetName call on the same obj replaces the earlier value.
        ''' </summary>
        Friend Shared Sub SetName9(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' A smaller size than the caption needs truncates the text rather than raising an error.
        ''' </summary>
        Friend Shared Sub SetSize9(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Tab order is read at run time, so a change here affects the next Tab press right away.
        ''' </summary>
        Friend Shared Sub SetTabIndex10(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A Nothing value is accepted and shows no caption.
        ''' </summary>
        Friend Shared Sub SetButtonText7(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' True on a button that later gets a BackColor may hide that colour behind the theme face.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor7(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The anchor distances are measured from obj's current bounds within its parent, so
        ''' Location and Size should be final before the parent starts resizing.
        ''' </summary>
        Friend Shared Sub SetAnchor8(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' A bold or larger font can make existing button text need more width than the Size set
        ''' for it.
        ''' </summary>
        Friend Shared Sub SetFont10(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The same body as SetLocation1. The point is taken in the parent's client coordinates.
        ''' </summary>
        Friend Shared Sub SetLocation10(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Renaming obj after it is in a collection changes what later key lookups find.
        ''' </summary>
        Friend Shared Sub SetName10(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Height applies to the whole control, so a button given Size(75, 23) is 23 pixels tall
        ''' including its border.
        ''' </summary>
        Friend Shared Sub SetSize10(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Only TabIndex changes. TabStop stays as it was.
        ''' </summary>
        Friend Shared Sub SetTabIndex11(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Text set here is what the mnemonic, if any, is taken from.
        ''' </summary>
        Friend Shared Sub SetButtonText8(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The property is stored on the button and read when it next paints.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor8(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Anchoring to Top alone, value 1, lets the control drift horizontally by half of each
        ''' width change while its top stays fixed.
        ''' </summary>
        Friend Shared Sub SetAnchor9(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' The result is passed on as plain text. Nothing means the resource was not found for any
        ''' culture in the fallback chain.
        ''' </summary>
        Friend Shared Function GetResourceString3(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' Font changes propagate to children inheriting from obj on their next layout and paint.
        ''' </summary>
        Friend Shared Sub SetFont11(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Point(x, y) with a large y places the control further down. It does not scroll the
        ''' parent unless the parent has AutoScroll.
        ''' </summary>
        Friend Shared Sub SetLocation11(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name strings longer than any visible limit are allowed. They are never drawn.
        ''' </summary>
        Friend Shared Sub SetName11(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' The Size structure passes by value, so later changes to the caller's Size variable do
        ''' not affect obj.
        ''' </summary>
        Friend Shared Sub SetSize11(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' This is one of several identical resource lookups. All use the ResourceManager passed
        ''' in, with the culture current at call time.
        ''' </summary>
        Friend Shared Function GetResourceString4(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' TabIndex also sets the order in which the form's SelectNextControl walks siblings.
        ''' </summary>
        Friend Shared Sub SetTabIndex12(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Returns the live child list of obj, so later adds through any AddControl helper show up
        ''' in it.
        ''' </summary>
        Friend Shared Function GetControls9(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The control must not be obj's own ancestor. Adding a parent into its child's collection
        ''' throws ArgumentException.
        ''' </summary>
        Friend Shared Sub AddControl9(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Works for any container, including the form and its group boxes.
        ''' </summary>
        Friend Shared Function GetControls10(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' A control added here becomes visible with its parent if its own Visible is True.
        ''' </summary>
        Friend Shared Sub AddControl10(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The same body as GetControls1. It performs a single property read.
        ''' </summary>
        Friend Shared Function GetControls11(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding an already-present child leaves the collection unchanged in size.
        ''' </summary>
        Friend Shared Sub AddControl11(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Pairs with AddControl12 in the add-child path.
        ''' </summary>
        Friend Shared Function GetControls12(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The add makes the child part of obj's layout, so obj's anchoring rules now apply to it.
        ''' </summary>
        Friend Shared Sub AddControl12(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' A font that obj inherits from a container stops being used once a font is set here.
        ''' </summary>
        Friend Shared Sub SetFont12(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The position is stored even while obj has no parent and is applied once it is added.
        ''' </summary>
        Friend Shared Sub SetLocation12(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is used for keyed lookup only. It does not affect drawing or layout.
        ''' </summary>
        Friend Shared Sub SetName12(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Resizing a container here also moves any children anchored to its right or bottom edges.
        ''' </summary>
        Friend Shared Sub SetSize12(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Numbering restarts inside each container, so this value ranks obj only among its own
        ''' siblings.
        ''' </summary>
        Friend Shared Sub SetTabIndex13(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The same as SetGroupBoxTabStop1, narrowed to GroupBox.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop3(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' The caption text is drawn at the top-left of the group box border.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText3(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Top Or Bottom, 1 Or 2 = 3, stretches the control vertically with the parent while it
        ''' moves by half of any width change.
        ''' </summary>
        Friend Shared Sub SetAnchor10(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Fonts on containers flow down to their children, so the order of font calls decides
        ''' which font a child ends up using.
        ''' </summary>
        Friend Shared Sub SetFont13(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location is in pixels of the parent's client area. It is independent of DPI scaling
        ''' applied later.
        ''' </summary>
        Friend Shared Sub SetLocation13(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Each control should get a distinct Name if key lookups must find it, because only the
        ''' first match is returned.
        ''' </summary>
        Friend Shared Sub SetName13(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' This is an outer size that includes the control's own border.
        ''' </summary>
        Friend Shared Sub SetSize13(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Equal TabIndex values in one parent are allowed. Tab still visits each control once.
        ''' </summary>
        Friend Shared Sub SetTabIndex14(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The caption stays as set until another call replaces it.
        ''' </summary>
        Friend Shared Sub SetButtonText9(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The ButtonBase cast means this applies to any button-like control.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor9(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The flags combine with Or, and None, value 0, means no edge is anchored.
        ''' </summary>
        Friend Shared Sub SetAnchor11(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' The same lookup as GetResourceString1. GetString returns Nothing for an unknown name
        ''' rather than throwing.
        ''' </summary>
        Friend Shared Function GetResourceString5(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' The attribute on value only affects interop callers. Managed calls assign the font
        ''' directly.
        ''' </summary>
        Friend Shared Sub SetFont14(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Moving a control does not change its z-order among overlapping siblings.
        ''' </summary>
        Friend Shared Sub SetLocation14(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is matched case-insensitively by ControlCollection key lookups.
        ''' </summary>
        Friend Shared Sub SetName14(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' For a GroupBox, children placed outside this size are clipped by its bounds.
        ''' </summary>
        Friend Shared Sub SetSize14(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Throws InvalidCastException when obj is not a ResourceManager.
        ''' </summary>
        Friend Shared Function GetResourceString6(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' The form's own controls are ordered by their TabIndex values separately from children
        ''' nested inside group boxes.
        ''' </summary>
        Friend Shared Sub SetTabIndex15(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchors are applied against the parent's client area, so the border and caption of a
        ''' form do not count toward the distances.
        ''' </summary>
        Friend Shared Sub SetAnchor12(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' The font becomes the starting point for size calculations of any AutoSize children
        ''' inside obj.
        ''' </summary>
        Friend Shared Sub SetFont15(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The point is applied as given. There is no snapping to a grid.
        ''' </summary>
        Friend Shared Sub SetLocation15(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' value Nothing or a duplicate is accepted without complaint.
        ''' </summary>
        Friend Shared Sub SetName15(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Shrinking a container does not resize unanchored children. They are clipped instead.
        ''' </summary>
        Friend Shared Sub SetSize15(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The same body as SetTabIndex1. Only the order among siblings is affected.
        ''' </summary>
        Friend Shared Sub SetTabIndex16(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Mnemonics in value make Alt plus the marked letter click the button.
        ''' </summary>
        Friend Shared Sub SetButtonText10(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The value takes effect on the next repaint of the button.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor10(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Anchoring Right without Left, value 8, moves the control right as the parent widens
        ''' instead of stretching it.
        ''' </summary>
        Friend Shared Sub SetAnchor13(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Only obj's own font and the ambient font of its children change.
        ''' </summary>
        Friend Shared Sub SetFont16(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Setting Location on the form itself would move the window on screen. Here it is applied
        ''' to whichever control obj is.
        ''' </summary>
        Friend Shared Sub SetLocation16(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Reusing a name across different parents is harmless for lookups that do not search
        ''' nested children.
        ''' </summary>
        Friend Shared Sub SetName16(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' A new Size takes effect at once and raises SizeChanged on obj.
        ''' </summary>
        Friend Shared Sub SetSize16(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Controls that cannot receive focus are skipped regardless of this value.
        ''' </summary>
        Friend Shared Sub SetTabIndex17(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Text is replaced in full. There is no appending.
        ''' </summary>
        Friend Shared Sub SetButtonText11(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' With visual styles off, this value is kept but changes nothing visible.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor11(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The returned collection belongs to obj, and disposing obj disposes the controls in it.
        ''' </summary>
        Friend Shared Function GetControls13(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Order of adds decides both collection index and z-order among overlapping children.
        ''' </summary>
        Friend Shared Sub AddControl13(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Any control type works because the cast is to Control.
        ''' </summary>
        Friend Shared Function GetControls14(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Completes the GetControls14 and AddControl14 pair.
        ''' </summary>
        Friend Shared Sub AddControl14(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The same body as GetControls1. It returns, not copies, the collection.
        ''' </summary>
        Friend Shared Function GetControls15(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The added child keeps its own Location and Size, now measured inside this parent.
        ''' </summary>
        Friend Shared Sub AddControl15(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Pairs with AddControl16.
        ''' </summary>
        Friend Shared Function GetControls16(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' After this call the child follows obj's Visible and Enabled state.
        ''' </summary>
        Friend Shared Sub AddControl16(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Nothing as value resets obj to the inherited font.
        ''' </summary>
        Friend Shared Sub SetFont17(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location can be set before or after obj joins its parent. The stored point is the same.
        ''' </summary>
        Friend Shared Sub SetLocation17(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' The Name string plays no part in tab order or painting.
        ''' </summary>
        Friend Shared Sub SetName17(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Setting Size on an anchored child records new anchor distances from the parent's current
        ''' size.
        ''' </summary>
        Friend Shared Sub SetSize17(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The TabIndex of a group box orders it among its siblings before Tab enters its children.
        ''' </summary>
        Friend Shared Sub SetTabIndex18(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Only group boxes pass the cast.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop4(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Caption text for a group box. Only a GroupBox passes the cast.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText4(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' Anchor flags combine with Or; see the worked values on the other SetAnchor helpers.
        ''' </summary>
        Friend Shared Sub SetAnchor14(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Children of a group box inherit a font set here unless they set their own.
        ''' </summary>
        Friend Shared Sub SetFont18(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The coordinates are in the parent's client space, and negative values place obj partly
        ''' off the parent.
        ''' </summary>
        Friend Shared Sub SetLocation18(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Lookups by name return the first sibling found with this key.
        ''' </summary>
        Friend Shared Sub SetName18(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Controls anchored to obj's right or bottom edges move when obj is resized here.
        ''' </summary>
        Friend Shared Sub SetSize18(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Lower numbers come earlier in the Tab sequence among siblings.
        ''' </summary>
        Friend Shared Sub SetTabIndex19(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The text is drawn using the font set by a SetFont helper, or the inherited one.
        ''' </summary>
        Friend Shared Sub SetButtonText12(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' True hands painting of the face to the theme when styles are available.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor12(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Right Or Bottom keeps this control pinned to the lower-right corner as the parent
        ''' resizes.
        ''' </summary>
        Friend Shared Sub SetAnchor15(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Lookups use the current UI culture each time they are called, so a culture change
        ''' between calls can give different strings.
        ''' </summary>
        Friend Shared Function GetResourceString7(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' Font changes can alter the measured text width of the button caption.
        ''' </summary>
        Friend Shared Sub SetFont19(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location(x, y) sets both coordinates at once and raises a single Move event.
        ''' </summary>
        Friend Shared Sub SetLocation19(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name changes do not rename event handlers or fields.
        ''' </summary>
        Friend Shared Sub SetName19(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size(w, h) sets both dimensions in one call.
        ''' </summary>
        Friend Shared Sub SetSize19(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The same lookup as GetResourceString1, with no caching of its own.
        ''' </summary>
        Friend Shared Function GetResourceString8(ByVal obj As Object, ByVal name As String) As String
            Return CType(obj, System.Resources.ResourceManager).GetString(name)
        End Function
        ''' <summary>
        ''' Only the relative order of values counts.
        ''' </summary>
        Friend Shared Sub SetTabIndex20(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Anchor distances are taken from obj's position inside its parent.
        ''' </summary>
        Friend Shared Sub SetAnchor16(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' This font overrides any ambient font for obj.
        ''' </summary>
        Friend Shared Sub SetFont20(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The control appears at this point within its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation20(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' The key stored here is the one that ControlCollection.Find searches.
        ''' </summary>
        Friend Shared Sub SetName20(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size includes obj's border.
        ''' </summary>
        Friend Shared Sub SetSize20(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' If TabStop is False, obj keeps this index but Tab never lands on it.
        ''' </summary>
        Friend Shared Sub SetTabIndex21(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Only the caption text is set, by the same ButtonBase cast as the other SetButtonText
        ''' helpers.
        ''' </summary>
        Friend Shared Sub SetButtonText13(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' This controls whether the theme or BackColor paints the button face.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor13(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' See SetAnchor1 for the flag values.
        ''' </summary>
        Friend Shared Sub SetAnchor17(ByVal obj As Object, ByVal value As System.Windows.Forms.AnchorStyles)
            CType(obj, System.Windows.Forms.Control).Anchor = value
        End Sub
        ''' <summary>
        ''' The marshalling attribute here applies only to COM callers.
        ''' </summary>
        Friend Shared Sub SetFont21(ByVal obj As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(obj, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Moves obj within its parent without changing its size.
        ''' </summary>
        Friend Shared Sub SetLocation21(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Names used for lookup should be unique among siblings.
        ''' </summary>
        Friend Shared Sub SetName21(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Resizing raises Resize and SizeChanged on obj.
        ''' </summary>
        Friend Shared Sub SetSize21(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The index is ranked only within obj's parent.
        ''' </summary>
        Friend Shared Sub SetTabIndex22(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' value may contain &amp; to mark an access key.
        ''' </summary>
        Friend Shared Sub SetButtonText14(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The setting applies to obj only. Other buttons keep their own value.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor14(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' FlatStyle.System hands drawing to the operating system, which then ignores settings such
        ''' as the button image. Flat and Popup draw their faces from BackColor and FlatAppearance
        ''' instead.
        ''' </summary>
        Friend Shared Sub SetFlatStyle(ByVal obj As Object, ByVal value As System.Windows.Forms.FlatStyle)
            CType(obj, System.Windows.Forms.ButtonBase).FlatStyle = value
        End Sub
        ''' <summary>
        ''' Point coordinates are in pixels of the parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation22(ByVal obj As Object, ByVal value As System.Drawing.Point)
            CType(obj, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is not affected by DPI scaling or localisation.
        ''' </summary>
        Friend Shared Sub SetName22(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size is stored in pixels before any AutoScaleMode scaling.
        ''' </summary>
        Friend Shared Sub SetSize22(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex orders obj only against controls in the same Controls collection.
        ''' </summary>
        Friend Shared Sub SetTabIndex23(ByVal obj As Object, ByVal value As Integer)
            CType(obj, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the counterpart of the GroupBox TabStop setters typed as Control, so any control
        ''' is accepted. False keeps Tab from landing on obj, though a click or code can still focus
        ''' it.
        ''' </summary>
        Friend Shared Sub SetTabStop(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.Control).TabStop = value
        End Sub
        ''' <summary>
        ''' Another ButtonBase cast; Button, CheckBox and RadioButton all pass.
        ''' </summary>
        Friend Shared Sub SetButtonText15(ByVal obj As Object, ByVal value As String)
            CType(obj, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' The value is read at paint time, so it takes effect on the next repaint.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor15(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The cast is to ContainerControl, so a Form or UserControl works but a Button throws. Dpi
        ''' mode scales child bounds by the DPI ratio: moving from 96 to 144 DPI multiplies
        ''' positions and sizes by 1.5.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal obj As Object, ByVal value As System.Windows.Forms.AutoScaleMode)
            CType(obj, System.Windows.Forms.ContainerControl).AutoScaleMode = value
        End Sub
        ''' <summary>
        ''' Returns the named known colour. Comparing it with = to Color.FromArgb(255, 255, 255)
        ''' gives False, because Color equality also compares known-colour identity; compare ToArgb
        ''' values when only the RGB matters.
        ''' </summary>
        Friend Shared Function GetWhite() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' The cast to Form means this cannot set a child control's background. Children without
        ''' their own BackColor inherit this colour as their ambient background.
        ''' </summary>
        Friend Shared Sub SetBackColor(ByVal obj As Object, ByVal value As System.Drawing.Color)
            CType(obj, System.Windows.Forms.Form).BackColor = value
        End Sub
        ''' <summary>
        ''' ClientSize excludes borders and caption, so ClientSize(400, 300) makes the outer Size
        ''' larger by the frame thickness. Anchored children are laid out against this inner area.
        ''' </summary>
        Friend Shared Sub SetClientSize(ByVal obj As Object, ByVal value As System.Drawing.Size)
            CType(obj, System.Windows.Forms.Form).ClientSize = value
        End Sub
        ''' <summary>
        ''' False removes the system menu together with the minimize, maximize and close caption
        ''' buttons, so the user cannot close the window from its title bar.
        ''' </summary>
        Friend Shared Sub SetControlBox(ByVal obj As Object, ByVal value As Boolean)
            CType(obj, System.Windows.Forms.Form).ControlBox = value
        End Sub
        ''' <summary>
        ''' When obj is a form, this returns its top-level children, the controls that sit directly
        ''' on its client area.
        ''' </summary>
        Friend Shared Function GetControls17(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' A child added here gets the form as its Parent and is disposed when the form is
        ''' disposed.
        ''' </summary>
        Friend Shared Sub AddControl17(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The same body as GetControls1. Any Control target works.
        ''' </summary>
        Friend Shared Function GetControls18(ByVal obj As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(obj, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' This ends the add-child path for its pair. The child joins the end of the collection and
        ''' the back of the z-order.
        ''' </summary>
        Friend Shared Sub AddControl18(ByVal obj As Object, ByVal value As System.Windows.Forms.Control)
            CType(obj, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
    End Class
End Class
