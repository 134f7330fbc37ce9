' Gives FormNumberDisplay a nested set of Friend Shared one-line helpers, each wrapping one
' operation on a Windows Forms control, an ADO.NET object or a Visual Basic runtime function.
' Layout helpers set names, positions, sizes, tab order, text and fonts, fetch a container's
' Controls collection for the matching add helper, and finish with the resume and perform layout
' calls. Data helpers open a SqlConnection, create and run a SqlCommand, load the reader into a
' DataTable and convert row fields with CBool, CInt and CStr. Error helpers record or clear the
' Err state and show message boxes. The class holds no fields, so all state lives in the objects
' passed in.
Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    Partial Friend Class Accessors

        ''' <summary>
        ''' Like most helpers in the class, this one takes its target as Object and converts it with
        ''' CType before touching one member. A target of another type throws InvalidCastException,
        ''' and Nothing passes the cast but then throws NullReferenceException on the member access.
        ''' Location is measured in the parent's client coordinates, so the point only has meaning
        ''' relative to the container the control is finally added to.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' Name is the key that the ControlCollection string indexer and Controls.Find look up,
        ''' case-insensitively. If two controls in one container share a name, the indexer returns
        ''' the first match.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        ''' <summary>
        ''' Size is the outer size including any border. For a control whose AutoSize is set True,
        ''' the size given here is replaced by one computed from the content.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        ''' <summary>
        ''' Tab order is resolved among siblings in the same container by ascending TabIndex, so the
        ''' value only ranks this control against the other children of its own parent, not against
        ''' controls elsewhere on the form.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' While the label's UseMnemonic is True, its default, an ampersand in the text marks the
        ''' next character as an access key and is not drawn. A literal ampersand must be written
        ''' twice, for example "A &amp;&amp; B" shows as "A &amp; B".
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' With AutoSize True a Label sizes itself to its text and font, so any Size set through
        ''' the size helpers stops deciding its bounds. The result is the same whether the size is
        ''' set before or after this call.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' The MarshalAs attribute only matters when the method is called across an interop
        ''' boundary. A managed call passes the Font reference through unchanged. The font becomes
        ''' the control's own font and is no longer taken from its parent.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' Behaves the same as SetLocation1. The numbered copies of each setter share no state, so
        ''' any copy can be used in place of another of the same kind without a change in behavior.
        ''' </summary>
        Friend Shared Sub SetLocation2(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName2(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize2(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex2(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText2(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Anchor keeps the chosen edges at a fixed distance from the parent's matching edges when
        ''' the parent resizes. Anchoring both Left and Right makes the control stretch with the
        ''' parent's width. The distances come from the control's position within its parent.
        ''' </summary>
        Friend Shared Sub SetAnchor(ByVal a As Object, ByVal b As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = b
        End Sub
        ''' <summary>
        ''' Returns the container's own child collection, not a snapshot. That is why the result can
        ''' be passed straight to the matching add helper, and why adding through it changes the
        ''' container at once.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The argument must really be a ControlCollection, such as one returned by a GetControls
        ''' helper, or the cast fails. Adding sets the child's Parent to the collection's owner. A
        ''' control already inside another container is moved rather than duplicated, since a
        ''' control has one parent.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls2(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl2(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls3(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl3(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls4(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl4(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub SetLocation3(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName3(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize3(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex3(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Function GetControls5(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl5(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls6(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl6(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls7(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl7(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls8(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl8(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls9(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl9(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Like the other numbered collection getters, this one is interchangeable with its
        ''' siblings. What matters is that its result goes to an add helper for the intended
        ''' container. Adding a child to the wrong container's collection re-parents it silently.
        ''' </summary>
        Friend Shared Function GetControls10(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl10(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub SetLocation4(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName4(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize4(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex4(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' TabStop False lets the Tab key skip the group box itself, while its children keep their
        ''' own tab stops and are still reached in their TabIndex order.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' The group box text is drawn as a caption inside the frame's top border. The same
        ''' ampersand rule as for labels applies to access keys.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.GroupBox).Text = b
        End Sub
        Friend Shared Sub SetLabelAutoSize2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub SetFont2(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub SetLocation5(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName5(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize5(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex5(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText3(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub SetLabelAutoSize3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Font is an ambient property. Child controls that never had their own Font set follow the
        ''' font of the control they are added to, so setting it on a container also changes their
        ''' text size.
        ''' </summary>
        Friend Shared Sub SetFont3(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub SetLocation6(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName6(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize6(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex6(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Setting Text on an AutoSize label recomputes its size right away, which can push it
        ''' across neighbouring controls if the new text is longer than the layout expected.
        ''' </summary>
        Friend Shared Sub SetLabelText4(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Function GetControls11(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl11(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls12(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl12(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub SetLocation7(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName7(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize7(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex7(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Function GetControls13(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl13(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls14(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl14(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls15(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl15(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Disabling a container makes all its children act disabled while each child's own Enabled
        ''' value stays as set. Re-enabling the container restores them, and a disabled control
        ''' skips focus and ignores input.
        ''' </summary>
        Friend Shared Sub SetEnabled1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Enabled = b
        End Sub
        Friend Shared Sub SetLocation8(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName8(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize8(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex8(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLocation9(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        ''' <summary>
        ''' MaxLength limits only what the user types or pastes. Text assigned in code through the
        ''' Text property is not cut to this length, so values set by program can be longer than the
        ''' limit.
        ''' </summary>
        Friend Shared Sub SetMaxLength(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Friend Shared Sub SetName9(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize9(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex9(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Setting Text on a text box can raise TextChanged, so any handler attached to the box
        ''' runs during the assignment, before the caller's next statement.
        ''' </summary>
        Friend Shared Sub SetTextBoxText1(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' TextAlign only moves the text inside the box horizontally. It does not change the value
        ''' read back from Text.
        ''' </summary>
        Friend Shared Sub SetTextAlign(ByVal a As Object, ByVal b As System.Windows.Forms.HorizontalAlignment)
            CType(a, System.Windows.Forms.TextBox).TextAlign = b
        End Sub
        Friend Shared Sub SetLabelAutoSize4(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub SetLocation10(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName10(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize10(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex10(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText5(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub SetLabelAutoSize5(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Same font assignment as the other font helpers. With AutoSizeMode.Font scaling, a larger
        ''' font can also grow the control's size when layout resumes.
        ''' </summary>
        Friend Shared Sub SetFont4(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        Friend Shared Sub SetLocation11(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName11(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize11(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex11(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText6(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' With AutoSize True a button control grows to fit its text. For a Button, whose
        ''' AutoSizeMode defaults to GrowOnly, the size set by the size helper remains the minimum
        ''' and the control never shrinks below it.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetLocation12(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName12(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize12(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex12(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetButtonText1(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' When True the button face is painted by the current visual style and any BackColor set
        ''' on the control is not used for the face. When False the BackColor, possibly inherited
        ''' from the form, fills it.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' BorderStyle draws a frame around the panel. A frame takes space from the client area, so
        ''' child positions are measured from inside the frame.
        ''' </summary>
        Friend Shared Sub SetPanelBorderStyle(ByVal a As Object, ByVal b As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Panel).BorderStyle = b
        End Sub
        Friend Shared Function GetControls16(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl16(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls17(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl17(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Sub SetLocation13(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName13(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize13(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex13(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetButtonAutoSize2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetLocation14(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName14(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize14(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex14(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Radio buttons that share a container form one group in which arrow keys move the checked
        ''' mark. TabStop decides whether the Tab key can land on this particular button.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub SetButtonText2(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        Friend Shared Sub SetButtonAutoSize3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetLocation15(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName15(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize15(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex15(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetRadioTabStop1 and interchangeable with it.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).TabStop = b
        End Sub
        Friend Shared Sub SetButtonText3(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = b
        End Sub
        Friend Shared Sub SetLocation16(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName16(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize16(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex16(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same label text rule as the other label helpers: ampersands mark access keys unless
        ''' doubled.
        ''' </summary>
        Friend Shared Sub SetLabelText7(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Sub SetLabelAutoSize6(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = b
        End Sub
        Friend Shared Sub SetLocation17(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = b
        End Sub
        Friend Shared Sub SetName17(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetSize17(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = b
        End Sub
        Friend Shared Sub SetTabIndex17(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText8(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' AutoScaleMode picks how the form and its children are scaled. Font scales by the ratio
        ''' of the current font size to the design font size, Dpi by the screen DPI ratio, and None
        ''' turns scaling off.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal a As Object, ByVal b As System.Windows.Forms.AutoScaleMode)
            CType(a, System.Windows.Forms.ContainerControl).AutoScaleMode = b
        End Sub
        ''' <summary>
        ''' Takes no target. It returns the fixed system colour so a caller can pass it to the back
        ''' colour helper.
        ''' </summary>
        Friend Shared Function GetWhite() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' BackColor is ambient. Children that never set their own back colour, such as labels and
        ''' panels, show this colour too, while buttons using visual-style back colour keep the
        ''' themed face.
        ''' </summary>
        Friend Shared Sub SetFormBackColor(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a, System.Windows.Forms.Form).BackColor = b
        End Sub
        ''' <summary>
        ''' ClientSize is the area inside the borders and title bar. The form's outer Size is
        ''' derived from it, so the same client size yields a larger window under a thicker border
        ''' style.
        ''' </summary>
        Friend Shared Sub SetClientSize(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a, System.Windows.Forms.Form).ClientSize = b
        End Sub
        ''' <summary>
        ''' ControlBox False removes the whole set of title-bar buttons. The maximize and minimize
        ''' settings then have no visible effect, and the user cannot close the window from the
        ''' title bar.
        ''' </summary>
        Friend Shared Sub SetControlBox(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).ControlBox = b
        End Sub
        Friend Shared Function GetControls18(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl18(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls19(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl19(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls20(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl20(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls21(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl21(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls22(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl22(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        Friend Shared Function GetControls23(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub AddControl23(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Set on the form, the font reaches every child without its own font, because Font is
        ''' ambient. Under Font scaling it also becomes the basis for scaling.
        ''' </summary>
        Friend Shared Sub SetFont5(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = b
        End Sub
        ''' <summary>
        ''' A fixed border style stops the user from resizing the window by dragging. The client
        ''' size set elsewhere then stays the size the user sees.
        ''' </summary>
        Friend Shared Sub SetFormBorderStyle(ByVal a As Object, ByVal b As System.Windows.Forms.FormBorderStyle)
            CType(a, System.Windows.Forms.Form).FormBorderStyle = b
        End Sub
        Friend Shared Sub SetMaximizeBox(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).MaximizeBox = b
        End Sub
        Friend Shared Sub SetMinimizeBox(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).MinimizeBox = b
        End Sub
        Friend Shared Sub SetName18(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Control).Name = b
        End Sub
        Friend Shared Sub SetShowInTaskbar(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Form).ShowInTaskbar = b
        End Sub
        ''' <summary>
        ''' StartPosition is read when the form is first shown. Changing it after the form is
        ''' visible does not move the window.
        ''' </summary>
        Friend Shared Sub SetStartPosition(ByVal a As Object, ByVal b As System.Windows.Forms.FormStartPosition)
            CType(a, System.Windows.Forms.Form).StartPosition = b
        End Sub
        ''' <summary>
        ''' For a Form, Text is the caption shown in the title bar, and in the taskbar button when
        ''' ShowInTaskbar is True.
        ''' </summary>
        Friend Shared Sub SetFormText(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.Form).Text = b
        End Sub
        ''' <summary>
        ''' ResumeLayout undoes one SuspendLayout on the same control. With the argument True, any
        ''' pending layout runs right away. With False, layout is only re-enabled, which is why the
        ''' PerformLayout helpers can follow to run it explicitly.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub ResumeLayout2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' PerformLayout forces the control to lay out its children now, applying Anchor and
        ''' AutoSize results. It is the step that follows a ResumeLayout(False) on the same control.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout2(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout4(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub ResumeLayout5(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout3(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout6(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout4(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout7(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout5(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout8(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout6(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Same as the other resume helpers. Each resume should match exactly one suspend on the
        ''' same control, because extra suspends left unresumed keep layout switched off for that
        ''' control.
        ''' </summary>
        Friend Shared Sub ResumeLayout9(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout7(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout10(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout8(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout11(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Same forced layout as the other PerformLayout helpers. Calling it on a container lays
        ''' out only that container's children, not the whole form.
        ''' </summary>
        Friend Shared Sub PerformLayout9(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout12(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub ResumeLayout13(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout10(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout14(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub ResumeLayout15(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout11(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout16(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout12(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout17(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout13(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub ResumeLayout18(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub PerformLayout14(ByVal a As Object)
            CType(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Last resume in the set. When given the form itself with a False argument, the form's
        ''' pending layout only runs later, on a PerformLayout call or when the form is shown.
        ''' </summary>
        Friend Shared Sub ResumeLayout19(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' AddHandler appends a subscription each time it is called, so calling this twice with the
        ''' same delegate makes the handler run twice per key press. The handler can set e.Handled
        ''' True to stop the character from reaching the control.
        ''' </summary>
        Friend Shared Sub AddKeyPressHandler(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        ''' <summary>
        ''' ImeMode controls the input method editor state while the control has focus. It has
        ''' effect only on systems with an IME installed.
        ''' </summary>
        Friend Shared Sub SetImeMode(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        ''' <summary>
        ''' Open throws InvalidOperationException if the connection is already open. A failure to
        ''' reach the server surfaces as a SqlException from this call.
        ''' </summary>
        Friend Shared Sub OpenConnection(ByVal a As Object)
            CType(a, System.Data.SqlClient.SqlConnection).Open()
        End Sub
        ''' <summary>
        ''' The command returned is already bound to this connection. It can run only while the
        ''' connection is open and is not yet holding an active reader.
        ''' </summary>
        Friend Shared Function CreateSqlCommand(ByVal a As Object) As System.Data.SqlClient.SqlCommand
            Return CType(a, System.Data.SqlClient.SqlConnection).CreateCommand()
        End Function
        ''' <summary>
        ''' Visual Basic's &amp; treats a Nothing string as empty, so Concat3("a", Nothing, "c")
        ''' returns "ac" rather than throwing.
        ''' </summary>
        Friend Shared Function Concat3(ByVal a As String, ByVal b As String, ByVal c As String) As String
            Return a & b & c
        End Function
        ''' <summary>
        ''' The command text is sent to the server exactly as given. Whatever string the
        ''' concatenation helpers produced is what runs.
        ''' </summary>
        Friend Shared Sub SetCommandText(ByVal a As Object, ByVal b As String)
            CType(a, System.Data.SqlClient.SqlCommand).CommandText = b
        End Sub
        ''' <summary>
        ''' The command's connection must be open. While the returned reader stays open the
        ''' connection is busy, and another command on it fails unless multiple active result sets
        ''' are enabled. The reader should be closed or disposed before the connection is reused.
        ''' </summary>
        Friend Shared Function ExecuteSqlReader(ByVal a As Object) As System.Data.SqlClient.SqlDataReader
            Return CType(a, System.Data.SqlClient.SqlCommand).ExecuteReader()
        End Function
        ''' <summary>
        ''' Rows from the reader's current result set are added to any rows already in the table. If
        ''' the table has a primary key, incoming rows whose key matches an existing row update that
        ''' row. Columns the table lacks are created from the reader's schema.
        ''' </summary>
        Friend Shared Sub LoadTable(ByVal a As Object, ByVal b As System.Data.IDataReader)
            CType(a, System.Data.DataTable).Load(b)
        End Sub
        Friend Shared Function GetRows1(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Count is zero when the query returned no rows. A caller should check it before reading
        ''' row 0, since GetRow on an empty collection throws.
        ''' </summary>
        Friend Shared Function GetRowCount(ByVal a As Object) As Integer
            Return CType(a, System.Data.DataRowCollection).Count
        End Function
        Friend Shared Function GetRows2(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' The index is zero-based. An index at or beyond the row count throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function GetRow(ByVal a As Object, ByVal b As Integer) As System.Data.DataRow
            Return CType(a, System.Data.DataRowCollection)(b)
        End Function
        ''' <summary>
        ''' The column is found by name, case-insensitively. An unknown name throws
        ''' ArgumentException. A database NULL comes back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function GetField1(ByVal a As Object, ByVal b As String) As Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' CBool maps 0 to False and any other number to True, and parses strings such as "True" or
        ''' "1". DBNull.Value throws InvalidCastException, so a nullable bit column must be checked
        ''' first.
        ''' </summary>
        Friend Shared Function ToBoolean1(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Function GetField2(ByVal a As Object, ByVal b As String) As Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' CInt rounds to the nearest integer, with halves going to the even neighbour, so 2.5
        ''' becomes 2 and 3.5 becomes 4. Values outside the Int32 range throw OverflowException, and
        ''' DBNull.Value throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ToInteger1(ByVal a As Object) As Integer
            Return CInt(a)
        End Function
        Friend Shared Function GetField3(ByVal a As Object, ByVal b As String) As Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        Friend Shared Function ToInteger2(ByVal a As Object) As Integer
            Return CInt(a)
        End Function
        Friend Shared Function GetField4(ByVal a As Object, ByVal b As String) As Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        Friend Shared Function ToBoolean2(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Function GetField5(ByVal a As Object, ByVal b As String) As Object
            Return CType(a, System.Data.DataRow)(b)
        End Function
        ''' <summary>
        ''' CStr formats numbers with the current culture and turns True into "True". It is meant
        ''' for a text column read through the field helpers.
        ''' </summary>
        Friend Shared Function ToText(ByVal a As Object) As String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Clear removes all rows but keeps the columns, so the same table can be loaded again with
        ''' the same schema.
        ''' </summary>
        Friend Shared Sub ClearTable(ByVal a As Object)
            CType(a, System.Data.DataTable).Clear()
        End Sub
        ''' <summary>
        ''' DataTable derives from MarshalByValueComponent, so the cast succeeds for a table. Other
        ''' objects throw InvalidCastException.
        ''' </summary>
        Friend Shared Sub DisposeTable(ByVal a As Object)
            CType(a, System.ComponentModel.MarshalByValueComponent).Dispose()
        End Sub
        ''' <summary>
        ''' The cast to IDisposable makes this work for readers, commands and connections alike.
        ''' Disposing an open connection or reader also closes it.
        ''' </summary>
        Friend Shared Sub DisposeObject1(ByVal a As Object)
            CType(a, System.IDisposable).Dispose()
        End Sub
        Friend Shared Sub DisposeObject2(ByVal a As Object)
            CType(a, System.IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' IsNumeric returns False for Nothing and for text that does not parse as a number. It
        ''' returns True for "3.7" and for very large values, both of which still need care before
        ''' CInt.
        ''' </summary>
        Friend Shared Function IsNumber(ByVal a As Object) As Boolean
            Return IsNumeric(a)
        End Function
        ''' <summary>
        ''' A string passed through CInt is parsed and then rounded as a number. "3.7" gives 4,
        ''' "2.5" gives 2, text that is not numeric throws InvalidCastException, and a value past
        ''' the Int32 range throws OverflowException.
        ''' </summary>
        Friend Shared Function ToInteger3(ByVal a As String) As Integer
            Return CInt(a)
        End Function
        Friend Shared Function ToInteger4(ByVal a As String) As Integer
            Return CInt(a)
        End Function
        ''' <summary>
        ''' Checking a radio button whose AutoCheck is True unchecks the other radio buttons in the
        ''' same container, and CheckedChanged fires on both.
        ''' </summary>
        Friend Shared Sub SetRadioChecked1(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        Friend Shared Sub SetRadioChecked2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        ''' <summary>
        ''' An index of -1 clears the selection. Any index below -1 or at or beyond the item count
        ''' throws ArgumentOutOfRangeException. A change raises SelectedIndexChanged before the call
        ''' returns.
        ''' </summary>
        Friend Shared Sub SetSelectedIndex1(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.ComboBox).SelectedIndex = b
        End Sub
        Friend Shared Sub SetSelectedIndex2(ByVal a As Object, ByVal b As Integer)
            CType(a, System.Windows.Forms.ComboBox).SelectedIndex = b
        End Sub
        Friend Shared Sub SetEnabled2(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Enabled = b
        End Sub
        Friend Shared Sub SetRadioChecked3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        Friend Shared Sub SetRadioChecked4(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        ''' <summary>
        ''' Same assignment as SetTextBoxText1, so any TextChanged handler on the box runs during
        ''' the call.
        ''' </summary>
        Friend Shared Sub SetTextBoxText2(ByVal a As Object, ByVal b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub SetEnabled3(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.Control).Enabled = b
        End Sub
        Friend Shared Sub SetRadioChecked5(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        ''' <summary>
        ''' Records the exception in the Visual Basic Err object, so Err.Number and Err.Description
        ''' describe it until ClearError resets them.
        ''' </summary>
        Friend Shared Sub SetError(ByVal a As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(a)
        End Sub
        ''' <summary>
        ''' Message is the exception's own text. For a SqlException it carries the server's error
        ''' text, and for a conversion failure it names the types involved.
        ''' </summary>
        Friend Shared Function GetMessage(ByVal a As Object) As String
            Return CType(a, System.Exception).Message
        End Function
        ''' <summary>
        ''' Same Nothing-as-empty rule as Concat3: Concat2(Nothing, "x") returns "x".
        ''' </summary>
        Friend Shared Function Concat2(ByVal a As String, ByVal b As String) As String
            Return a & b
        End Function
        ''' <summary>
        ''' The first string is the message body and the second the caption. The call blocks until
        ''' the user closes the box and returns the DialogResult of the button pressed, for example
        ''' DialogResult.OK for an OK-only box.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal a As String, ByVal b As String, ByVal c As System.Windows.Forms.MessageBoxButtons, ByVal d As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(a, b, c, d)
        End Function
        Friend Shared Sub SetRadioChecked6(ByVal a As Object, ByVal b As Boolean)
            CType(a, System.Windows.Forms.RadioButton).Checked = b
        End Sub
        ''' <summary>
        ''' Resets the Err object set by SetError, so later code reading Err no longer sees the
        ''' earlier exception.
        ''' </summary>
        Friend Shared Sub ClearError()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub
        Friend Shared Function GetRadioChecked1(ByVal a As Object) As Boolean
            Return CType(a, System.Windows.Forms.RadioButton).Checked
        End Function
        ''' <summary>
        ''' Returns -1 when no item is selected, so a caller using the value as an index must handle
        ''' that case.
        ''' </summary>
        Friend Shared Function GetSelectedIndex(ByVal a As Object) As Integer
            Return CType(a, System.Windows.Forms.ComboBox).SelectedIndex
        End Function
        Friend Shared Function GetRadioChecked2(ByVal a As Object) As Boolean
            Return CType(a, System.Windows.Forms.RadioButton).Checked
        End Function
        ''' <summary>
        ''' Returns the text as the user left it, with no trimming. Surrounding spaces therefore
        ''' reach the conversion helpers.
        ''' </summary>
        Friend Shared Function GetTextBoxText(ByVal a As Object) As String
            Return CType(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Same conversion as ToInteger3. A value checked only with IsNumber can still round or
        ''' overflow here, for example "12.5" becomes 12.
        ''' </summary>
        Friend Shared Function ToInteger5(ByVal a As String) As Integer
            Return CInt(a)
        End Function
        ''' <summary>
        ''' Behaves like ShowMessage1. It blocks until the user answers and returns the chosen
        ''' DialogResult.
        ''' </summary>
        Friend Shared Function ShowMessage2(ByVal a As String, ByVal b As String, ByVal c As System.Windows.Forms.MessageBoxButtons, ByVal d As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(a, b, c, d)
        End Function

    End Class

End Class
