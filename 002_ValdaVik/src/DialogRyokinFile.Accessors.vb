' Wraps single WinForms, ADO.NET and file-output operations in static shims. Each shim casts its
' Object argument to one framework type and then sets, reads or calls exactly one member. The
' shims fall into a few groups: control and form setup, layout resumption, radio and file-dialog
' handling, DataTable and DataRow reading with type conversion, string joining and comparison, and
' StreamWriter output. All members are Shared and the nested class has no fields, so the shims
' hold no state between calls. Any ordering rules come from the wrapped framework members, such as
' pairing ResumeLayout with SuspendLayout, showing a file dialog before reading its FileName, or
' closing a writer before its output is complete.
Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    Partial Friend Class Accessors

        ''' <summary>
        ''' Casts the target to RadioButton, so any other control type throws InvalidCastException.
        ''' A Nothing target passes the cast and then fails with NullReferenceException on the
        ''' property set.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase rather than Button, so it also accepts RadioButton and CheckBox
        ''' targets, since both derive from ButtonBase.
        ''' </summary>
        Friend Shared Sub SetButtonText1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        ''' <summary>
        ''' With True, the button paints its background from the current visual style instead of its
        ''' BackColor. With False, BackColor is used.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' When AutoSize is True, the label resizes itself to fit its text. A Size set on that
        ''' label afterwards does not hold, so only set sizes on labels left at False.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute only matters when the Font crosses a COM boundary. A managed
        ''' call passes the Font reference unchanged and the method just assigns it.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Needs no target and returns the shared Color.Gray value, so its result can be passed
        ''' straight into SetForeColor.
        ''' </summary>
        Friend Shared Function GetGrayColor() As Color
            Return Color.Gray
        End Function

        ''' <summary>
        ''' Accepts any Control. On a container, the ForeColor also becomes the inherited fore color
        ''' of any child that has not set its own.
        ''' </summary>
        Friend Shared Sub SetForeColor(ByVal target As Object, ByVal value As Color)
            CType(target, System.Windows.Forms.Control).ForeColor = value
        End Sub

        ''' <summary>
        ''' Location is measured in the parent's client coordinates. For example, Point(12, 40)
        ''' places the control 12 pixels from the parent's left edge and 40 pixels from its top.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Sets the control's Name, which is the key used for keyed lookups in a ControlCollection.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Size is the outer size, including borders. SetClientSize is the matching shim for a
        ''' form's inner area.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' TabIndex only orders focus among siblings in the same container. Each container has its
        ''' own tab sequence.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts to Label, so passing a button or group box here throws InvalidCastException even
        ''' though those controls also have Text.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Setting Visible to False on a container also hides all of its children.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' AutoSize on a ButtonBase lets the control grow to fit its text. With the default
        ''' grow-only mode, it does not shrink below the Size already set.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        ''' <summary>
        ''' Same body as SetFont1. Each numbered copy of a setter is a separate method, so editing
        ''' one copy leaves the other copies unchanged.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation2(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Same body as SetSize1. Any numbered Set shim works on any target of the cast type, not
        ''' only on one particular control.
        ''' </summary>
        Friend Shared Sub SetSize2(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex2(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Same body as SetRadioTabStop1. The target must be a RadioButton, not just any
        ''' ButtonBase.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        ''' <summary>
        ''' Accepts any ButtonBase. An ampersand in the text marks the following letter as the
        ''' keyboard mnemonic.
        ''' </summary>
        Friend Shared Sub SetButtonText2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        Friend Shared Sub SetButtonAutoSize2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        Friend Shared Sub SetFont3(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation3(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName3(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize3(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex3(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetRadioTabStop3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        Friend Shared Sub SetButtonText3(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Returns the live child collection of the control, not a copy. Pass it to the matching
        ''' AddControlN shim, which expects this collection as its target.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The target must be a ControlCollection, not the control itself; passing a form instead
        ''' of its Controls throws InvalidCastException. Adding a control that already belongs to
        ''' another container moves it out of that container.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        ''' <summary>
        ''' Same body as GetControls1. Each call returns the collection that belongs to whichever
        ''' control is passed in.
        ''' </summary>
        Friend Shared Function GetControls2(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Same body as AddControl1. The most recently added control sits at the end of the
        ''' collection.
        ''' </summary>
        Friend Shared Sub AddControl2(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function GetControls3(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl3(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Sub SetFont4(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation4(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName4(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize4(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex4(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Casts to GroupBox, so a Panel or other container passed here throws InvalidCastException
        ''' even though they also expose TabStop.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub

        ''' <summary>
        ''' The group box draws this text as the caption set into its top border line.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.GroupBox).Text = value
        End Sub

        ''' <summary>
        ''' Same as the other ButtonAutoSize shims: the control grows to fit its text once the text
        ''' is set.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        Friend Shared Sub SetFont5(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation5(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName5(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize5(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex5(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Same body as SetRadioTabStop1.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        Friend Shared Sub SetButtonText4(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Same body as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        Friend Shared Sub SetFont6(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation6(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName6(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize6(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex6(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetRadioTabStop5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        Friend Shared Sub SetButtonText5(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        Friend Shared Sub SetButtonAutoSize5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub

        ''' <summary>
        ''' Same body as SetFont1. Child controls that have not set their own Font inherit the font
        ''' of their container.
        ''' </summary>
        Friend Shared Sub SetFont7(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation7(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName7(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize7(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex7(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetRadioTabStop6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub

        Friend Shared Sub SetButtonText6(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' With FlatStyle.System, the operating system draws the button, so its BackColor and image
        ''' settings no longer change how it looks.
        ''' </summary>
        Friend Shared Sub SetFlatStyle(ByVal target As Object, ByVal value As System.Windows.Forms.FlatStyle)
            CType(target, System.Windows.Forms.ButtonBase).FlatStyle = value
        End Sub

        Friend Shared Sub SetLocation8(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName8(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize8(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex8(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Unlike the RadioButton and GroupBox variants, this casts only to Control, so it works
        ''' for any control type.
        ''' </summary>
        Friend Shared Sub SetTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).TabStop = value
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor7(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub

        ''' <summary>
        ''' Same body as SetLabelAutoSize1. Set AutoSize before Text if the label must fit each new
        ''' text.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub SetFont8(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation9(ByVal target As Object, ByVal value As Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName9(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize9(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex9(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetLabelText2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Casts to ContainerControl. AutoScaleMode chooses whether children are rescaled by font
        ''' size or by DPI when these differ from the values the layout was designed for.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal target As Object, ByVal value As System.Windows.Forms.AutoScaleMode)
            CType(target, System.Windows.Forms.ContainerControl).AutoScaleMode = value
        End Sub

        ''' <summary>
        ''' Needs no target and supplies Color.White. Controls that leave BackColor unset show the
        ''' form's back color.
        ''' </summary>
        Friend Shared Function GetWhiteColor() As Color
            Return Color.White
        End Function

        ''' <summary>
        ''' Casts to Form specifically, so only a form target is accepted even though every Control
        ''' has BackColor.
        ''' </summary>
        Friend Shared Sub SetFormBackColor(ByVal target As Object, ByVal value As Color)
            CType(target, System.Windows.Forms.Form).BackColor = value
        End Sub

        ''' <summary>
        ''' ClientSize excludes the title bar and borders. The resulting outer Size therefore
        ''' depends on the form's border style.
        ''' </summary>
        Friend Shared Sub SetClientSize(ByVal target As Object, ByVal value As Size)
            CType(target, System.Windows.Forms.Form).ClientSize = value
        End Sub

        ''' <summary>
        ''' With ControlBox set to False, the title bar shows no system menu and no minimize,
        ''' maximize or close buttons, whatever SetMaximizeBox and SetMinimizeBox set.
        ''' </summary>
        Friend Shared Sub SetControlBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).ControlBox = value
        End Sub

        ''' <summary>
        ''' Same body as GetControls1. Pass the result only to an AddControlN shim.
        ''' </summary>
        Friend Shared Function GetControls4(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Same body as AddControl1. Controls added to a form's collection appear as direct
        ''' children of that form.
        ''' </summary>
        Friend Shared Sub AddControl4(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function GetControls5(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl5(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function GetControls6(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl6(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function GetControls7(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl7(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Sub SetFont9(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' The fixed border styles stop the user from resizing the form by dragging its edges.
        ''' </summary>
        Friend Shared Sub SetFormBorderStyle(ByVal target As Object, ByVal value As System.Windows.Forms.FormBorderStyle)
            CType(target, System.Windows.Forms.Form).FormBorderStyle = value
        End Sub

        ''' <summary>
        ''' The maximize button is not shown when ControlBox is False.
        ''' </summary>
        Friend Shared Sub SetMaximizeBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).MaximizeBox = value
        End Sub

        Friend Shared Sub SetMinimizeBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).MinimizeBox = value
        End Sub

        ''' <summary>
        ''' Casts to Control, so a form's name can be set here as well.
        ''' </summary>
        Friend Shared Sub SetName10(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' With False, the form gets no taskbar entry of its own.
        ''' </summary>
        Friend Shared Sub SetShowInTaskbar(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).ShowInTaskbar = value
        End Sub

        ''' <summary>
        ''' StartPosition is applied when the form is first shown, so it must be set before Show or
        ''' ShowDialog to have any effect.
        ''' </summary>
        Friend Shared Sub SetStartPosition(ByVal target As Object, ByVal value As System.Windows.Forms.FormStartPosition)
            CType(target, System.Windows.Forms.Form).StartPosition = value
        End Sub

        ''' <summary>
        ''' For a form, Text is the caption shown in the title bar.
        ''' </summary>
        Friend Shared Sub SetFormText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Form).Text = value
        End Sub

        ''' <summary>
        ''' ResumeLayout ends a SuspendLayout batch on the target. True runs the pending layout at
        ''' once; False only lifts the suspension. Each ResumeLayout must match one earlier
        ''' SuspendLayout, or layout stays suspended.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' PerformLayout forces a layout pass immediately. This is what makes changes resumed with
        ''' ResumeLayout(False) take visible effect.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' The target must implement ISupportInitialize. EndInit closes a BeginInit batch so the
        ''' component applies the settings it held back during initialization.
        ''' </summary>
        Friend Shared Sub EndInit(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        ''' <summary>
        ''' Same body as ResumeLayout1. Resuming an inner container before its parent lets the
        ''' parent's later layout pass see the children's final sizes.
        ''' </summary>
        Friend Shared Sub ResumeLayout2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' Same body as PerformLayout1.
        ''' </summary>
        Friend Shared Sub PerformLayout2(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout3(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout7(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout4(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout8(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout9(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout5(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout10(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout6(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout11(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout7(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout12(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout8(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout13(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout9(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout14(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout10(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        ''' <summary>
        ''' CStr on an Integer gives its decimal digits, with a leading minus for negative values.
        ''' For example, 42 becomes "42" and -7 becomes "-7".
        ''' </summary>
        Friend Shared Function IntegerToString1(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Plain string concatenation, where a Nothing argument acts as an empty string. For
        ''' example, ConcatTwo1(Nothing, "x") returns "x".
        ''' </summary>
        Friend Shared Function ConcatTwo1(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' DataTable.Select parses the string as a column expression, such as "ID = 5". A malformed
        ''' expression throws. String literals inside the expression use single quotes, so a quote
        ''' inside a value must be doubled. The result is an array that is empty when no row
        ''' matches.
        ''' </summary>
        Friend Shared Function SelectRows1(ByVal target As Object, ByVal value As String) As System.Data.DataRow()
            Return CType(target, System.Data.DataTable).Select(value)
        End Function

        ''' <summary>
        ''' Indexing by a column name the table lacks throws ArgumentException. An empty cell comes
        ''' back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function GetItem1(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        ''' <summary>
        ''' CStr throws InvalidCastException on DBNull.Value. A nullable cell read through a
        ''' GetItemN shim therefore needs an IsNullN check first.
        ''' </summary>
        Friend Shared Function ObjectToString1(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Joins three strings in order. For example, ConcatThree1("A", "-", "B") returns "A-B".
        ''' </summary>
        Friend Shared Function ConcatThree1(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' Casts to Label. The label's size changes with the new text only when its AutoSize is
        ''' True.
        ''' </summary>
        Friend Shared Sub SetLabelText3(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Same body as ConcatThree1.
        ''' </summary>
        Friend Shared Function ConcatThree2(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Sub SetLabelText4(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetLabelText5(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetLabelText6(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetLabelText7(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Same body as SetVisible1.
        ''' </summary>
        Friend Shared Sub SetVisible2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub SetLabelText8(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetVisible3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Focus returns False instead of throwing when the control cannot take focus yet, for
        ''' example when it is hidden, disabled or its form is not yet shown.
        ''' </summary>
        Friend Shared Function FocusControl(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.Control).Focus()
        End Function

        ''' <summary>
        ''' Close on a form shown with ShowDialog hides it and lets ShowDialog return without
        ''' disposing it. On a modeless form, Close also disposes the form.
        ''' </summary>
        Friend Shared Sub CloseForm1(ByVal target As Object)
            CType(target, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Sub SetVisible4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible7(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub SetVisible8(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Same body as CloseForm1.
        ''' </summary>
        Friend Shared Sub CloseForm2(ByVal target As Object)
            CType(target, System.Windows.Forms.Form).Close()
        End Sub

        ''' <summary>
        ''' Reads Checked. With AutoCheck on, WinForms keeps at most one radio button checked per
        ''' container, so a chain of IsCheckedN tests finds the single selected option.
        ''' </summary>
        Friend Shared Function IsChecked1(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked2(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked3(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked4(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function IsChecked5(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Same body as ConcatTwo1.
        ''' </summary>
        Friend Shared Function ConcatTwo2(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' A FileName set before ShowDialog is offered as the suggested name. After OK, the
        ''' property holds the full path the user chose.
        ''' </summary>
        Friend Shared Sub SetFileName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.FileDialog).FileName = value
        End Sub

        Friend Shared Function IsChecked6(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' The filter must be description and pattern pairs separated by "|", for example "Text
        ''' (*.txt)|*.txt|All (*.*)|*.*". An odd number of parts throws ArgumentException.
        ''' </summary>
        Friend Shared Sub SetFilter1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.FileDialog).Filter = value
        End Sub

        ''' <summary>
        ''' Title replaces the dialog's caption bar text.
        ''' </summary>
        Friend Shared Sub SetTitle1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.FileDialog).Title = value
        End Sub

        Friend Shared Function IsChecked7(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub SetFilter2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.FileDialog).Filter = value
        End Sub

        Friend Shared Sub SetTitle2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.FileDialog).Title = value
        End Sub

        ''' <summary>
        ''' FilterIndex is 1-based. With the two-pair filter shown above, 2 selects the "All (*.*)"
        ''' entry.
        ''' </summary>
        Friend Shared Sub SetFilterIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.FileDialog).FilterIndex = value
        End Sub

        ''' <summary>
        ''' ShowDialog blocks until the dialog closes and returns DialogResult.OK when confirmed,
        ''' otherwise Cancel. Read FileName only after OK. Taking CommonDialog lets both open and
        ''' save dialogs pass.
        ''' </summary>
        Friend Shared Function ShowDialogResult(ByVal target As Object) As System.Windows.Forms.DialogResult
            Return CType(target, System.Windows.Forms.CommonDialog).ShowDialog()
        End Function

        ''' <summary>
        ''' Returns the busy pointer. Restore the pointer with GetDefaultCursor and SetCursor2 on
        ''' every exit path, including errors, or it stays busy over the control.
        ''' </summary>
        Friend Shared Function GetWaitCursor() As Cursor
            Return Cursors.WaitCursor
        End Function

        ''' <summary>
        ''' A cursor set on a form also applies over child controls that have not set their own
        ''' Cursor.
        ''' </summary>
        Friend Shared Sub SetCursor1(ByVal target As Object, ByVal value As Cursor)
            CType(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        Friend Shared Function IsChecked8(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Clone copies only the schema (columns and constraints) and no rows. The result is an
        ''' empty table of the same shape, ready for ImportRow.
        ''' </summary>
        Friend Shared Function CloneTable(ByVal target As Object) As System.Data.DataTable
            Return CType(target, System.Data.DataTable).Clone()
        End Function

        ''' <summary>
        ''' Same body as IntegerToString1. For example, 3 becomes "3" when building filter text.
        ''' </summary>
        Friend Shared Function IntegerToString2(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function ConcatTwo3(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Same body as SelectRows1. The returned rows still belong to the source table until they
        ''' are imported elsewhere.
        ''' </summary>
        Friend Shared Function SelectRows2(ByVal target As Object, ByVal value As String) As System.Data.DataRow()
            Return CType(target, System.Data.DataTable).Select(value)
        End Function

        ''' <summary>
        ''' ImportRow copies a row's values and RowState into the target. It matches columns by name
        ''' and drops values for columns the target lacks.
        ''' </summary>
        Friend Shared Sub ImportRow(ByVal target As Object, ByVal value As System.Data.DataRow)
            CType(target, System.Data.DataTable).ImportRow(value)
        End Sub

        ''' <summary>
        ''' Copy duplicates both schema and rows, so later edits to either table do not show in the
        ''' other.
        ''' </summary>
        Friend Shared Function CopyTable(ByVal target As Object) As System.Data.DataTable
            Return CType(target, System.Data.DataTable).Copy()
        End Function

        Friend Shared Function IsChecked9(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' After ShowDialog returns OK, this is the full path of the selected file.
        ''' </summary>
        Friend Shared Function GetFileName1(ByVal target As Object) As String
            Return CType(target, System.Windows.Forms.FileDialog).FileName
        End Function

        ''' <summary>
        ''' Owner is Nothing for a form shown without an owner, so check the result before using it.
        ''' </summary>
        Friend Shared Function GetOwner1(ByVal target As Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        Friend Shared Function IsChecked10(ByVal target As Object) As Boolean
            Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Same body as GetFileName1.
        ''' </summary>
        Friend Shared Function GetFileName2(ByVal target As Object) As String
            Return CType(target, System.Windows.Forms.FileDialog).FileName
        End Function

        Friend Shared Function GetOwner2(ByVal target As Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        ''' <summary>
        ''' Supplies the normal pointer, to undo GetWaitCursor.
        ''' </summary>
        Friend Shared Function GetDefaultCursor() As Cursor
            Return Cursors.Default
        End Function

        Friend Shared Sub SetCursor2(ByVal target As Object, ByVal value As Cursor)
            CType(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Looks up an encoding by name, such as "utf-8". An unknown name throws ArgumentException.
        ''' </summary>
        Friend Shared Function GetEncoding(ByVal name As String) As System.Text.Encoding
            Return System.Text.Encoding.GetEncoding(name)
        End Function

        ''' <summary>
        ''' StreamWriter.Write buffers its text and adds no line break. Text reaches the file only
        ''' on Flush, Close or Dispose, so the writer must be closed for the last pieces to be
        ''' saved.
        ''' </summary>
        Friend Shared Sub WriteText1(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        ''' <summary>
        ''' Same body as WriteText1. Any separators or line ends must be included in the value
        ''' itself.
        ''' </summary>
        Friend Shared Sub WriteText2(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText3(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText4(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText5(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText6(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText7(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText8(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        ''' <summary>
        ''' Same body as WriteText1. Successive calls append to the stream in call order.
        ''' </summary>
        Friend Shared Sub WriteText9(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText10(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText11(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText12(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText13(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText14(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText15(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        Friend Shared Sub WriteText16(ByVal target As Object, ByVal value As String)
            CType(target, System.IO.StreamWriter).Write(value)
        End Sub

        ''' <summary>
        ''' Returns the table's live row collection. Rows added to the table later also appear in
        ''' it.
        ''' </summary>
        Friend Shared Function GetRows1(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Count gives the loop bound. For example, a Count of 3 means valid indexes 0, 1 and 2.
        ''' </summary>
        Friend Shared Function GetRowCount(ByVal target As Object) As Integer
            Return CType(target, System.Data.DataRowCollection).Count
        End Function

        Friend Shared Function GetRows2(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' An index outside 0 to Count - 1 throws IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function GetRow(ByVal target As Object, ByVal index As Integer) As System.Data.DataRow
            Return CType(target, System.Data.DataRowCollection).Item(index)
        End Function

        Friend Shared Function GetItem2(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString2(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem3(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        ''' <summary>
        ''' Returns its argument unchanged, so a cell value can be held once and then tested with
        ''' IsNullN before it is converted.
        ''' </summary>
        Friend Shared Function GetValue1(ByVal value As Object) As Object
            Return value
        End Function

        ''' <summary>
        ''' IsDBNull is True only for DBNull.Value; an argument of Nothing gives False.
        ''' </summary>
        Friend Shared Function IsNull1(ByVal value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem4(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString3(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem5(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function GetValue2(ByVal value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull2(ByVal value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem6(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString4(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem7(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function GetValue3(ByVal value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull3(ByVal value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem8(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString5(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetItem9(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        ''' <summary>
        ''' CDec accepts numbers and numeric strings. DBNull or non-numeric text throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function ObjectToDecimal(ByVal value As Object) As Decimal
            Return CDec(value)
        End Function

        Friend Shared Function GetItem10(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        ''' <summary>
        ''' CBool maps 0 to False and any other number to True, and accepts the strings "True" and
        ''' "False". DBNull throws InvalidCastException.
        ''' </summary>
        Friend Shared Function ObjectToBoolean1(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem11(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean2(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem12(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean3(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem13(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean4(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem14(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean5(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem15(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean6(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem16(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToBoolean7(ByVal value As Object) As Boolean
            Return CBool(value)
        End Function

        Friend Shared Function GetItem17(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        ''' <summary>
        ''' CDbl converts numbers and numeric strings. Converting from Decimal can lose digits
        ''' beyond Double precision.
        ''' </summary>
        Friend Shared Function ObjectToDouble(ByVal value As Object) As Double
            Return CDbl(value)
        End Function

        Friend Shared Function GetItem18(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function GetValue4(ByVal value As Object) As Object
            Return value
        End Function

        ''' <summary>
        ''' Same body as IsNull1.
        ''' </summary>
        Friend Shared Function IsNull4(ByVal value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem19(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString6(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' CompareString returns -1, 0 or 1, and treats Nothing as equal to an empty string. With
        ''' textCompare True it ignores case using the current culture; with False it compares
        ''' character codes. For example, "abc" against "ABC" gives 0 with True and 1 with False.
        ''' </summary>
        Friend Shared Function CompareStrings1(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(first, second, textCompare)
        End Function

        Friend Shared Function CompareStrings2(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(first, second, textCompare)
        End Function

        ''' <summary>
        ''' Same body as ConcatTwo1.
        ''' </summary>
        Friend Shared Function ConcatTwo4(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        Friend Shared Function GetItem20(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function GetValue5(ByVal value As Object) As Object
            Return value
        End Function

        Friend Shared Function IsNull5(ByVal value As Object) As Boolean
            Return IsDBNull(value)
        End Function

        Friend Shared Function GetItem21(ByVal target As Object, ByVal value As String) As Object
            Return CType(target, System.Data.DataRow).Item(value)
        End Function

        Friend Shared Function ObjectToString7(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same body as CompareStrings1. Pass textCompare False when case must count, so that "A"
        ''' and "a" differ.
        ''' </summary>
        Friend Shared Function CompareStrings3(ByVal first As String, ByVal second As String, ByVal textCompare As Boolean) As Integer
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(first, second, textCompare)
        End Function
    End Class
End Class
