' Provides FormPrint with shared one-statement helpers. Each helper takes a control or component
' typed as Object, casts it to the specific Windows Forms or printing type it needs, and then sets
' one property, reads one property or calls one method. The helpers are meant to be used in
' sequences: a GetControls helper returns a parent's child collection, and that collection goes to
' the matching AddControl helper along with the child; the property setters place, name, size and
' caption each control; and the ResumeLayout, PerformLayout and EndInit helpers close a batch of
' work started with SuspendLayout or BeginInit on the same object. No state is kept between calls,
' so the only state involved is the state of the objects passed in. Because every target is
' Object, a wrong type is not caught when compiling: the cast throws InvalidCastException at run
' time. The last three functions read the printer name from a PrintDocument and turn a value into
' text.
Partial Class FormPrint
    Inherits System.Windows.Forms.Form

    Friend Partial Class LayoutHelpers
        ''' <summary>
        ''' Places the control at a point in pixels from the top-left of its parent's client area.
        ''' For a top-level form, the point is measured from the screen instead. Anchoring or
        ''' docking in the parent can move the control again on the next layout pass.
        ''' </summary>
        Friend Shared Sub SetLocation1(target As Object, value As System.Drawing.Point)
            ' CType on an Object target is a reference cast. A target that is not a Control raises
            ' InvalidCastException. A Nothing target passes the cast but then fails with
            ' NullReferenceException on the assignment.
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name is the key that a ControlCollection uses in its string indexer, ContainsKey and
        ''' Find. If two siblings share a Name, a key lookup returns only the first match.
        ''' </summary>
        Friend Shared Sub SetName1(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Sets Width and Height together. For example, New Size(120, 23) gives a control 120
        ''' pixels wide and 23 tall. A MinimumSize or MaximumSize already set on the control clamps
        ''' the result.
        ''' </summary>
        Friend Shared Sub SetSize1(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex ranks the control only among siblings in the same parent. Tab visits lower
        ''' values first, so children numbered 0, 1 and 2 inside a container are stepped through
        ''' before focus moves to that container's next sibling.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to Label rather than Control, so only a Label or a type derived from it is
        ''' accepted. Passing a Button throws InvalidCastException even though Button also has a
        ''' Text property.
        ''' </summary>
        Friend Shared Sub SetLabelText1(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' One of five SetStyle overloads. The compiler chooses among them by the enum type of the
        ''' value, so ComboBoxStyle.DropDownList lands here, while a FormBorderStyle value goes to
        ''' the Form overload below. With DropDownList the user can only pick an existing item and
        ''' cannot type free text.
        ''' </summary>
        Friend Shared Sub SetStyle(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute only describes conversion for COM or platform-invoke calls. A
        ''' direct managed call assigns the Font reference as given. Passing Nothing makes the
        ''' control fall back to its parent's font.
        ''' </summary>
        Friend Shared Sub SetFont1(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The cast goes to ListControl, so both ComboBox and ListBox are accepted. When True, the
        ''' control applies its FormatString and raises the Format event for each item before
        ''' showing it.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled1(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' Performs the same Control-level assignment as SetLocation1. Each numbered variant is a
        ''' separate entry point, so editing one leaves the others unchanged.
        ''' </summary>
        Friend Shared Sub SetLocation2(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName2(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Size is applied immediately. A control with AutoSize turned on may replace it on its
        ''' next layout pass.
        ''' </summary>
        Friend Shared Sub SetSize2(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex2(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Performs the same Control-level Location assignment as the other numbered variants; the
        ''' point is again relative to the immediate parent.
        ''' </summary>
        Friend Shared Sub SetLocation3(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName3(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize3(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The PictureBoxSizeMode overload of SetStyle. For example, Zoom fits a 400x200 image into
        ''' a 100x100 box as 100x50, centered, keeping the 2:1 ratio. StretchImage would fill all
        ''' 100x100 and distort the image, and Normal draws it unscaled from the top-left and clips
        ''' it.
        ''' </summary>
        Friend Shared Sub SetStyle(target As Object, value As System.Windows.Forms.PictureBoxSizeMode)
            CType(target, System.Windows.Forms.PictureBox).SizeMode = value
        End Sub
        ''' <summary>
        ''' PictureBox declares its own TabIndex and TabStop members. Casting to PictureBox rather
        ''' than Control sends the assignment to those declarations.
        ''' </summary>
        Friend Shared Sub SetPictureBoxTabIndex(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.PictureBox).TabIndex = value
        End Sub
        ''' <summary>
        ''' When TabStop is False, the picture box is left out of the Tab sequence whatever its
        ''' TabIndex is.
        ''' </summary>
        Friend Shared Sub SetPictureBoxTabStop(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.PictureBox).TabStop = value
        End Sub
        ''' <summary>
        ''' Returns the parent's own child collection, not a copy. Anything AddControl1 adds through
        ''' it belongs to that parent at once.
        ''' </summary>
        Friend Shared Function GetControls1(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The target must be a collection returned by a GetControls helper, not the parent
        ''' control; passing the control itself fails the cast. Add sets the child's Parent to the
        ''' collection's owner, removes the child from any previous parent, and throws
        ''' ArgumentException if the child is a top-level Form.
        ''' </summary>
        Friend Shared Sub AddControl1(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same lookup as GetControls1; its result is meant for AddControl2.
        ''' </summary>
        Friend Shared Function GetControls2(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Each Add appends the child at the end of the collection, below the siblings added
        ''' earlier in z-order. Where siblings overlap or dock, the order of these calls decides
        ''' which one is drawn on top and how docking is laid out.
        ''' </summary>
        Friend Shared Sub AddControl2(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Returns the live collection of whichever Control is passed, whether a form, a tab page
        ''' or a group box.
        ''' </summary>
        Friend Shared Function GetControls3(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding controls while the parent's layout is suspended avoids one layout pass per child.
        ''' The pending layout runs when the matching ResumeLayout or PerformLayout helper is
        ''' called.
        ''' </summary>
        Friend Shared Sub AddControl3(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls4(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl4(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same lookup as GetControls1; nothing about the parent is cached between calls.
        ''' </summary>
        Friend Shared Function GetControls5(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding a child that already has another parent moves it here; it does not appear in two
        ''' places.
        ''' </summary>
        Friend Shared Sub AddControl5(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls6(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl6(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as the other GetControls variants.
        ''' </summary>
        Friend Shared Function GetControls7(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as the other AddControl variants; the cast requires the collection, not its
        ''' owner.
        ''' </summary>
        Friend Shared Sub AddControl7(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls8(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl8(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Returns the collection that the following AddControl9 expects.
        ''' </summary>
        Friend Shared Function GetControls9(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The child's Location is interpreted relative to this collection's owner from the moment
        ''' it is added.
        ''' </summary>
        Friend Shared Sub AddControl9(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls10(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl10(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls11(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl11(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls12(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl12(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls13(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same Add as AddControl1, with the same cast requirement.
        ''' </summary>
        Friend Shared Sub AddControl13(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Casts to TabPage. A TabPage hosted in a TabControl gets its bounds from the TabControl,
        ''' so this Location is replaced once the page is laid out there.
        ''' </summary>
        Friend Shared Sub SetTabPageLocation(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.TabPage).Location = value
        End Sub
        ''' <summary>
        ''' Sets the key under which the page or control can be found in its parent's Controls
        ''' collection.
        ''' </summary>
        Friend Shared Sub SetName4(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Padding is space inside the control's edges that docked children keep clear of. For
        ''' example, a Padding of 3 on every side leaves a 3-pixel margin around a child docked with
        ''' Fill.
        ''' </summary>
        Friend Shared Sub SetPadding(target As Object, value As System.Windows.Forms.Padding)
            CType(target, System.Windows.Forms.Control).Padding = value
        End Sub
        ''' <summary>
        ''' Inside a TabControl, a tab page is resized to the control's display area, so this Size
        ''' mainly matters before the page is placed.
        ''' </summary>
        Friend Shared Sub SetSize4(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex on a TabPage orders focus among the page's siblings; the order of the tabs
        ''' themselves follows the TabControl's collection.
        ''' </summary>
        Friend Shared Sub SetTabPageTabIndex(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.TabPage).TabIndex = value
        End Sub
        ''' <summary>
        ''' The page's Text is the caption shown on its tab header. An ampersand followed by a
        ''' letter is not treated as a mnemonic there unless the TabControl is owner-drawn, so write
        ''' the caption as it should appear.
        ''' </summary>
        Friend Shared Sub SetTabPageText(target As Object, value As System.String)
            CType(target, System.Windows.Forms.TabPage).Text = value
        End Sub
        ''' <summary>
        ''' When True and visual styles are active, the page background is painted with the theme's
        ''' tab body instead of BackColor.
        ''' </summary>
        Friend Shared Sub SetTabPageUseVisualStyleBackColor(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.TabPage).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1, usually used on a tab page or group box that
        ''' holds further controls.
        ''' </summary>
        Friend Shared Function GetControls14(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl14(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls15(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl15(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Location is relative to the immediate parent. For example, a button at (10, 20) inside a
        ''' group box at (30, 40) appears at (40, 60) in the group box's own parent.
        ''' </summary>
        Friend Shared Sub SetLocation4(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Name need not match the field that holds the control; collection lookups use only this
        ''' string.
        ''' </summary>
        Friend Shared Sub SetName5(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Width and Height below the control's MinimumSize are raised to it before they take
        ''' effect.
        ''' </summary>
        Friend Shared Sub SetSize5(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' When siblings have equal TabIndex values, their order in the parent's collection decides
        ''' which comes first.
        ''' </summary>
        Friend Shared Sub SetTabIndex3(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With AutoSize True, a button grows to fit its text and image. Under the default GrowOnly
        ''' mode, the assigned Size acts as the smallest size, so a 75x23 button with longer text
        ''' becomes wider but never narrower.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation5(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName6(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize6(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex4(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, so Button, CheckBox and RadioButton all qualify. An ampersand marks
        ''' the next letter as an Alt access key: "&amp;Print" shows as Print with the P underlined.
        ''' </summary>
        Friend Shared Sub SetButtonText1(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' True draws the background with the current visual style when visual styles are enabled;
        ''' False paints it with BackColor.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor1(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same AutoSize assignment as SetButtonAutoSize1. Because AutoSize depends on the text,
        ''' the size is recomputed whenever SetButtonText later changes the caption.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize2(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Places a button relative to its parent's client area, like the other SetLocation
        ''' helpers.
        ''' </summary>
        Friend Shared Sub SetLocation6(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName7(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize7(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Orders this button among its siblings for Tab; focus within a container follows
        ''' ascending values.
        ''' </summary>
        Friend Shared Sub SetTabIndex5(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A literal ampersand in the caption must be written as &amp;&amp; to avoid being treated
        ''' as an access key.
        ''' </summary>
        Friend Shared Sub SetButtonText2(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style background switch as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor2(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls16(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl16(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls17(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl17(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Places the control relative to its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation7(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName8(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize8(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Orders the control among its siblings for Tab.
        ''' </summary>
        Friend Shared Sub SetTabIndex6(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase AutoSize assignment; the cast rejects any control that is not a button,
        ''' check box or radio button.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize3(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation8(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' Sets the collection lookup key for this control.
        ''' </summary>
        Friend Shared Sub SetName9(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize9(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex7(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Sets the caption; with AutoSize on, the button resizes to fit it on the next layout
        ''' pass.
        ''' </summary>
        Friend Shared Sub SetButtonText3(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButtonUseVisualStyleBackColor3(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase AutoSize assignment as the earlier variants.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize4(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation9(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName10(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize10(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex8(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase caption assignment, with the same ampersand rule.
        ''' </summary>
        Friend Shared Sub SetButtonText4(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style background switch as the other ButtonBase variants.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor4(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls18(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl18(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls19(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl19(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls20(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl20(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Children that never set their own Font take the font given here, so setting it on a
        ''' container also changes the text of its unstyled children.
        ''' </summary>
        Friend Shared Sub SetFont2(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Places the control relative to its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation10(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName11(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize11(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Orders the control among its siblings for Tab.
        ''' </summary>
        Friend Shared Sub SetTabIndex9(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' GroupBox declares its own TabStop, so the cast targets GroupBox rather than Control to
        ''' reach that declaration.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' The group box caption is drawn in a gap in the top border. Its access key, if any, moves
        ''' focus to the next control in tab order, because the group box itself does not take
        ''' focus.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText(target As Object, value As System.String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub
        ''' <summary>
        ''' With AutoSize True, a Label recomputes its size from its text and font, so any Size
        ''' assigned to it is replaced. With AutoSize False, the given Size is kept and longer text
        ''' wraps or is clipped inside it.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Font sizes are in points by default, so a 12-point font is 16 pixels tall at 96 DPI. A
        ''' form using font-based AutoScaleMode scales its children by the ratio of font sizes.
        ''' </summary>
        Friend Shared Sub SetFont3(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Places the control relative to its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation11(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName12(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize12(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Orders the control among its siblings for Tab. A Label does not take focus, but its
        ''' TabIndex decides which control its access key moves to.
        ''' </summary>
        Friend Shared Sub SetTabIndex10(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' UseMnemonic is on by default for a Label. An ampersand is hidden and the next letter
        ''' becomes an access key that moves focus to the control after the label in tab order;
        ''' write &amp;&amp; to show a literal ampersand.
        ''' </summary>
        Friend Shared Sub SetLabelText2(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Control Font assignment as SetFont1; Nothing reverts to the inherited font.
        ''' </summary>
        Friend Shared Sub SetFont4(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLocation12(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName13(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize13(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex11(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase caption assignment as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText5(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style background switch as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor5(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' An auto-sized label is remeasured whenever its Text or Font changes, so calling this
        ''' before or after setting them gives the same final size.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize2(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Same Control Font assignment; a container's Font also reaches children that do not set
        ''' one.
        ''' </summary>
        Friend Shared Sub SetFont5(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLocation13(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName14(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize14(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Orders the control among its siblings for Tab.
        ''' </summary>
        Friend Shared Sub SetTabIndex12(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A line break in the text makes an auto-sized label grow taller to show each line.
        ''' </summary>
        Friend Shared Sub SetLabelText3(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize3(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation14(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName15(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize15(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex13(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1; the cast rejects other control types.
        ''' </summary>
        Friend Shared Sub SetLabelText4(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment; the assigned Size is kept only when this is False.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize4(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation15(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName16(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize16(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex14(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText5(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize5(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation16(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName17(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize17(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex15(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText6(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize6(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation17(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName18(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize18(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex16(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText7(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Performs the same assignment as the ComboBoxStyle overload of SetStyle, but under its
        ''' own name. DropDown allows typing plus a list, DropDownList allows picking only, and
        ''' Simple keeps the list permanently open below the edit box.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle1(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        ''' <summary>
        ''' Same ListControl FormattingEnabled assignment as SetFormattingEnabled1.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled2(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        Friend Shared Sub SetLocation18(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName19(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize19(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex17(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize7(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' Needs no target. It returns the known color Red, ARGB 255, 255, 0, 0, for use with
        ''' SetForeColor or any other Color parameter.
        ''' </summary>
        Friend Shared Function GetRedColor() As System.Drawing.Color
            Return System.Drawing.Color.Red
        End Function
        ''' <summary>
        ''' ForeColor is inherited the same way Font is: children that never set their own show the
        ''' parent's color, so setting it on a container recolors their text too.
        ''' </summary>
        Friend Shared Sub SetForeColor(target As Object, value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub
        Friend Shared Sub SetLocation19(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName20(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize20(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex18(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText8(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' False hides the control and every child it holds, but the control stays in its parent's
        ''' Controls collection and keeps its bounds, so setting True shows it again in the same
        ''' place.
        ''' </summary>
        Friend Shared Sub SetVisible(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize8(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation20(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName21(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize21(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex19(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText9(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize9(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation21(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName22(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize22(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex20(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText10(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same Label AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize10(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation22(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName23(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize23(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex21(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same Label-only Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText11(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Same ComboBox DropDownStyle assignment as SetDropDownStyle1. Switching from DropDownList
        ''' to DropDown makes the text editable again.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle2(target As Object, value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        ''' <summary>
        ''' Same ListControl FormattingEnabled assignment as SetFormattingEnabled1.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled3(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        Friend Shared Sub SetLocation23(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName24(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize24(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex22(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLocation24(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName25(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize25(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex23(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase caption assignment as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText6(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style background switch as the other ButtonBase variants.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor6(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetLocation25(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetName26(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetSize26(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex24(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Same ButtonBase caption assignment as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText7(target As Object, value As System.String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Same visual-style background switch as the other ButtonBase variants.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor7(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The interval is in milliseconds, and values below 1 throw ArgumentOutOfRangeException.
        ''' For example, 500 raises Tick about twice a second while the timer is enabled. Ticks
        ''' arrive through the message loop, so a busy UI thread delays them past the interval.
        ''' </summary>
        Friend Shared Sub SetTimerInterval(target As Object, value As System.Int32)
            CType(target, System.Windows.Forms.Timer).Interval = value
        End Sub
        ''' <summary>
        ''' The AutoScaleMode overload of SetStyle, cast to ContainerControl. With Dpi, a form laid
        ''' out at 96 DPI and shown at 144 DPI has its child bounds scaled by 1.5. With Font,
        ''' children scale by the ratio of the current font's size to the one they were designed
        ''' with.
        ''' </summary>
        Friend Shared Sub SetStyle(target As Object, value As System.Windows.Forms.AutoScaleMode)
            CType(target, System.Windows.Forms.ContainerControl).AutoScaleMode = value
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders. For example, 400x300 gives exactly
        ''' 400x300 of usable area, and the outer Size becomes larger by whatever the border style
        ''' adds.
        ''' </summary>
        Friend Shared Sub SetClientSize(target As Object, value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Form).ClientSize = value
        End Sub
        ''' <summary>
        ''' False removes the system menu icon and the minimize, maximize and close buttons from the
        ''' title bar.
        ''' </summary>
        Friend Shared Sub SetControlBox(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Form).ControlBox = value
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1, typically used on the form itself.
        ''' </summary>
        Friend Shared Function GetControls21(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl21(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls22(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl22(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls23(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl23(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls24(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl24(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Same collection lookup as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls25(target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adds the child to the end of the target collection.
        ''' </summary>
        Friend Shared Sub AddControl25(target As Object, value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The FormBorderStyle overload of SetStyle, cast to Form. FixedDialog stops the user from
        ''' resizing. None removes both border and title bar, so the caption from SetFormText is not
        ''' shown.
        ''' </summary>
        Friend Shared Sub SetStyle(target As Object, value As System.Windows.Forms.FormBorderStyle)
            CType(target, System.Windows.Forms.Form).FormBorderStyle = value
        End Sub
        ''' <summary>
        ''' Sets the form's own Name.
        ''' </summary>
        Friend Shared Sub SetName27(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' The FormStartPosition overload of SetStyle; it performs the same assignment as
        ''' SetStartPosition. The chosen position is applied only when the form is first shown.
        ''' </summary>
        Friend Shared Sub SetStyle(target As Object, value As System.Windows.Forms.FormStartPosition)
            CType(target, System.Windows.Forms.Form).StartPosition = value
        End Sub
        ''' <summary>
        ''' The form's Text is its title bar caption and the label shown for its window in the
        ''' taskbar.
        ''' </summary>
        Friend Shared Sub SetFormText(target As Object, value As System.String)
            CType(target, System.Windows.Forms.Form).Text = value
        End Sub
        ''' <summary>
        ''' ResumeLayout(True) runs any pending layout at once. ResumeLayout(False) only lowers the
        ''' suspend count and leaves layout to a following PerformLayout or the next layout request.
        ''' Each call balances an earlier SuspendLayout on the same control.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1, applied to whichever container is passed.
        ''' </summary>
        Friend Shared Sub ResumeLayout2(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1.
        ''' </summary>
        Friend Shared Sub ResumeLayout3(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Forces the control to lay out its children now, applying docking, anchoring and
        ''' AutoSize. While layout is still suspended, it only records that a layout is pending, so
        ''' it is called after the matching ResumeLayout.
        ''' </summary>
        Friend Shared Sub PerformLayout1(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1.
        ''' </summary>
        Friend Shared Sub ResumeLayout4(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same forced layout as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout2(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Casts to the ISupportInitialize interface, so any component implementing it fits. This
        ''' call closes a BeginInit on the same object; a type without the interface throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub EndInit(target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1.
        ''' </summary>
        Friend Shared Sub ResumeLayout5(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same forced layout as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout3(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Resuming inner containers before the form means the form's own layout pass sees children
        ''' whose layout is already settled.
        ''' </summary>
        Friend Shared Sub ResumeLayout6(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same forced layout as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout4(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1.
        ''' </summary>
        Friend Shared Sub ResumeLayout7(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same forced layout as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout5(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1.
        ''' </summary>
        Friend Shared Sub ResumeLayout8(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Same forced layout as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout6(target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same ResumeLayout call as ResumeLayout1, typically the last one, on the form itself.
        ''' </summary>
        Friend Shared Sub ResumeLayout9(target As Object, value As System.Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub
        ''' <summary>
        ''' Manual makes the form honor its Location. CenterScreen, CenterParent and the Windows
        ''' default positions replace any Location when the form is first shown.
        ''' </summary>
        Friend Shared Sub SetStartPosition(target As Object, value As System.Windows.Forms.FormStartPosition)
            CType(target, System.Windows.Forms.Form).StartPosition = value
        End Sub
        ''' <summary>
        ''' The Location of an unshown form holds only when StartPosition is Manual. For example,
        ''' (100, 50) puts the form's top-left corner 100 pixels right of and 50 pixels below the
        ''' top-left of the screen.
        ''' </summary>
        Friend Shared Sub SetFormLocation(target As Object, value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Form).Location = value
        End Sub
        ''' <summary>
        ''' Returns the settings object the PrintDocument uses. Changes made through it, such as
        ''' choosing another PrinterName, apply to later Print calls on that document.
        ''' </summary>
        Friend Shared Function GetPrinterSettings(target As Object) As System.Drawing.Printing.PrinterSettings
            Return CType(target, System.Drawing.Printing.PrintDocument).PrinterSettings
        End Function
        ''' <summary>
        ''' Casts the target to PrinterSettings, so it accepts the result of GetPrinterSettings.
        ''' When no printer has been chosen, PrinterName holds the system default printer's name.
        ''' </summary>
        Friend Shared Function GetPrinterName(target As Object) As System.String
            Return (CType(target, System.Drawing.Printing.PrinterSettings)).PrinterName
        End Function
        ''' <summary>
        ''' CType from Object to String follows the Visual Basic conversion rules. A boxed number
        ''' such as 42 becomes "42" and a Boolean becomes "True", and ToString then returns that
        ''' same string. A Nothing target converts to Nothing, and the ToString call then throws
        ''' NullReferenceException.
        ''' </summary>
        Friend Shared Function ToText(target As Object) As System.String
            Return (CType(target, System.String)).ToString()
        End Function

    End Class

End Class
