' Thin shared wrappers that each route one Windows Forms, ADO.NET, string or Visual Basic runtime
' operation through an Object-typed argument: nearly every method converts `target` to a single
' concrete type and then does one property set, property read, method call or handler attachment
' on it. The class holds no fields, so all state lives in the objects passed in. Methods chain
' through their return types. For example, GetComboItems feeds AddComboItems, GetControls feeds
' AddControl, and GetRows leads to GetRow, then GetField, then ToStr. The SQL members run from
' OpenConnection through BeginTransaction, SetTransaction and ExecuteNonQuery to Commit or
' Rollback and CloseConnection. A target of the wrong type fails at the conversion with
' InvalidCastException, and a Nothing target converts to Nothing and then fails with
' NullReferenceException on the member access.
Imports System.Data.SqlClient

Partial Public Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class CallProxies
        ''' <summary>
        ''' Assigns Control.Size in pixels, for example 120x21. Any control type works because the
        ''' conversion is to the Control base class. If the target is a Label with AutoSize on, the
        ''' label later resizes to fit its text, so this value does not hold.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal target As Object, ByVal value As System.Drawing.Size)
            ' CType to Control rather than a concrete type lets the same helper serve labels,
            ' combo boxes and the form itself.
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        ''' <summary>
        ''' Sets the Tab-key order position within the control's parent container. Keys move focus
        ''' from lower to higher values among siblings, and controls with equal values are ordered
        ''' by z-order.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Sets a Label's caption. Converting to Label rather than Control means passing any other
        ''' control type throws InvalidCastException, even though Control also has a Text property.
        ''' </summary>
        Friend Shared Sub SetLabelText1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Sets how a ComboBox accepts input. DropDownList limits the user to the listed items,
        ''' while DropDown also allows free typing in the edit box.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle1(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute on the Font parameter only affects calls that cross COM interop;
        ''' a managed caller passes the Font reference unchanged. Setting Control.Font also changes
        ''' the font that child controls inherit unless they set their own.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Turns on ListControl formatting, so displayed item text goes through the Format event
        ''' and FormatString rather than plain ToString.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub

        ''' <summary>
        ''' Returns the live ComboBox.ObjectCollection, not a copy. AddComboItems1 takes this
        ''' collection as its target, so items added there show up in the combo box at once.
        ''' </summary>
        Friend Shared Function GetComboItems1(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' Appends the array to the collection in array order. A Nothing array or a Nothing element
        ''' raises ArgumentNullException, because combo box items cannot be null. Existing items are
        ''' kept, so calling twice with the same array lists each item twice.
        ''' </summary>
        Friend Shared Sub AddComboItems1(ByVal target As Object, ByVal value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub

        ''' <summary>
        ''' Sets the top-left corner relative to the parent's client area. For example, Point(12,
        ''' 40) places the control 12 pixels right of and 40 pixels below the parent's client
        ''' origin.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        ''' <summary>
        ''' Sets Control.Name, the key that ControlCollection lookups by name use. Names are not
        ''' checked for uniqueness here.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Same Size assignment as SetSize1, kept as a separate entry point. Behaviour is identical
        ''' for any Control.
        ''' </summary>
        Friend Shared Sub SetSize2(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex2(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' With AutoSize set to True, the Label recomputes its Size from its Text and Font whenever
        ''' either changes, which overrides a Size assigned earlier through the SetSize helpers.
        ''' </summary>
        Friend Shared Sub SetAutoSize1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        ''' <summary>
        ''' Same as SetFont1. The interop marshaling attribute plays no part when the call comes
        ''' from managed code.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation2(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' Another Size entry point for any Control; a Nothing target fails with
        ''' NullReferenceException after the conversion returns Nothing.
        ''' </summary>
        Friend Shared Sub SetSize3(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex3(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Same Label-only text setter as SetLabelText1; a Button or TextBox target throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub SetLabelText2(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Identical to SetDropDownStyle1; the value must be a defined ComboBoxStyle member or the
        ''' property setter rejects it.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle2(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub

        Friend Shared Sub SetFont3(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetFormattingEnabled2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub

        ''' <summary>
        ''' Returns the items collection of a second combo box. AddComboItems2 converts its target
        ''' to this same collection type.
        ''' </summary>
        Friend Shared Function GetComboItems2(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' AddRange keeps the existing items and appends the new ones, so an empty array leaves the
        ''' list unchanged.
        ''' </summary>
        Friend Shared Sub AddComboItems2(ByVal target As Object, ByVal value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub

        Friend Shared Sub SetLocation3(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName3(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize4(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex4(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Same as SetAutoSize1. Setting False freezes the label at its current or assigned Size,
        ''' so long text may be clipped.
        ''' </summary>
        Friend Shared Sub SetAutoSize2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub SetFont4(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation4(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName4(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize5(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex5(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label-only text setter. An empty string is allowed and leaves an auto-sized label with
        ''' its minimal width.
        ''' </summary>
        Friend Shared Sub SetLabelText3(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetDropDownStyle3(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub

        Friend Shared Sub SetFont5(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetFormattingEnabled3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub

        ''' <summary>
        ''' Returns the items collection of a third combo box, for use by AddComboItems3.
        ''' </summary>
        Friend Shared Function GetComboItems3(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function

        ''' <summary>
        ''' Converts to ComboBox.ObjectCollection, so the target must be the collection returned by
        ''' a GetComboItems helper, not the ComboBox itself.
        ''' </summary>
        Friend Shared Sub AddComboItems3(ByVal target As Object, ByVal value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub

        Friend Shared Sub SetLocation5(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName5(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize6(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex6(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetAutoSize3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub SetFont6(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation6(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName6(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize7(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex7(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        ''' <summary>
        ''' Label text setter used before the AutoSize helpers; with AutoSize on, the text decides
        ''' the final label width.
        ''' </summary>
        Friend Shared Sub SetLabelText4(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetAutoSize4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub SetFont7(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation7(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName7(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize8(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex8(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetLabelText5(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub SetAutoSize5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub

        Friend Shared Sub SetFont8(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        Friend Shared Sub SetLocation8(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub

        Friend Shared Sub SetName8(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        Friend Shared Sub SetSize9(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub

        Friend Shared Sub SetTabIndex9(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub

        Friend Shared Sub SetLabelText6(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' AutoScaleMode lives on ContainerControl, so the target must be a Form, UserControl or
        ''' similar container. Font or Dpi mode rescales child sizes and locations when the runtime
        ''' font or DPI differs from the design values.
        ''' </summary>
        Friend Shared Sub SetAutoScaleMode(ByVal target As Object, ByVal value As System.Windows.Forms.AutoScaleMode)
            CType(target, System.Windows.Forms.ContainerControl).AutoScaleMode = value
        End Sub

        ''' <summary>
        ''' Takes no target and returns the Color.White constant, which SetFormBackColor can then
        ''' apply.
        ''' </summary>
        Friend Shared Function GetWhiteColor() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' Converts to Form, not Control, so only a form target is accepted here, although
        ''' BackColor exists on every control.
        ''' </summary>
        Friend Shared Sub SetFormBackColor(ByVal target As Object, ByVal value As System.Drawing.Color)
            CType(target, System.Windows.Forms.Form).BackColor = value
        End Sub

        ''' <summary>
        ''' ClientSize excludes the title bar and borders. For example, a ClientSize of 300x200 on a
        ''' bordered window gives an outer Size larger than 300x200 by the frame thickness.
        ''' </summary>
        Friend Shared Sub SetClientSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Form).ClientSize = value
        End Sub

        ''' <summary>
        ''' With ControlBox False the caption shows no minimize, maximize or close buttons, whatever
        ''' MaximizeBox and MinimizeBox say.
        ''' </summary>
        Friend Shared Sub SetControlBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).ControlBox = value
        End Sub

        ''' <summary>
        ''' Returns the live child collection of any control or form. AddControl1 takes it as its
        ''' target.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adds the control to the collection, which sets its Parent to the collection's owner. A
        ''' control already parented elsewhere is moved, not copied.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub

        Friend Shared Function GetControls2(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Same as AddControl1. The order of additions sets z-order, with the first added control
        ''' drawn on top.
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

        ''' <summary>
        ''' Font setter that, applied to a form, becomes the ambient font inherited by every child
        ''' that has not had its own font assigned.
        ''' </summary>
        Friend Shared Sub SetFont9(ByVal target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub

        ''' <summary>
        ''' Sets the window frame style. FixedDialog or FixedSingle stop the user from resizing by
        ''' dragging the border.
        ''' </summary>
        Friend Shared Sub SetFormBorderStyle(ByVal target As Object, ByVal value As System.Windows.Forms.FormBorderStyle)
            CType(target, System.Windows.Forms.Form).FormBorderStyle = value
        End Sub

        ''' <summary>
        ''' Shows or hides the caption's maximize button. It has no visible effect when ControlBox
        ''' is False.
        ''' </summary>
        Friend Shared Sub SetMaximizeBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).MaximizeBox = value
        End Sub

        Friend Shared Sub SetMinimizeBox(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).MinimizeBox = value
        End Sub

        ''' <summary>
        ''' Sets Name on any Control, here usable for the form itself as well as its children.
        ''' </summary>
        Friend Shared Sub SetName9(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub

        ''' <summary>
        ''' False keeps the form off the taskbar, as is usual for a dialog shown over an owner
        ''' window.
        ''' </summary>
        Friend Shared Sub SetShowInTaskbar(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Form).ShowInTaskbar = value
        End Sub

        ''' <summary>
        ''' Decides where the form appears when first shown. CenterParent centres it on its owner,
        ''' and Manual uses the Location value.
        ''' </summary>
        Friend Shared Sub SetStartPosition(ByVal target As Object, ByVal value As System.Windows.Forms.FormStartPosition)
            CType(target, System.Windows.Forms.Form).StartPosition = value
        End Sub

        ''' <summary>
        ''' Sets the caption text shown in the form's title bar.
        ''' </summary>
        Friend Shared Sub SetFormText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Form).Text = value
        End Sub

        ''' <summary>
        ''' Counterpart of SuspendLayout. Passing True lays out any requests that arrived while
        ''' layout was suspended straight away, and False only lifts the suspension and leaves the
        ''' layout for later.
        ''' </summary>
        Friend Shared Sub ResumeLayout1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub ResumeLayout2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' Forces the target to lay out its children now, even when no pending layout request
        ''' exists.
        ''' </summary>
        Friend Shared Sub PerformLayout1(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' Completes an ISupportInitialize batch begun with BeginInit. Components such as
        ''' NumericUpDown validate and apply property values, for example Value against Minimum and
        ''' Maximum, only at this point.
        ''' </summary>
        Friend Shared Sub EndInit1(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        Friend Shared Sub EndInit2(ByVal target As Object)
            CType(target, System.ComponentModel.ISupportInitialize).EndInit()
        End Sub

        ''' <summary>
        ''' Another ResumeLayout entry point; every SuspendLayout must be matched by one
        ''' ResumeLayout, or layout stays suspended on that control.
        ''' </summary>
        Friend Shared Sub ResumeLayout4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout2(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout3(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout4(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout7(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout5(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout8(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout6(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout9(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout7(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout10(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        Friend Shared Sub PerformLayout8(ByVal target As Object)
            CType(target, System.Windows.Forms.Control).PerformLayout()
        End Sub

        Friend Shared Sub ResumeLayout11(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).ResumeLayout(value)
        End Sub

        ''' <summary>
        ''' AddHandler on the Control.KeyDown event. Attaching the same handler twice makes it run
        ''' twice per key press, because events do not remove duplicates.
        ''' </summary>
        Friend Shared Sub AddKeyDown1(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown2(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown3(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown4(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown5(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown6(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown7(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown8(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown9(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown10(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown11(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown12(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown13(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown14(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown15(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown16(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown17(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown18(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown19(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown20(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown21(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown22(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        ''' <summary>
        ''' Subscribes to Control.Enter, which fires when the control receives focus. It fires
        ''' before the matching Leave when focus later moves away.
        ''' </summary>
        Friend Shared Sub AddEnter1(ByVal target As Object, ByVal handler As System.EventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub

        ''' <summary>
        ''' Subscribes to Control.Leave, raised when focus moves off the control. The handler runs
        ''' before focus lands on the next control.
        ''' </summary>
        Friend Shared Sub AddLeave1(ByVal target As Object, ByVal handler As System.EventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub

        Friend Shared Sub AddKeyDown23(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        ''' <summary>
        ''' Second Enter subscription point, used the same way as AddEnter1.
        ''' </summary>
        Friend Shared Sub AddEnter2(ByVal target As Object, ByVal handler As System.EventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub

        ''' <summary>
        ''' Second Leave subscription point, used the same way as AddLeave1.
        ''' </summary>
        Friend Shared Sub AddLeave2(ByVal target As Object, ByVal handler As System.EventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub

        ''' <summary>
        ''' KeyDown subscription. KeyEventArgs carries KeyCode and modifier state, and setting
        ''' Handled in the handler stops default processing for that key.
        ''' </summary>
        Friend Shared Sub AddKeyDown24(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown25(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown26(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown27(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown28(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        Friend Shared Sub AddKeyDown29(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub

        ''' <summary>
        ''' Processes all window messages queued for the thread before returning. Handlers for
        ''' clicks or keys can therefore run inside this call and re-enter code that is still
        ''' mid-way.
        ''' </summary>
        Friend Shared Sub DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End Sub

        ''' <summary>
        ''' Returns Form.Owner, which is Nothing when the form was shown without an owner, so a
        ''' caller must check before using the result.
        ''' </summary>
        Friend Shared Function GetOwner1(ByVal target As Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        ''' <summary>
        ''' Setting Visible on a form shows or hides it without disposing it; on a child control it
        ''' also hides the control's own children.
        ''' </summary>
        Friend Shared Sub SetVisible1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Function GetOwner2(ByVal target As Object) As System.Windows.Forms.Form
            Return CType(target, System.Windows.Forms.Form).Owner
        End Function

        Friend Shared Sub SetVisible2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Joins two strings with the VB &amp; operator, which treats Nothing as an empty string.
        ''' For example, Concat1(Nothing, "x") gives "x" rather than throwing.
        ''' </summary>
        Friend Shared Function Concat1(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' DbDataAdapter.Fill runs the adapter's select command and loads the rows into the table.
        ''' It returns the number of rows added or refreshed, and opens and closes the connection
        ''' itself if it was closed.
        ''' </summary>
        Friend Shared Function Fill1(ByVal target As Object, ByVal table As System.Data.DataTable) As Integer
            Return CType(target, System.Data.Common.DbDataAdapter).Fill(table)
        End Function

        ''' <summary>
        ''' Calls IDisposable.Dispose. Any target type implementing IDisposable is accepted, and a
        ''' Nothing target throws NullReferenceException.
        ''' </summary>
        Friend Shared Sub Dispose1(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Returns the table's live DataRowCollection, the target expected by GetRowCount1 and
        ''' GetRow1.
        ''' </summary>
        Friend Shared Function GetRows1(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Row count of the collection. For an empty table this is 0, and a later GetRow call with
        ''' index 0 would then throw IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function GetRowCount1(ByVal target As Object) As Integer
            Return CType(target, System.Data.DataRowCollection).Count
        End Function

        ''' <summary>
        ''' ComboBox.SelectedIndex accepts -1 to clear the selection or 0 to Count-1. For example,
        ''' with three items 3 or -2 throws ArgumentOutOfRangeException, and a change raises
        ''' SelectedIndexChanged.
        ''' </summary>
        Friend Shared Sub SetSelectedIndex1(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex2(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex3(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex4(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex5(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex6(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Function GetRows2(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Indexer access into a DataRowCollection; an index outside 0 to Count-1 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function GetRow1(ByVal target As Object, ByVal index As Integer) As System.Data.DataRow
            Return CType(target, System.Data.DataRowCollection)(index)
        End Function

        ''' <summary>
        ''' Reads a column by name from the row. An unknown column name throws ArgumentException,
        ''' and a NULL database value comes back as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function GetField1(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        ''' <summary>
        ''' CStr on an Object. DBNull.Value raises InvalidCastException, so a NULL column read
        ''' through GetField cannot pass through this conversion unchanged.
        ''' </summary>
        Friend Shared Function ToStr1(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetField2(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr2(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetField3(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr3(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetField4(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr4(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetField5(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr5(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Same SelectedIndex setter. Setting the current index again does not raise
        ''' SelectedIndexChanged.
        ''' </summary>
        Friend Shared Sub SetSelectedIndex7(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex8(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex9(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex10(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetSelectedIndex11(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        ''' <summary>
        ''' Sets CheckBox.Checked, raising CheckedChanged only when the value actually changes. For
        ''' a three-state box this also moves CheckState to Checked or Unchecked.
        ''' </summary>
        Friend Shared Sub SetCheckBoxChecked1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        ''' <summary>
        ''' Sets RadioButton.Checked. With AutoCheck on, setting True unchecks the other radio
        ''' buttons in the same parent container.
        ''' </summary>
        Friend Shared Sub SetRadioChecked1(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetRadioChecked2(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetRadioChecked3(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetRadioChecked4(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetRadioChecked5(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked7(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        ''' <summary>
        ''' Reads a named column from a DataRow, returning DBNull.Value for a NULL column.
        ''' </summary>
        Friend Shared Function GetField6(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr6(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Sub SetSelectedIndex12(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.ComboBox).SelectedIndex = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked8(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        Friend Shared Sub SetRadioChecked6(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub

        Friend Shared Sub SetCheckBoxChecked9(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.CheckBox).Checked = value
        End Sub

        ''' <summary>
        ''' Records the exception in the VB runtime's Err object, so Err.Number and Err.Description
        ''' report it until ClearError runs.
        ''' </summary>
        Friend Shared Sub SetError1(ByVal ex As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Resets the VB Err object to no error; error information recorded by SetError1 or
        ''' SetError2 is lost after this.
        ''' </summary>
        Friend Shared Sub ClearError()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub

        ''' <summary>
        ''' DirectCast requires the target to be a String at run time, with no conversion from other
        ''' types. GetLength("") returns 0, and a Nothing target throws NullReferenceException.
        ''' </summary>
        Friend Shared Function GetLength(ByVal target As Object) As Integer
            Return DirectCast(target, String).Length
        End Function

        ''' <summary>
        ''' Zero-based substring. Substring("ABCDE", 1, 3) returns "BCD"; startIndex plus length
        ''' beyond the string length throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function Substring(ByVal target As Object, ByVal startIndex As Integer, ByVal length As Integer) As String
            Return DirectCast(target, String).Substring(startIndex, length)
        End Function

        ''' <summary>
        ''' CInt on a String parses via Double using the current culture, then rounds half to even:
        ''' "2.5" gives 2 and "3.5" gives 4. An empty or non-numeric string throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function ToInt(ByVal value As String) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function Concat2(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Same Fill as Fill1; rows already in the table with matching primary keys are refreshed
        ''' instead of duplicated.
        ''' </summary>
        Friend Shared Function Fill2(ByVal target As Object, ByVal table As System.Data.DataTable) As Integer
            Return CType(target, System.Data.Common.DbDataAdapter).Fill(table)
        End Function

        Friend Shared Sub Dispose2(ByVal target As Object)
            CType(target, System.IDisposable).Dispose()
        End Sub

        Friend Shared Function GetRows3(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        Friend Shared Function GetRowCount2(ByVal target As Object) As Integer
            Return CType(target, System.Data.DataRowCollection).Count
        End Function

        ''' <summary>
        ''' NumericUpDown.Value must lie within Minimum and Maximum. For example, with 0 to 100 a
        ''' value of 150 throws ArgumentOutOfRangeException, so the bounds must be set before the
        ''' value.
        ''' </summary>
        Friend Shared Sub SetNumericValue1(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Sub SetNumericValue2(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Function GetRows4(ByVal target As Object) As System.Data.DataRowCollection
            Return CType(target, System.Data.DataTable).Rows
        End Function

        Friend Shared Function GetRow2(ByVal target As Object, ByVal index As Integer) As System.Data.DataRow
            Return CType(target, System.Data.DataRowCollection)(index)
        End Function

        Friend Shared Function GetField7(ByVal target As Object, ByVal column As String) As Object
            Return CType(target, System.Data.DataRow)(column)
        End Function

        Friend Shared Function ToStr7(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' String.Split keeps empty entries. For example, "10;20;;30" split on ";" gives four
        ''' parts, "10", "20", "" and "30", and an empty input gives a one-element array holding "".
        ''' </summary>
        Friend Shared Function Split(ByVal target As Object, ByVal separators As Char()) As String()
            Return DirectCast(target, String).Split(separators)
        End Function

        Friend Shared Sub SetNumericValue3(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Sub SetNumericValue4(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' CDec parses with the current culture's decimal separator, so the same text can give
        ''' different values or fail on machines with different regional settings.
        ''' </summary>
        Friend Shared Function ToDec1(ByVal value As String) As Decimal
            Return CDec(value)
        End Function

        Friend Shared Sub SetNumericValue5(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        Friend Shared Function ToDec2(ByVal value As String) As Decimal
            Return CDec(value)
        End Function

        Friend Shared Sub SetNumericValue6(ByVal target As Object, ByVal value As Decimal)
            CType(target, System.Windows.Forms.NumericUpDown).Value = value
        End Sub

        ''' <summary>
        ''' Shows a modal message box and returns the DialogResult of the button the user pressed.
        ''' defaultButton decides which button Enter activates.
        ''' </summary>
        Friend Shared Function ShowMessage1(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        ''' <summary>
        ''' Opens the SqlConnection. Calling it on a connection that is already open throws
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Sub OpenConnection(ByVal target As Object)
            CType(target, SqlConnection).Open()
        End Sub

        ''' <summary>
        ''' Creates a SqlCommand bound to this connection; the command still needs its Transaction
        ''' set when a transaction is pending on the connection.
        ''' </summary>
        Friend Shared Function CreateCommand(ByVal target As Object) As SqlCommand
            Return CType(target, SqlConnection).CreateCommand()
        End Function

        ''' <summary>
        ''' Starts a local transaction on an open connection. SqlClient allows one pending
        ''' transaction per connection, so a second call before Commit or Rollback throws
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Function BeginTransaction(ByVal target As Object) As SqlTransaction
            Return CType(target, SqlConnection).BeginTransaction()
        End Function

        ''' <summary>
        ''' A command on a connection with a pending local transaction must carry that transaction,
        ''' otherwise ExecuteNonQuery throws InvalidOperationException.
        ''' </summary>
        Friend Shared Sub SetTransaction(ByVal target As Object, ByVal value As SqlTransaction)
            CType(target, SqlCommand).Transaction = value
        End Sub

        ''' <summary>
        ''' Replaces the command's SQL text; the same command object can be reused for several
        ''' statements by setting text and executing in turn.
        ''' </summary>
        Friend Shared Sub SetCommandText1(ByVal target As Object, ByVal value As String)
            CType(target, SqlCommand).CommandText = value
        End Sub

        ''' <summary>
        ''' Runs the command and returns the number of rows affected by INSERT, UPDATE or DELETE, or
        ''' -1 for other statements or when row counts are switched off.
        ''' </summary>
        Friend Shared Function ExecuteNonQuery1(ByVal target As Object) As Integer
            Return CType(target, SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Reads the current NumericUpDown value as a Decimal, already held within Minimum and
        ''' Maximum by the control.
        ''' </summary>
        Friend Shared Function GetNumericValue1(ByVal target As Object) As Decimal
            Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function

        ''' <summary>
        ''' CStr on a Decimal uses the current culture, so 1.5 may become "1,5" under a
        ''' comma-decimal culture.
        ''' </summary>
        Friend Shared Function DecToStr1(ByVal value As Decimal) As String
            Return CStr(value)
        End Function

        Friend Shared Function GetNumericValue2(ByVal target As Object) As Decimal
            Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function

        Friend Shared Function DecToStr2(ByVal value As Decimal) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Joins three strings with &amp;, with any Nothing argument treated as empty.
        ''' </summary>
        Friend Shared Function Concat3(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' String.Format with three arguments. Format3("{0}-{1}-{2}", 1, 2, 3) gives "1-2-3", and a
        ''' placeholder such as {3} throws FormatException.
        ''' </summary>
        Friend Shared Function Format3(ByVal format As String, ByVal arg0 As Object, ByVal arg1 As Object, ByVal arg2 As Object) As String
            Return String.Format(format, arg0, arg1, arg2)
        End Function

        Friend Shared Sub SetCommandText2(ByVal target As Object, ByVal value As String)
            CType(target, SqlCommand).CommandText = value
        End Sub

        Friend Shared Function ExecuteNonQuery2(ByVal target As Object) As Integer
            Return CType(target, SqlCommand).ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' Returns the transaction previously stored by SetTransaction, or Nothing if none was set,
        ''' in which case Commit would then throw NullReferenceException.
        ''' </summary>
        Friend Shared Function GetTransaction1(ByVal target As Object) As SqlTransaction
            Return CType(target, SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Makes the transaction's changes permanent. After a Commit the transaction is finished,
        ''' and calling Commit or Rollback on it again throws InvalidOperationException.
        ''' </summary>
        Friend Shared Sub Commit(ByVal target As Object)
            CType(target, SqlTransaction).Commit()
        End Sub

        Friend Shared Sub SetError2(ByVal ex As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub

        Friend Shared Function GetTransaction2(ByVal target As Object) As SqlTransaction
            Return CType(target, SqlCommand).Transaction
        End Function

        ''' <summary>
        ''' Undoes all statements run under the transaction. It throws if the transaction was
        ''' already committed or rolled back.
        ''' </summary>
        Friend Shared Sub Rollback(ByVal target As Object)
            CType(target, SqlTransaction).Rollback()
        End Sub

        ''' <summary>
        ''' Closes the connection, which rolls back any transaction still pending on it; closing an
        ''' already closed connection does nothing.
        ''' </summary>
        Friend Shared Sub CloseConnection(ByVal target As Object)
            CType(target, SqlConnection).Close()
        End Sub

        ''' <summary>
        ''' Returns Exception.Message, converting the target to System.Exception, so any exception
        ''' type is accepted.
        ''' </summary>
        Friend Shared Function GetMessage(ByVal target As Object) As String
            Return CType(target, System.Exception).Message
        End Function

        ''' <summary>
        ''' Shows a plain modal message box with only an OK button and no caption, returning
        ''' DialogResult.OK once dismissed.
        ''' </summary>
        Friend Shared Function ShowMessage2(ByVal text As String) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text)
        End Function

    End Class
End Class
