' Shared helpers that each take a control as a plain Object, cast it with DirectCast to the
' WinForms type that owns one property, and assign that property or return one of its collections.
' Child lists use two calls. GetControls or GetItems returns the parent's own collection, and the
' matching AddControl or AddItems is then given that collection, not the parent. Methods sharing a
' stem differ only in their number and have identical bodies, so editing one copy leaves the
' others unchanged. No state is kept. A type mismatch throws InvalidCastException at the cast, and
' a Nothing target throws NullReferenceException at the member access.
Partial Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class ControlSetters
        ''' <summary>
        ''' TabIndex ranks keyboard focus among siblings of the same parent, lowest first. Control
        ''' rejects a negative value with ArgumentOutOfRangeException, so 0 is the smallest index
        ''' this can set.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to Label, so passing a button or group box throws InvalidCastException even
        ''' though they also have Text. Those go through SetButtonText and SetGroupText instead.
        ''' When the label's AutoSize is true, new text also resizes the label.
        ''' </summary>
        Friend Shared Sub SetLabelText1(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' ImeMode sets how an input method editor behaves while this control has focus. The cast
        ''' is to Control, so any control type is accepted.
        ''' </summary>
        Friend Shared Sub SetImeMode1(target As Object, value As ImeMode)
            DirectCast(target, Control).ImeMode = value
        End Sub
        ''' <summary>
        ''' Location is in pixels from the origin of the parent's client area, not the screen.
        ''' Moving the parent therefore moves this control with it, without another call here.
        ''' </summary>
        Friend Shared Sub SetLocation1(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' NumericUpDown keeps Minimum no greater than Maximum by pulling Minimum down when the new
        ''' Maximum is below it, and then clamps Value into the range. For example, with range 0 to
        ''' 100 and Value 80, setting Maximum to 50 leaves Value at 50.
        ''' </summary>
        Friend Shared Sub SetMaximum1(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Maximum = value
        End Sub
        ''' <summary>
        ''' This mirrors SetMaximum1. A Minimum above the current Maximum raises Maximum to match,
        ''' and Value is pulled up into range. For example, with range 0 to 100 and Value 5, setting
        ''' Minimum to 10 ends with Value 10.
        ''' </summary>
        Friend Shared Sub SetMinimum1(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Minimum = value
        End Sub
        ''' <summary>
        ''' Name is the key used by the ControlCollection string indexer and by Find. It need not be
        ''' unique; the string indexer returns the first child with that name and ignores later
        ''' ones.
        ''' </summary>
        Friend Shared Sub SetName1(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' ReadOnly on an up-down control blocks typing in its text part only. The arrow buttons
        ''' and arrow keys can still change the value, which stays within the control's range.
        ''' </summary>
        Friend Shared Sub SetReadOnly1(target As Object, value As Boolean)
            DirectCast(target, UpDownBase).ReadOnly = value
        End Sub
        ''' <summary>
        ''' Size is width by height in pixels and keeps the top-left corner fixed, so the control
        ''' grows to the right and downward. If the control's AutoSize is true, the size it computes
        ''' from its content can replace the size assigned here.
        ''' </summary>
        Friend Shared Sub SetSize1(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' This is the same assignment as SetTabIndex1. The index only ranks a control against
        ''' siblings in the same parent. A child inside a container is reached in its own order once
        ''' focus enters that container.
        ''' </summary>
        Friend Shared Sub SetTabIndex2(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This aligns the number inside the edit area of the up-down control. It does not move the
        ''' arrow buttons. The cast is to UpDownBase, so any up-down control type is accepted.
        ''' </summary>
        Friend Shared Sub SetTextAlign1(target As Object, value As HorizontalAlignment)
            DirectCast(target, UpDownBase).TextAlign = value
        End Sub
        ''' <summary>
        ''' Value must lie between Minimum and Maximum, or NumericUpDown throws
        ''' ArgumentOutOfRangeException. The range setters for the same control must therefore run
        ''' first. With the default range 0 to 100, setting Value to 150 fails until Maximum has
        ''' been raised to at least 150.
        ''' </summary>
        Friend Shared Sub SetValue1(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Value = value
        End Sub
        ''' <summary>
        ''' This has the same body as SetImeMode1. Because the cast is to Control, it accepts any
        ''' control, unlike the NumericUpDown-only setters next to it.
        ''' </summary>
        Friend Shared Sub SetImeMode2(target As Object, value As ImeMode)
            DirectCast(target, Control).ImeMode = value
        End Sub
        Friend Shared Sub SetLocation2(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' Raising Maximum never moves Value. Only lowering Maximum below the current Value clamps
        ''' Value down, and that change raises the control's ValueChanged event.
        ''' </summary>
        Friend Shared Sub SetMaximum2(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Maximum = value
        End Sub
        ''' <summary>
        ''' The cast targets NumericUpDown rather than UpDownBase because Minimum exists only on the
        ''' numeric variant. Passing a DomainUpDown here throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub SetMinimum2(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub SetName2(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        ''' <summary>
        ''' The cast is to UpDownBase, so this accepts both NumericUpDown and DomainUpDown, unlike
        ''' the Minimum, Maximum and Value setters.
        ''' </summary>
        Friend Shared Sub SetReadOnly2(target As Object, value As Boolean)
            DirectCast(target, UpDownBase).ReadOnly = value
        End Sub
        ''' <summary>
        ''' Each numbered copy of SetSize casts to Control. Labels, group boxes, combo boxes and
        ''' up-down controls can all be passed to any of them.
        ''' </summary>
        Friend Shared Sub SetSize2(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex3(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This has the same body as SetTextAlign1. Only the text inside the box is aligned.
        ''' </summary>
        Friend Shared Sub SetTextAlign2(target As Object, value As HorizontalAlignment)
            DirectCast(target, UpDownBase).TextAlign = value
        End Sub
        ''' <summary>
        ''' Assigning a value equal to the current one raises no ValueChanged event. A different
        ''' value raises it immediately, so any handler attached before this call runs during the
        ''' call.
        ''' </summary>
        Friend Shared Sub SetValue2(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Value = value
        End Sub
        Friend Shared Sub SetImeMode3(target As Object, value As ImeMode)
            DirectCast(target, Control).ImeMode = value
        End Sub
        Friend Shared Sub SetLocation3(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetMaximum3(target As Object, value As Decimal)
            ' Maximum and Minimum may be set in either order, because each setter adjusts the
            ' other bound when needed. Both must come before Value, or an out-of-range Value
            ' throws.
            DirectCast(target, NumericUpDown).Maximum = value
        End Sub
        Friend Shared Sub SetMinimum3(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub SetName3(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetReadOnly3(target As Object, value As Boolean)
            DirectCast(target, UpDownBase).ReadOnly = value
        End Sub
        Friend Shared Sub SetSize3(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex4(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetTextAlign3(target As Object, value As HorizontalAlignment)
            DirectCast(target, UpDownBase).TextAlign = value
        End Sub
        ''' <summary>
        ''' Value is a Decimal, so fractional values are stored exactly as given. DecimalPlaces on
        ''' the control affects only how many digits are shown.
        ''' </summary>
        Friend Shared Sub SetValue3(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Value = value
        End Sub
        Friend Shared Sub SetImeMode4(target As Object, value As ImeMode)
            DirectCast(target, Control).ImeMode = value
        End Sub
        Friend Shared Sub SetLocation4(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetMaximum4(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Maximum = value
        End Sub
        Friend Shared Sub SetMinimum4(target As Object, value As Decimal)
            ' If Minimum is set above Maximum, Maximum is raised rather than an exception being
            ' thrown. A mistaken bound therefore silently widens the range instead of failing.
            DirectCast(target, NumericUpDown).Minimum = value
        End Sub
        Friend Shared Sub SetName4(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetReadOnly4(target As Object, value As Boolean)
            ' The arrow buttons still work when ReadOnly is true, so the user can still change
            ' Value this way.
            DirectCast(target, UpDownBase).ReadOnly = value
        End Sub
        Friend Shared Sub SetSize4(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex5(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetTextAlign4(target As Object, value As HorizontalAlignment)
            DirectCast(target, UpDownBase).TextAlign = value
        End Sub
        ''' <summary>
        ''' The ordering rule from SetValue1 applies here too: calling this before the same
        ''' control's range setters can throw ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub SetValue4(target As Object, value As Decimal)
            DirectCast(target, NumericUpDown).Value = value
        End Sub
        ''' <summary>
        ''' DropDownList limits the combo box to items already in its list. DropDown also allows
        ''' free text. Simple keeps the list permanently open under the edit field.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle1(target As Object, value As ComboBoxStyle)
            DirectCast(target, ComboBox).DropDownStyle = value
        End Sub
        ''' <summary>
        ''' When true, each item's displayed text goes through the ListControl formatting path
        ''' (FormatString, FormatInfo and the Format event) instead of a plain ToString. The stored
        ''' items are unchanged.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled1(target As Object, value As Boolean)
            DirectCast(target, ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' This returns the combo box's own item collection, so adding to the returned object
        ''' changes the box directly. It is typed as ObjectCollection so it can be passed straight
        ''' to an AddItems method.
        ''' </summary>
        Friend Shared Function GetItems1(target As Object) As ComboBox.ObjectCollection
            Return DirectCast(target, ComboBox).Items
        End Function
        ''' <summary>
        ''' The target must be the collection returned by GetItems, not the ComboBox; passing the
        ''' box throws InvalidCastException. AddRange appends in array order and keeps duplicates.
        ''' It throws ArgumentNullException for a Nothing array or a Nothing element, and an empty
        ''' array adds nothing.
        ''' </summary>
        Friend Shared Sub AddItems1(target As Object, value As Object())
            DirectCast(target, ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub SetLocation5(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        ''' <summary>
        ''' The name is stored and returned as given. The cast is to Control, so this works for any
        ''' control type.
        ''' </summary>
        Friend Shared Sub SetName5(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize5(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex6(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With AutoSize true, the label computes its Size from its Text and Font. A Size assigned
        ''' to the same label can then be replaced by that computed size.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation6(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName6(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize6(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex7(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This sets the same Label.Text as SetLabelText1. An ampersand before a letter is shown as
        ''' an underlined access key while the label's UseMnemonic is true, which is its default.
        ''' </summary>
        Friend Shared Sub SetLabelText2(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize2(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation7(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName7(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize7(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        ''' <summary>
        ''' Labels normally take no focus, but their TabIndex still matters. A label's access key
        ''' moves focus to the next control in tab order after the label.
        ''' </summary>
        Friend Shared Sub SetTabIndex8(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText3(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize3(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation8(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName8(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize8(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex9(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' As with every Label setter here, passing any other control type throws
        ''' InvalidCastException at the cast.
        ''' </summary>
        Friend Shared Sub SetLabelText4(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize4(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation9(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName9(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize9(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex10(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText5(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Setting AutoSize to False keeps the size given by SetSize, and text that does not fit is
        ''' clipped.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize5(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation10(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName10(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize10(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex11(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText6(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize6(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation11(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName11(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize11(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex12(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Text and AutoSize act together. When AutoSize is true, each text change can resize the
        ''' label, which can shift how it lines up with nearby controls.
        ''' </summary>
        Friend Shared Sub SetLabelText7(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize7(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation12(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName12(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize12(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex13(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText8(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' This returns the parent's live child collection, typed as Control.ControlCollection so
        ''' it can go straight into an AddControl method. Any control can be passed, including the
        ''' form itself.
        ''' </summary>
        Friend Shared Function GetControls1(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' This adds the child at the end of the collection. Index 0 is drawn on top, so this child
        ''' lies behind earlier siblings where they overlap. A control that already has another
        ''' parent is removed from that parent first, because a control has only one parent.
        ''' </summary>
        Friend Shared Sub AddControl1(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Any GetControls copy may be paired with any AddControl copy. Both halves are plain
        ''' casts, so their numbers do not need to match.
        ''' </summary>
        Friend Shared Function GetControls2(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' The target must be a ControlCollection, not the parent control; passing the parent
        ''' itself throws InvalidCastException. Adding a Nothing value does nothing.
        ''' </summary>
        Friend Shared Sub AddControl2(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls3(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl3(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls4(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl4(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls5(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl5(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls6(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl6(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls7(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl7(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Font is an ambient property: a child with no Font of its own takes its parent's, so
        ''' setting it on a container restyles the labels and buttons inside it. The MarshalAs
        ''' attribute on the parameter affects only COM interop marshaling and has no effect on an
        ''' ordinary managed call.
        ''' </summary>
        Friend Shared Sub SetFont1(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        ''' <summary>
        ''' The location is relative to whichever parent the control is added to, so the same point
        ''' places the control differently inside a group box than on the form.
        ''' </summary>
        Friend Shared Sub SetLocation13(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName13(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize13(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex14(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the same assignment as SetDropDownStyle1. The style can be changed after items
        ''' are added, and the item list is kept.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle2(target As Object, value As ComboBoxStyle)
            DirectCast(target, ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub SetFormattingEnabled2(target As Object, value As Boolean)
            DirectCast(target, ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' This is the second copy of the item accessor. As with GetItems1, the result is the box's
        ''' own collection, not a snapshot.
        ''' </summary>
        Friend Shared Function GetItems2(target As Object) As ComboBox.ObjectCollection
            Return DirectCast(target, ComboBox).Items
        End Function
        ''' <summary>
        ''' The array order is the display order unless the combo box's Sorted property is true. In
        ''' that case each added item is placed by sort order.
        ''' </summary>
        Friend Shared Sub AddItems2(target As Object, value As Object())
            DirectCast(target, ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub SetLocation14(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName14(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize14(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex15(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetDropDownStyle3(target As Object, value As ComboBoxStyle)
            DirectCast(target, ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub SetFormattingEnabled3(target As Object, value As Boolean)
            ' Formatting changes only the text shown for each item. The item objects in the
            ' collection are stored and returned unchanged.
            DirectCast(target, ListControl).FormattingEnabled = value
        End Sub
        Friend Shared Function GetItems3(target As Object) As ComboBox.ObjectCollection
            Return DirectCast(target, ComboBox).Items
        End Function
        Friend Shared Sub AddItems3(target As Object, value As Object())
            ' Items can be any objects. Each one is shown as its ToString result unless
            ' DisplayMember or formatting says otherwise, so two items can look identical and
            ' still be separate entries.
            DirectCast(target, ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub SetLocation15(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName15(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize15(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex16(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to ButtonBase, so this accepts Button, CheckBox and RadioButton. With
        ''' AutoSize true, the control grows to fit its text and check glyph.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Enabled set to False greys out the control and stops it from taking focus or input. On a
        ''' container it also disables every child, whatever their own Enabled values.
        ''' </summary>
        Friend Shared Sub SetEnabled1(target As Object, value As Boolean)
            DirectCast(target, Control).Enabled = value
        End Sub
        Friend Shared Sub SetLocation16(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName16(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize16(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex17(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The cast is to RadioButton, not ButtonBase, so a CheckBox or Button here throws. With
        ''' TabStop false, the Tab key skips this radio button, while arrow keys can still move
        ''' among radio buttons in the same container.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop1(target As Object, value As Boolean)
            DirectCast(target, RadioButton).TabStop = value
        End Sub
        ''' <summary>
        ''' An ampersand before a letter makes that letter an Alt-key mnemonic for the button, and a
        ''' literal ampersand must be written as a double ampersand.
        ''' </summary>
        Friend Shared Sub SetButtonText1(target As Object, value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When this is True and visual styles are active, the theme paints the button's background
        ''' and the control's BackColor is not used.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetLabelAutoSize8(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation17(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName17(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize17(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex18(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the same Label.Text assignment as the other copies. Which label changes depends
        ''' only on the target passed in.
        ''' </summary>
        Friend Shared Sub SetLabelText9(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetButtonAutoSize2(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation18(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName18(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize18(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex19(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Radio buttons in the same container act as one group, so the Tab key normally stops at a
        ''' single member, and TabStop on each member shapes that stop.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop2(target As Object, value As Boolean)
            DirectCast(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetButtonText2(target As Object, value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' This has the same body as SetUseVisualStyleBackColor1. The cast to ButtonBase accepts
        ''' any button-like control.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor2(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetLabelAutoSize9(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation19(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName19(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize19(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex20(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText10(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        Friend Shared Sub SetLabelAutoSize10(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLocation20(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName20(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize20(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex21(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText11(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Another identical collection accessor. Because the returned collection belongs to this
        ''' target, children added through it belong to this target and move, hide and disable with
        ''' it.
        ''' </summary>
        Friend Shared Function GetControls8(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl8(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Each container has its own collection. Calling this on a group box rather than the form
        ''' places children inside the box, with their locations measured from the box.
        ''' </summary>
        Friend Shared Function GetControls9(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl9(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls10(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl10(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' This has the same body as SetFont1. Assigning a Font here stops this control, and any of
        ''' its children without their own Font, from following the parent's font.
        ''' </summary>
        Friend Shared Sub SetFont2(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation21(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName21(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize21(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex22(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' TabStop on a GroupBox controls only whether the box itself is a Tab stop. Its children
        ''' keep their own TabStop and TabIndex regardless.
        ''' </summary>
        Friend Shared Sub SetGroupTabStop1(target As Object, value As Boolean)
            DirectCast(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' This sets the caption drawn in the group box's top edge. The cast is to GroupBox,
        ''' separate from the Label and ButtonBase Text setters.
        ''' </summary>
        Friend Shared Sub SetGroupText1(target As Object, value As String)
            DirectCast(target, GroupBox).Text = value
        End Sub
        Friend Shared Sub SetButtonAutoSize3(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetFont3(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation22(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName22(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize22(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex23(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the same RadioButton-only cast as SetRadioTabStop1, with the same
        ''' InvalidCastException for other button types.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop3(target As Object, value As Boolean)
            DirectCast(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetButtonText3(target As Object, value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor3(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetButtonAutoSize4(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' A font set directly on a radio button overrides the ambient font it would otherwise take
        ''' from its group box.
        ''' </summary>
        Friend Shared Sub SetFont4(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation23(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName23(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize23(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex24(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With TabStop False on every radio button in a group, Tab never enters the group,
        ''' although a mouse click still selects a button.
        ''' </summary>
        Friend Shared Sub SetRadioTabStop4(target As Object, value As Boolean)
            DirectCast(target, RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetButtonText4(target As Object, value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetUseVisualStyleBackColor4(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetLabelAutoSize11(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
        ''' <summary>
        ''' A font set directly on a label affects its AutoSize measurement, so with AutoSize on,
        ''' this can change the label's size.
        ''' </summary>
        Friend Shared Sub SetFont5(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation24(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName24(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize24(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex25(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabelText12(target As Object, value As String)
            DirectCast(target, Label).Text = value
        End Sub
        ''' <summary>
        ''' Anchor flags are combined with Or, and each anchored edge keeps its distance to the
        ''' matching parent edge as the parent resizes. For example, a control anchored Top Or Right
        ''' that sits 10 pixels from the right edge moves right by 50 when the parent widens by 50.
        ''' Setting Anchor resets Dock to None.
        ''' </summary>
        Friend Shared Sub SetAnchor1(target As Object, value As AnchorStyles)
            DirectCast(target, Control).Anchor = value
        End Sub
        ''' <summary>
        ''' Each GetControls and AddControl pair performs one parent-child link. Adding children
        ''' before the parent is itself added still works, because the whole subtree moves with the
        ''' parent when it is added.
        ''' </summary>
        Friend Shared Function GetControls11(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl11(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls12(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl12(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls13(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl13(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls14(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        ''' <summary>
        ''' Adding a control whose parent is already this collection's owner does not create a
        ''' second entry, since a control is only ever in its parent's collection once.
        ''' </summary>
        Friend Shared Sub AddControl14(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls15(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl15(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls16(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl16(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls17(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl17(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls18(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl18(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The same Location rule applies here: the point is relative to the parent's client-area
        ''' origin, and that parent is set by whichever AddControl call places this control.
        ''' </summary>
        Friend Shared Sub SetLocation25(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName25(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize25(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex26(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Calls that fill containers nested inside other containers can happen in any order. Only
        ''' the final parent of each control decides where it appears.
        ''' </summary>
        Friend Shared Function GetControls19(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl19(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls20(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl20(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        Friend Shared Function GetControls21(target As Object) As Control.ControlCollection
            Return DirectCast(target, Control).Controls
        End Function
        Friend Shared Sub AddControl21(target As Object, value As Control)
            DirectCast(target, Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' This has the same body as the other SetFont copies. Setting a container's font before or
        ''' after its children are added gives the same result for children without their own font.
        ''' </summary>
        Friend Shared Sub SetFont6(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation26(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName26(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize26(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex27(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is identical to SetGroupTabStop1. Only the box's own Tab stop changes, never that
        ''' of its children.
        ''' </summary>
        Friend Shared Sub SetGroupTabStop2(target As Object, value As Boolean)
            DirectCast(target, GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' As with SetGroupText1, the cast is to GroupBox, so passing a Label or a button here
        ''' throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub SetGroupText2(target As Object, value As String)
            DirectCast(target, GroupBox).Text = value
        End Sub
        Friend Shared Sub SetFont7(target As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> value As Font)
            DirectCast(target, Control).Font = value
        End Sub
        Friend Shared Sub SetLocation27(target As Object, value As Point)
            DirectCast(target, Control).Location = value
        End Sub
        Friend Shared Sub SetName27(target As Object, value As String)
            DirectCast(target, Control).Name = value
        End Sub
        Friend Shared Sub SetSize27(target As Object, value As Size)
            DirectCast(target, Control).Size = value
        End Sub
        Friend Shared Sub SetTabIndex28(target As Object, value As Integer)
            DirectCast(target, Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is the same ButtonBase.Text assignment as the other copies. The text and mnemonic
        ''' rules from SetButtonText1 apply.
        ''' </summary>
        Friend Shared Sub SetButtonText5(target As Object, value As String)
            DirectCast(target, ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' Setting this to False lets the control's own BackColor show even when visual styles are
        ''' active.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor5(target As Object, value As Boolean)
            DirectCast(target, ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This is the last copy of the Label.AutoSize setter, identical to the rest. An assigned
        ''' Size only holds on a label whose AutoSize is False.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize12(target As Object, value As Boolean)
            DirectCast(target, Label).AutoSize = value
        End Sub
    End Class
End Class
