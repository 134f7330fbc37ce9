' Exposes one-statement helpers that each cast an Object argument to a Windows Forms type and then
' read or write a single property, so a form's layout can be built through Shared calls into this
' nested class. The members come in repeating runs. Container runs fetch a Controls collection,
' add a child, and then set Dock, Location, Margin, Name, Size and TabIndex. Label runs set
' AutoSize, Font, Location, Name, Size, TabIndex and Text. NumericUpDown runs set colour, number
' range, increment, alignment and value. No state is kept between calls, and each method touches
' only the object passed to it. Where properties depend on one another, such as range before Value
' or Dock against Anchor, the caller's order of calls decides the outcome.
Imports System.Runtime.InteropServices

Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds only Shared members and no fields, so callers need no instance and successive calls
    ''' cannot affect each other through this class. Being Friend and nested, it is reachable within
    ''' the assembly as FormHospCard.LayoutHelper.
    ''' </summary>
    Friend Class LayoutHelper

        ''' <summary>
        ''' DirectCast performs no conversion: the runtime object must be a Control or a subclass,
        ''' otherwise InvalidCastException is thrown. Nothing passes the cast and then fails with
        ''' NullReferenceException on the member access. Every Object-typed parameter in this class
        ''' follows this rule.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            ' Control.TabIndex rejects negative values with ArgumentOutOfRangeException. Indexes
            ' are compared only among siblings in the same parent's Controls collection, not
            ' across the whole form.
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' TableLayoutPanel rejects a span below 1 with ArgumentOutOfRangeException. Example: a
        ''' child placed in column 0 with span 2 covers columns 0 and 1 of its row.
        ''' </summary>
        Friend Shared Sub SetColumnSpan1(ByVal v_TableLayoutPanel As Object, ByVal v_Control As Control, ByVal v_Int32 As Integer)
            DirectCast(v_TableLayoutPanel, TableLayoutPanel).SetColumnSpan( _
                v_Control, v_Int32)
        End Sub

        ''' <summary>
        ''' Returns the control's own live collection rather than a snapshot, so anything added
        ''' through it immediately becomes a child of v_Control. Pass the result to an AddControl
        ''' method to nest one control in another.
        ''' </summary>
        Friend Shared Function GetControls1(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        ''' <summary>
        ''' Add sets the child's Parent to the collection's owner. A child that already belongs to
        ''' another parent is first removed from it, because a control sits in one collection at a
        ''' time. Adding a top-level Form, or an ancestor of the owner, raises ArgumentException.
        ''' </summary>
        Friend Shared Sub AddControl1(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        ''' <summary>
        ''' Dock and Anchor exclude each other: any Dock other than None discards a previous Anchor.
        ''' The parent's layout then places and sizes the control along the chosen edge, or over the
        ''' remaining client area for Fill.
        ''' </summary>
        Friend Shared Sub SetDock1(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        ''' <summary>
        ''' While the control is docked, or sits in a TableLayoutPanel cell, the parent's layout
        ''' decides its final position. This value therefore governs placement mainly for undocked
        ''' children of a plain container.
        ''' </summary>
        Friend Shared Sub SetLocation1(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' Margin is the outside spacing that layout containers such as TableLayoutPanel keep
        ''' around the control. With Padding(3), a Fill-docked child in a 100-pixel-wide cell ends
        ''' up 94 pixels wide.
        ''' </summary>
        Friend Shared Sub SetMargin1(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        ''' <summary>
        ''' Name is the key used by ControlCollection lookups such as Find and the String indexer.
        ''' Duplicate names among siblings are not rejected, and the indexer then returns the first
        ''' match.
        ''' </summary>
        Friend Shared Sub SetName1(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        ''' <summary>
        ''' For a docked or auto-sized control, layout can replace this Size afterwards. For a plain
        ''' child it is the final width and height in pixels.
        ''' </summary>
        Friend Shared Sub SetSize1(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        ''' <summary>
        ''' Same effect as SetTabIndex1, including the rejection of negative values. Either setter
        ''' may be used on any Control.
        ''' </summary>
        Friend Shared Sub SetTabIndex2(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' DropDownList limits the box to its items, DropDown also accepts free text, and Simple
        ''' shows the list permanently. A value outside the ComboBoxStyle enum raises
        ''' InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub SetDropDownStyle1(ByVal v_ComboBox As Object, ByVal v_ComboBoxStyle As ComboBoxStyle)
            DirectCast(v_ComboBox, ComboBox).DropDownStyle = v_ComboBoxStyle
        End Sub

        ''' <summary>
        ''' Typing the target as ListControl lets this accept a ComboBox or a ListBox alike. With
        ''' FormattingEnabled True, item display text goes through the Format event and FormatString
        ''' instead of plain ToString.
        ''' </summary>
        Friend Shared Sub SetFormattingEnabled1(ByVal v_ListControl As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_ListControl, ListControl).FormattingEnabled = v_Boolean
        End Sub

        ''' <summary>
        ''' Example: Point(12, 40) puts the control's top-left corner 12 pixels right of and 40
        ''' pixels below the origin of its parent's client area.
        ''' </summary>
        Friend Shared Sub SetLocation2(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' Name is not displayed anywhere. A label's visible caption comes only from the separate
        ''' SetText methods.
        ''' </summary>
        Friend Shared Sub SetName2(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        ''' <summary>
        ''' For a ComboBox in DropDown or DropDownList style, the height is derived from its font,
        ''' so only the width of the requested Size reliably takes effect.
        ''' </summary>
        Friend Shared Sub SetSize2(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex3(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' GetControls2 and AddControl2 work as a pair. Pass the parent to GetControls2, then pass
        ''' its result together with the child to AddControl2.
        ''' </summary>
        Friend Shared Function GetControls2(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl2(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls3(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        ''' <summary>
        ''' Docking is laid out from the last-added child backwards. A Fill child added after a
        ''' Top-docked sibling is therefore laid out first and ends up underneath it. Add the Fill
        ''' child first, or reorder it with BringToFront.
        ''' </summary>
        Friend Shared Sub AddControl3(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        ''' <summary>
        ''' Inside a TableLayoutPanel cell, DockStyle.Fill stretches the control to the cell minus
        ''' its Margin, not to the whole panel.
        ''' </summary>
        Friend Shared Sub SetDock2(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation3(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' Padding.Empty removes all outside spacing, so contents of neighbouring cells can touch.
        ''' Padding(0) has the same effect.
        ''' </summary>
        Friend Shared Sub SetMargin2(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName3(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize3(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        ''' <summary>
        ''' Example: with focusable siblings at TabIndex 0, 1 and 2, pressing Tab from index 1 moves
        ''' focus to index 2. Labels are skipped because they do not take focus.
        ''' </summary>
        Friend Shared Sub SetTabIndex4(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' With AutoSize True, a Label measures its Text in its Font and resizes itself, so any
        ''' Size assigned to it is overridden on the next layout. Set it to False to keep a fixed
        ''' box.
        ''' </summary>
        Friend Shared Sub SetAutoSize1(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute matters only for calls arriving through COM interop; ordinary
        ''' managed calls pass the Font directly. A font assigned here replaces the one inherited
        ''' from the parent, and this control's children without a font of their own inherit it in
        ''' turn.
        ''' </summary>
        Friend Shared Sub SetFont1(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation4(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName4(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize4(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex5(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' With AutoSize True, changing Text resizes the label while its Location stays fixed. A
        ''' longer string therefore widens it, and a shorter one narrows it.
        ''' </summary>
        Friend Shared Sub SetText1(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        ''' <summary>
        ''' Returns the known colour WhiteSmoke. Color is a structure, so each caller receives its
        ''' own value and nothing is shared between callers.
        ''' </summary>
        Friend Shared Function GetWhiteSmoke1() As Color
            Return Color.WhiteSmoke
        End Function

        ''' <summary>
        ''' On an UpDownBase, BackColor colours the edit area of the spinner. Typing the target as
        ''' UpDownBase lets this accept a NumericUpDown or a DomainUpDown.
        ''' </summary>
        Friend Shared Sub SetBackColor1(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        ''' <summary>
        ''' Values outside 0 to 99 raise ArgumentOutOfRangeException. The setting changes only the
        ''' display: with 2 places, a Value of 1.5 shows as 1.50, while Value itself stays 1.5.
        ''' </summary>
        Friend Shared Sub SetDecimalPlaces1(ByVal v_NumericUpDown As Object, ByVal v_Int32 As Integer)
            DirectCast(v_NumericUpDown, NumericUpDown).DecimalPlaces = v_Int32
        End Sub

        ''' <summary>
        ''' On an up-down control, the font also determines the control's height, so a larger font
        ''' can make the spinner taller than the height in any Size assigned to it.
        ''' </summary>
        Friend Shared Sub SetFont2(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        ''' <summary>
        ''' Increment is the step applied by the arrow buttons and arrow keys, and a negative value
        ''' raises ArgumentOutOfRangeException. Example: from 2.0 with Increment 0.5, one up-click
        ''' gives 2.5. Near the top the result is clamped, so 99.8 plus 0.5 becomes 100 when Maximum
        ''' is 100.
        ''' </summary>
        Friend Shared Sub SetIncrement1(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Increment = v_Decimal
        End Sub

        Friend Shared Sub SetLocation5(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' Lowering Maximum below the current Minimum pulls Minimum down to the same value, and
        ''' Value is clamped into the new range. Example: in the default range 0 to 100, setting
        ''' Maximum to 50 turns a Value of 80 into 50.
        ''' </summary>
        Friend Shared Sub SetMaximum1(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        Friend Shared Sub SetName5(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        ''' <summary>
        ''' ReadOnly only stops typing in the edit box. The up and down buttons and the arrow keys
        ''' still change Value, so this alone does not freeze the number.
        ''' </summary>
        Friend Shared Sub SetReadOnly1(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize5(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex6(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' HorizontalAlignment.Right lines digits up along the right edge of the edit box. Numbers
        ''' with equal DecimalPlaces stacked in one column then align.
        ''' </summary>
        Friend Shared Sub SetTextAlign1(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        ''' <summary>
        ''' Value must lie between Minimum and Maximum, or NumericUpDown raises
        ''' ArgumentOutOfRangeException, so the range setters have to run first. Example: with the
        ''' default Maximum of 100, Value 250 fails, but it succeeds once Maximum has been set to
        ''' 500. Inside a BeginInit/EndInit pair, this check is deferred until EndInit.
        ''' </summary>
        Friend Shared Sub SetValue1(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        Friend Shared Function GetControls4(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        ''' <summary>
        ''' Adding a control that is already a child of the same owner does not duplicate it.
        ''' WinForms instead sends it to the back of the z-order, which also changes its place in
        ''' the docking sequence.
        ''' </summary>
        Friend Shared Sub AddControl4(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls5(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl5(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        ''' <summary>
        ''' Top and Bottom docking keep only the height from Size, and the width follows the parent.
        ''' Left and Right docking keep only the width.
        ''' </summary>
        Friend Shared Sub SetDock3(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation6(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' A four-value Padding sets the left, top, right and bottom sides separately. Padding(0,
        ''' 3, 0, 3) spaces a control only above and below.
        ''' </summary>
        Friend Shared Sub SetMargin3(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName6(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize6(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex7(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetAutoSize2(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        ''' <summary>
        ''' Changing the font of an auto-sized label re-measures its Text, so a larger font makes
        ''' the label grow even though the text is unchanged.
        ''' </summary>
        Friend Shared Sub SetFont3(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation7(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName7(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize7(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex8(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' Label.UseMnemonic defaults to True, so an ampersand marks the next character as an
        ''' access key: "A&amp;B" shows as AB with B underlined. Use "&amp;&amp;" for a literal
        ''' ampersand.
        ''' </summary>
        Friend Shared Sub SetText2(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        ''' <summary>
        ''' Yields the same colour as GetWhiteSmoke1. Two WhiteSmoke values compare equal, because
        ''' both refer to the same known colour.
        ''' </summary>
        Friend Shared Function GetWhiteSmoke2() As Color
            Return Color.WhiteSmoke
        End Function

        Friend Shared Sub SetBackColor2(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        ''' <summary>
        ''' With DecimalPlaces 0, the box shows whole numbers only, although Value itself is not
        ''' rounded by this setting.
        ''' </summary>
        Friend Shared Sub SetDecimalPlaces2(ByVal v_NumericUpDown As Object, ByVal v_Int32 As Integer)
            DirectCast(v_NumericUpDown, NumericUpDown).DecimalPlaces = v_Int32
        End Sub

        Friend Shared Sub SetFont4(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        ''' <summary>
        ''' Because the step is a Decimal, fractional increments stay exact: adding 0.1 ten times to
        ''' 0 gives exactly 1.0, with no binary rounding drift.
        ''' </summary>
        Friend Shared Sub SetIncrement2(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Increment = v_Decimal
        End Sub

        Friend Shared Sub SetLocation8(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' Minimum keeps its value unless it would exceed the new Maximum. As a Decimal, a large
        ''' limit such as 1000000 is stored exactly.
        ''' </summary>
        Friend Shared Sub SetMaximum2(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        Friend Shared Sub SetName8(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        ''' <summary>
        ''' ReadOnly changes only user input, not Enabled. The control can still take focus and
        ''' still raises ValueChanged when Value is set from code.
        ''' </summary>
        Friend Shared Sub SetReadOnly2(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize8(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex9(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' A value outside the HorizontalAlignment enum raises InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub SetTextAlign2(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        ''' <summary>
        ''' Assigning a Value equal to the current one raises no ValueChanged event. Any different
        ''' value does raise it, so attached handlers can run while the layout is still being built.
        ''' </summary>
        Friend Shared Sub SetValue2(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        ''' <summary>
        ''' The span is recorded per child, so each spanning control needs its own call. Passing 1
        ''' returns a child to a single column.
        ''' </summary>
        Friend Shared Sub SetColumnSpan2(ByVal v_TableLayoutPanel As Object, ByVal v_Control As Control, ByVal v_Int32 As Integer)
            DirectCast(v_TableLayoutPanel, TableLayoutPanel).SetColumnSpan( _
                v_Control, v_Int32)
        End Sub

        ''' <summary>
        ''' A docked control ignores Anchor. Fill is the setting that makes a child follow its whole
        ''' cell or parent as that resizes.
        ''' </summary>
        Friend Shared Sub SetDock4(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation9(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin4(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName9(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize9(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex10(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' The returned collection belongs to the control passed in. Disposing that control also
        ''' disposes every child added through this collection.
        ''' </summary>
        Friend Shared Function GetControls6(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl6(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls7(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        ''' <summary>
        ''' Each Add can trigger a layout pass of the owner unless the owner's layout is suspended
        ''' with SuspendLayout. A long series of unsuspended adds therefore repeats that work.
        ''' </summary>
        Friend Shared Sub AddControl7(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Sub SetDock5(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation10(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin5(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName10(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize10(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex11(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Function GetWhiteSmoke3() As Color
            Return Color.WhiteSmoke
        End Function

        Friend Shared Sub SetBackColor3(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        Friend Shared Sub SetFont5(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation11(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMaximum3(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        ''' <summary>
        ''' Raising Minimum above the current Maximum lifts Maximum to the same value, and Value is
        ''' clamped into range. Example: in range 0 to 100 with Value 10, Minimum 20 moves Value to
        ''' 20, and Minimum 150 sets both bounds and Value to 150.
        ''' </summary>
        Friend Shared Sub SetMinimum1(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Minimum = v_Decimal
        End Sub

        Friend Shared Sub SetName11(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetReadOnly3(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize11(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex12(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetTextAlign3(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        ''' <summary>
        ''' The range check uses the bounds current at the moment of the call. Any later change to
        ''' Minimum or Maximum clamps this value again.
        ''' </summary>
        Friend Shared Sub SetValue3(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        ''' <summary>
        ''' With AutoSize False, Size stays fixed. A long Text is then wrapped onto further lines if
        ''' the height allows, and otherwise clipped.
        ''' </summary>
        Friend Shared Sub SetAutoSize3(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        Friend Shared Sub SetFont6(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation12(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName12(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize12(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex13(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' Control.Text treats Nothing as an empty string. An auto-sized label then shrinks to its
        ''' padding alone.
        ''' </summary>
        Friend Shared Sub SetText3(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        Friend Shared Function GetControls8(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl8(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls9(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl9(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Sub SetDock6(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation13(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin6(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName13(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize13(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        ''' <summary>
        ''' TabIndex counts only for controls that have TabStop True and can take focus. A
        ''' container's index orders it among its siblings, and its own children are tabbed through
        ''' before focus moves on.
        ''' </summary>
        Friend Shared Sub SetTabIndex14(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetAutoSize4(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        Friend Shared Sub SetFont7(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation14(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName14(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize14(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex15(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetText4(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        Friend Shared Function GetWhiteSmoke4() As Color
            Return Color.WhiteSmoke
        End Function

        Friend Shared Sub SetBackColor4(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        ''' <summary>
        ''' Changing DecimalPlaces never rounds the stored Value. It alters only how many digits the
        ''' box shows.
        ''' </summary>
        Friend Shared Sub SetDecimalPlaces3(ByVal v_NumericUpDown As Object, ByVal v_Int32 As Integer)
            DirectCast(v_NumericUpDown, NumericUpDown).DecimalPlaces = v_Int32
        End Sub

        Friend Shared Sub SetFont8(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        ''' <summary>
        ''' An Increment of 0 passes the check, which rejects only negatives. With a step of 0, the
        ''' arrow buttons leave Value unchanged.
        ''' </summary>
        Friend Shared Sub SetIncrement3(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Increment = v_Decimal
        End Sub

        Friend Shared Sub SetLocation15(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMaximum4(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        Friend Shared Sub SetName15(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetReadOnly4(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize15(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex16(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetTextAlign4(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        ''' <summary>
        ''' A Decimal argument keeps a literal such as 12.3 exact all the way to Value, with no
        ''' binary rounding on the way.
        ''' </summary>
        Friend Shared Sub SetValue4(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        Friend Shared Function GetControls10(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl10(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls11(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl11(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Sub SetDock7(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation16(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        ''' <summary>
        ''' TableLayoutPanel adds the margins of neighbouring controls rather than overlapping them.
        ''' Two adjacent cells whose contents both have Margin 3 leave 6 pixels between those
        ''' contents.
        ''' </summary>
        Friend Shared Sub SetMargin7(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName16(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize16(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex17(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetAutoSize5(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        Friend Shared Sub SetFont9(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation17(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName17(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize17(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex18(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' Line breaks such as vbCrLf in Text produce a multi-line label. With AutoSize True, the
        ''' label's height grows by one line per break.
        ''' </summary>
        Friend Shared Sub SetText5(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        Friend Shared Function GetWhiteSmoke5() As Color
            Return Color.WhiteSmoke
        End Function

        Friend Shared Sub SetBackColor5(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        Friend Shared Sub SetDecimalPlaces4(ByVal v_NumericUpDown As Object, ByVal v_Int32 As Integer)
            DirectCast(v_NumericUpDown, NumericUpDown).DecimalPlaces = v_Int32
        End Sub

        Friend Shared Sub SetFont10(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        ''' <summary>
        ''' Example: with Increment 1 and DecimalPlaces 1, the arrows step through 4.0, 5.0 and 6.0,
        ''' so the tenths digit changes only through typing or code.
        ''' </summary>
        Friend Shared Sub SetIncrement4(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Increment = v_Decimal
        End Sub

        Friend Shared Sub SetLocation18(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMaximum5(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        Friend Shared Sub SetName18(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetReadOnly5(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize18(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex19(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetTextAlign5(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        Friend Shared Sub SetValue5(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        Friend Shared Function GetControls12(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl12(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls13(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl13(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Sub SetDock8(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation19(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin8(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName19(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize19(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex20(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Function GetWhiteSmoke6() As Color
            Return Color.WhiteSmoke
        End Function

        Friend Shared Sub SetBackColor6(ByVal v_UpDownBase As Object, ByVal v_Color As Color)
            DirectCast(v_UpDownBase, UpDownBase).BackColor = v_Color
        End Sub

        Friend Shared Sub SetFont11(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation20(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMaximum6(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Maximum = v_Decimal
        End Sub

        ''' <summary>
        ''' Value is re-clamped after every bound change. Example: in range 0 to 100 with Value 50,
        ''' setting Maximum 300 and then Minimum 200 leaves Value at 200. Set Value afterwards if a
        ''' different starting number is needed.
        ''' </summary>
        Friend Shared Sub SetMinimum2(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Minimum = v_Decimal
        End Sub

        Friend Shared Sub SetName20(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetReadOnly6(ByVal v_UpDownBase As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_UpDownBase, UpDownBase).ReadOnly = v_Boolean
        End Sub

        Friend Shared Sub SetSize20(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex21(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetTextAlign6(ByVal v_UpDownBase As Object, ByVal v_HorizontalAlignment As HorizontalAlignment)
            DirectCast(v_UpDownBase, UpDownBase).TextAlign = v_HorizontalAlignment
        End Sub

        Friend Shared Sub SetValue6(ByVal v_NumericUpDown As Object, ByVal v_Decimal As Decimal)
            DirectCast(v_NumericUpDown, NumericUpDown).Value = v_Decimal
        End Sub

        Friend Shared Sub SetAutoSize6(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        Friend Shared Sub SetFont12(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation21(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName21(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize21(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex22(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetText6(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

        ''' <summary>
        ''' Anchor ties control edges to the parent's edges, and setting it resets Dock to None.
        ''' Example: a control anchored Left Or Right in a 300-pixel parent with 10-pixel gaps is
        ''' 280 wide, and it becomes 380 wide when the parent grows to 400.
        ''' </summary>
        Friend Shared Sub SetAnchor1(ByVal v_Control As Object, ByVal v_AnchorStyles As AnchorStyles)
            DirectCast(v_Control, Control).Anchor = v_AnchorStyles
        End Sub

        ''' <summary>
        ''' Color.Black has alpha 255, so a control filled with it is fully opaque and hides
        ''' anything behind it.
        ''' </summary>
        Friend Shared Function GetBlack1() As Color
            Return Color.Black
        End Function

        ''' <summary>
        ''' Typed on Control rather than UpDownBase, this colours any control's background. A colour
        ''' with alpha below 255 raises ArgumentException on controls that do not support a
        ''' transparent back colour.
        ''' </summary>
        Friend Shared Sub SetBackColor7(ByVal v_Control As Object, ByVal v_Color As Color)
            DirectCast(v_Control, Control).BackColor = v_Color
        End Sub

        ''' <summary>
        ''' None draws no border, FixedSingle draws a one-pixel line, and Fixed3D draws a sunken
        ''' edge. The border lies inside Size and shrinks the client area left for children. A value
        ''' outside the enum raises InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub SetBorderStyle1(ByVal v_Panel As Object, ByVal v_BorderStyle As BorderStyle)
            DirectCast(v_Panel, Panel).BorderStyle = v_BorderStyle
        End Sub

        Friend Shared Sub SetLocation22(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin9(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName22(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize22(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex23(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Function GetControls14(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl14(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        Friend Shared Function GetControls15(ByVal v_Control As Object) As Control.ControlCollection
            Return DirectCast(v_Control, Control).Controls
        End Function

        Friend Shared Sub AddControl15(ByVal v_ControlCollection As Object, ByVal v_Control As Control)
            DirectCast(v_ControlCollection, Control.ControlCollection).Add(v_Control)
        End Sub

        ''' <summary>
        ''' A docked container re-lays out its own children whenever the parent resizes it. Sizes
        ''' inside a Fill-docked panel therefore follow the window.
        ''' </summary>
        Friend Shared Sub SetDock9(ByVal v_Control As Object, ByVal v_DockStyle As DockStyle)
            DirectCast(v_Control, Control).Dock = v_DockStyle
        End Sub

        Friend Shared Sub SetLocation23(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetMargin10(ByVal v_Control As Object, ByVal v_Padding As Padding)
            DirectCast(v_Control, Control).Margin = v_Padding
        End Sub

        Friend Shared Sub SetName23(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize23(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex24(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        Friend Shared Sub SetAutoSize7(ByVal v_Label As Object, ByVal v_Boolean As Boolean)
            DirectCast(v_Label, Label).AutoSize = v_Boolean
        End Sub

        Friend Shared Sub SetFont13(ByVal v_Control As Object, <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal v_Font As Font)
            DirectCast(v_Control, Control).Font = v_Font
        End Sub

        Friend Shared Sub SetLocation24(ByVal v_Control As Object, ByVal v_Point As Point)
            DirectCast(v_Control, Control).Location = v_Point
        End Sub

        Friend Shared Sub SetName24(ByVal v_Control As Object, ByVal v_String As String)
            DirectCast(v_Control, Control).Name = v_String
        End Sub

        Friend Shared Sub SetSize24(ByVal v_Control As Object, ByVal v_Size As Size)
            DirectCast(v_Control, Control).Size = v_Size
        End Sub

        Friend Shared Sub SetTabIndex25(ByVal v_Control As Object, ByVal v_Int32 As Integer)
            DirectCast(v_Control, Control).TabIndex = v_Int32
        End Sub

        ''' <summary>
        ''' Text is applied exactly as given, with no trimming or formatting, so leading or trailing
        ''' spaces appear on screen and count toward the auto-sized width.
        ''' </summary>
        Friend Shared Sub SetText7(ByVal v_Label As Object, ByVal v_String As String)
            DirectCast(v_Label, Label).Text = v_String
        End Sub

    End Class

End Class
