' Shared one-statement helpers, nested in the form class, each take a target typed as Object,
' convert it with CType to one Windows Forms type, and then either assign a single property from
' the second argument or return one value, so each target is type-checked only at run time.
' Numbered variants such as SetName1 to SetName25 have identical bodies. What separates the
' helpers is the type named in the cast: it decides which objects a call accepts and, where two
' types declare the same property, which of them is set. Child controls are attached in two steps:
' a GetControls helper returns a control's child collection, and that collection is passed as the
' first argument of an AddControl helper. Background images also take two steps: GetResourceObject
' reads an object from a ResourceManager, and the result must be converted to Image before it
' reaches an Assign or SetBackgroundImage helper. The argument-less Get functions return named or
' system colours for the BackColor setters.
Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    Partial Friend Class DesignerHelper

        ''' <summary>
        ''' A target that is not a Control makes CType throw InvalidCastException, while a target of
        ''' Nothing passes the cast and then fails with NullReferenceException on the assignment;
        ''' every helper here behaves this way for its own cast type. Font is an ambient property,
        ''' so child controls without a Font of their own display the one assigned here.
        ''' </summary>
        Friend Shared Sub SetFont1(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        ''' <summary>
        ''' Location is in the client coordinates of the control's parent. The same point therefore
        ''' lands at a different place on screen depending on which collection an AddControl helper
        ''' later puts the control into.
        ''' </summary>
        Friend Shared Sub SetLocation1(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        ''' <summary>
        ''' Name is the key used by the string indexer and Find of Control.ControlCollection, which
        ''' compare names without regard to case. If two siblings share a name, the indexer returns
        ''' only the first match.
        ''' </summary>
        Friend Shared Sub SetName1(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        ''' <summary>
        ''' Size and Location together give the bounds in the parent. Example: Location (10, 20)
        ''' with Size (100, 30) puts the right edge at 110 and the bottom at 50 in the parent's
        ''' client area.
        ''' </summary>
        Friend Shared Sub SetSize1(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        ''' <summary>
        ''' TabIndex orders focus movement only among siblings in the same parent. Equal values are
        ''' accepted, and a negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub SetTabIndex1(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Casts to Label, so a button or any other non-Label control throws InvalidCastException
        ''' even though Text is declared on Control. SetText2 and SetText3 instead require a
        ''' ButtonBase, and SetText11 requires a GroupBox.
        ''' </summary>
        Friend Shared Sub SetText1(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetFont2(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation2(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName2(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize2(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex2(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Requires a ButtonBase: Button, CheckBox and RadioButton targets pass the cast, while a
        ''' Label throws.
        ''' </summary>
        Friend Shared Sub SetText2(a As Object, c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub

        ''' <summary>
        ''' While this flag is true and visual styles are enabled, the button paints the theme
        ''' background instead of its BackColor. A colour given through SetBackColor1 to the same
        ''' button may therefore not show.
        ''' </summary>
        Friend Shared Sub SetUseVisualStyleBackColor1(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub

        ''' <summary>
        ''' Casts to ButtonBase. With AutoSize true the control sizes itself to its text and image;
        ''' for a Button in its default GrowOnly mode, an assigned Size then acts as a minimum
        ''' rather than a fixed size.
        ''' </summary>
        Friend Shared Sub SetAutoSize1(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub

        ''' <summary>
        ''' SystemColors.ControlLight is a system colour, so the RGB value it stands for follows the
        ''' current Windows colour scheme and is not fixed by this code.
        ''' </summary>
        Friend Shared Function GetControlLight1() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function

        ''' <summary>
        ''' Unlike the later BackColor setters, which cast to Control, this one accepts only a
        ''' ButtonBase target.
        ''' </summary>
        Friend Shared Sub SetBackColor1(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.ButtonBase).BackColor = c
        End Sub

        Friend Shared Sub SetLocation3(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName3(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize3(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex3(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText3(a As Object, c As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor2(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = c
        End Sub

        ''' <summary>
        ''' Returns the same system colour as GetControlLight1. The value is read from SystemColors
        ''' on each call and is not stored here.
        ''' </summary>
        Friend Shared Function GetControlLight2() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function

        Friend Shared Sub SetBackColor2(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        ''' <summary>
        ''' One of five Assign overloads, picked by the declared type of the second argument:
        ''' BorderStyle sets Panel.BorderStyle, ContentAlignment sets Label.TextAlign, ImageLayout
        ''' sets BackgroundImageLayout, Image sets BackgroundImage and Padding sets Margin. This
        ''' overload needs a Panel target. A Label passed with a BorderStyle throws, because Label's
        ''' BorderStyle is a separate property reached through SetBorderStyle1 and its siblings.
        ''' </summary>
        Friend Shared Sub Assign(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Panel).BorderStyle = c
        End Sub

        ''' <summary>
        ''' Returns the control's live child collection, so anything added through it appears in the
        ''' target at once. The result is meant to be the first argument of an AddControl helper.
        ''' </summary>
        Friend Shared Function GetControls1(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' The first argument must be a ControlCollection, such as one returned by a GetControls
        ''' helper, not the parent control itself; passing the parent throws InvalidCastException.
        ''' Add appends at the end, and index 0 is the front of the z-order, so a child added later
        ''' is drawn behind earlier overlapping siblings. A child that already belongs to another
        ''' parent is moved out of that parent.
        ''' </summary>
        Friend Shared Sub AddControl1(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls2(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl2(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls3(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl3(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation4(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName4(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize4(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        ''' <summary>
        ''' Example of ordering: siblings with TabIndex 0, 1 and 2 are visited in that order, and a
        ''' sibling given 5 simply comes after 2, since gaps are allowed.
        ''' </summary>
        Friend Shared Sub SetTabIndex4(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetControls4(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl4(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls5(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl5(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation5(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName5(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize5(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex5(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Anchor fixes the distance between each anchored edge and the matching edge of the
        ''' parent, measured from the bounds set through the Location and Size helpers. Example:
        ''' anchored Left and Right at X 10 with Width 200 in a parent 300 wide, the right gap is
        ''' 90; when the parent grows to 400, the control becomes 300 wide.
        ''' </summary>
        Friend Shared Sub SetAnchor1(a As Object, c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub

        Friend Shared Function GetControlLight3() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function

        ''' <summary>
        ''' BackColor is ambient like Font, so children without a BackColor of their own show the
        ''' colour assigned to their parent.
        ''' </summary>
        Friend Shared Sub SetBackColor3(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        Friend Shared Sub SetFont3(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation6(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName6(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize6(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex6(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText4(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        ''' <summary>
        ''' ContentAlignment overload of Assign. Label.TextAlign only has a visible effect when the
        ''' label is larger than its text, which means AutoSize must be off, for example after
        ''' SetAutoSize2 with False.
        ''' </summary>
        Friend Shared Sub Assign(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        Friend Shared Sub SetAnchor2(a As Object, c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub

        ''' <summary>
        ''' Casts to Label; Label.BorderStyle and Panel.BorderStyle are different properties, so
        ''' this helper and the Panel ones cannot stand in for each other. FixedSingle and Fixed3D
        ''' borders are drawn inside the label's Size, leaving less room for its text.
        ''' </summary>
        Friend Shared Sub SetBorderStyle1(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation7(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName7(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize7(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex7(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetControls6(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl6(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls7(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl7(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation8(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName8(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize8(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex8(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetAnchor3(a As Object, c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub

        Friend Shared Function GetControlLight4() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function

        Friend Shared Sub SetBackColor4(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        Friend Shared Sub SetFont4(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation9(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName9(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize9(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex9(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText5(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        ''' <summary>
        ''' Performs the same assignment as the ContentAlignment overload of Assign, reached by name
        ''' instead of by overload resolution.
        ''' </summary>
        Friend Shared Sub SetTextAlign1(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        Friend Shared Sub SetAnchor4(a As Object, c As System.Windows.Forms.AnchorStyles)
            CType(a, System.Windows.Forms.Control).Anchor = c
        End Sub

        Friend Shared Sub SetBorderStyle2(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation10(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName10(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize10(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex10(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Color.White is a fixed named colour, unlike ControlLight, so it does not change with the
        ''' Windows colour scheme.
        ''' </summary>
        Friend Shared Function GetWhite1() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub SetBackColor5(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        ''' <summary>
        ''' ImageLayout overload of Assign; the layout has no visible effect until a BackgroundImage
        ''' is set. With Zoom, a 200 by 100 image in a 100 by 100 client area is scaled to 100 by 50
        ''' and centred, while Stretch would draw it at 100 by 100.
        ''' </summary>
        Friend Shared Sub Assign(a As Object, c As System.Windows.Forms.ImageLayout)
            CType(a, System.Windows.Forms.Control).BackgroundImageLayout = c
        End Sub

        ''' <summary>
        ''' Sets the same Panel property as the BorderStyle overload of Assign.
        ''' </summary>
        Friend Shared Sub SetBorderStyle3(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Panel).BorderStyle = c
        End Sub

        Friend Shared Function GetControls8(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl8(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls9(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl9(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls10(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl10(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        ''' <summary>
        ''' The number in a GetControls or AddControl name does not tie it to any particular parent.
        ''' The parent is decided solely by the control passed to GetControls and the collection
        ''' then handed to AddControl.
        ''' </summary>
        Friend Shared Function GetControls11(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl11(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls12(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl12(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls13(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl13(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls14(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl14(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation11(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName11(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize11(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex11(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' ResourceManager.GetObject looks the name up for the current UI culture, falling back to
        ''' neutral resources, and returns Nothing when no resource has that name. The result is
        ''' typed Object, so it must be converted to Image before Assign or SetBackgroundImage1 can
        ''' take it, and a resource of another type fails that conversion.
        ''' </summary>
        Friend Shared Function GetResourceObject1(a As Object, c As String) As Object
            Return CType(a, System.Resources.ResourceManager).GetObject(c)
        End Function

        ''' <summary>
        ''' Image overload of Assign. A Nothing image, which a missing resource name produces,
        ''' leaves the control without a background image rather than raising an error.
        ''' </summary>
        Friend Shared Sub Assign(a As Object, c As System.Drawing.Image)
            CType(a, System.Windows.Forms.Control).BackgroundImage = c
        End Sub

        Friend Shared Sub SetBackgroundImageLayout1(a As Object, c As System.Windows.Forms.ImageLayout)
            CType(a, System.Windows.Forms.Control).BackgroundImageLayout = c
        End Sub

        Friend Shared Sub SetLocation12(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        ''' <summary>
        ''' Padding overload of Assign, setting Margin. Placement by absolute Location ignores
        ''' Margin, while flow and table layout containers use it as spacing around the control.
        ''' </summary>
        Friend Shared Sub Assign(a As Object, c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub

        Friend Shared Sub SetName12(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize12(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        ''' <summary>
        ''' Casts to PictureBox rather than Control, so only a PictureBox target is accepted here.
        ''' </summary>
        Friend Shared Sub SetTabIndex12(a As Object, c As Integer)
            CType(a, System.Windows.Forms.PictureBox).TabIndex = c
        End Sub

        ''' <summary>
        ''' Also requires a PictureBox. A PictureBox is not selectable, so this flag does not make
        ''' it a destination for the Tab key.
        ''' </summary>
        Friend Shared Sub SetTabStop1(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.PictureBox).TabStop = c
        End Sub

        Friend Shared Function GetWhite2() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub SetBackColor6(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        Friend Shared Sub SetBorderStyle4(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetFont5(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation13(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetMargin1(a As Object, c As System.Windows.Forms.Padding)
            CType(a, System.Windows.Forms.Control).Margin = c
        End Sub

        Friend Shared Sub SetName13(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize13(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex13(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText6(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetTextAlign2(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        Friend Shared Sub SetBorderStyle5(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation14(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName14(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize14(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex14(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText7(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetTextAlign3(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        Friend Shared Sub SetBorderStyle6(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation15(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName15(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize15(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex15(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText8(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetTextAlign4(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        Friend Shared Sub SetBorderStyle7(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation16(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName16(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize16(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex16(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText9(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetTextAlign5(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        ''' <summary>
        ''' Casts to Label, unlike SetAutoSize1 and SetAutoSize3, which cast to ButtonBase. With
        ''' AutoSize true the label resizes to fit its text, which overrides an assigned Size and
        ''' leaves TextAlign no spare room to act in.
        ''' </summary>
        Friend Shared Sub SetAutoSize2(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.Label).AutoSize = c
        End Sub

        Friend Shared Sub SetBorderStyle8(a As Object, c As System.Windows.Forms.BorderStyle)
            CType(a, System.Windows.Forms.Label).BorderStyle = c
        End Sub

        Friend Shared Sub SetLocation17(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName17(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize17(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex17(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Sub SetText10(a As Object, c As String)
            CType(a, System.Windows.Forms.Label).Text = c
        End Sub

        Friend Shared Sub SetTextAlign6(a As Object, c As System.Drawing.ContentAlignment)
            CType(a, System.Windows.Forms.Label).TextAlign = c
        End Sub

        ''' <summary>
        ''' Color.Transparent has alpha 0. Assigning it through a BackColor setter throws
        ''' ArgumentException on a control whose style does not support transparent back colours.
        ''' Where it is accepted, the control shows its parent's background, not that of overlapping
        ''' siblings.
        ''' </summary>
        Friend Shared Function GetTransparent1() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function

        Friend Shared Sub SetBackColor7(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        ''' <summary>
        ''' Sets the same property as the ImageLayout overload of Assign.
        ''' </summary>
        Friend Shared Sub SetBackgroundImageLayout2(a As Object, c As System.Windows.Forms.ImageLayout)
            CType(a, System.Windows.Forms.Control).BackgroundImageLayout = c
        End Sub

        Friend Shared Function GetControls15(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl15(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation18(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName18(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize18(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex18(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetTransparent2() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function

        Friend Shared Sub SetBackColor8(a As Object, c As System.Drawing.Color)
            CType(a, System.Windows.Forms.Control).BackColor = c
        End Sub

        ''' <summary>
        ''' Returns the named colour Red (ARGB 255, 255, 0, 0); nothing is assigned by this function
        ''' itself.
        ''' </summary>
        Friend Shared Function GetRed1() As System.Drawing.Color
            Return System.Drawing.Color.Red
        End Function

        Friend Shared Sub SetLocation19(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName19(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize19(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex19(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetControls16(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl16(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetFont6(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation20(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName20(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize20(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex20(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Requires a GroupBox target; any other control throws InvalidCastException at the cast.
        ''' </summary>
        Friend Shared Sub SetTabStop2(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.GroupBox).TabStop = c
        End Sub

        ''' <summary>
        ''' GroupBox.Text is drawn as the caption in the frame's top border. This setter needs a
        ''' GroupBox, unlike the Label and ButtonBase Text setters.
        ''' </summary>
        Friend Shared Sub SetText11(a As Object, c As String)
            CType(a, System.Windows.Forms.GroupBox).Text = c
        End Sub

        Friend Shared Function GetControls17(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl17(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls18(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl18(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls19(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl19(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls20(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl20(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls21(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Which collection a child is added to decides its nesting. A control placed in a
        ''' GroupBox's collection is positioned relative to that box and moves, hides and is
        ''' disabled along with it.
        ''' </summary>
        Friend Shared Sub AddControl21(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls22(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl22(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation21(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName21(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize21(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex21(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetControls23(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl23(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls24(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl24(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        ''' <summary>
        ''' Setting Enabled to False on a container also makes every child report Enabled False and
        ''' ignore input, while each child's own stored setting is kept for when the container is
        ''' re-enabled.
        ''' </summary>
        Friend Shared Sub SetEnabled1(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.Control).Enabled = c
        End Sub

        Friend Shared Sub SetFont7(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation22(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName22(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize22(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex22(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetResourceObject2(a As Object, c As String) As Object
            Return CType(a, System.Resources.ResourceManager).GetObject(c)
        End Function

        ''' <summary>
        ''' Performs the same assignment as the Image overload of Assign, reached by name.
        ''' </summary>
        Friend Shared Sub SetBackgroundImage1(a As Object, c As System.Drawing.Image)
            CType(a, System.Windows.Forms.Control).BackgroundImage = c
        End Sub

        Friend Shared Sub SetBackgroundImageLayout3(a As Object, c As System.Windows.Forms.ImageLayout)
            CType(a, System.Windows.Forms.Control).BackgroundImageLayout = c
        End Sub

        Friend Shared Sub SetLocation23(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName23(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize23(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex23(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetResourceObject3(a As Object, c As String) As Object
            Return CType(a, System.Resources.ResourceManager).GetObject(c)
        End Function

        Friend Shared Sub SetBackgroundImage2(a As Object, c As System.Drawing.Image)
            CType(a, System.Windows.Forms.Control).BackgroundImage = c
        End Sub

        Friend Shared Sub SetBackgroundImageLayout4(a As Object, c As System.Windows.Forms.ImageLayout)
            CType(a, System.Windows.Forms.Control).BackgroundImageLayout = c
        End Sub

        Friend Shared Sub SetLocation24(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName24(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize24(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex24(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        Friend Shared Function GetControls25(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl25(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls26(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl26(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls27(a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a, System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub AddControl27(a As Object, c As System.Windows.Forms.Control)
            CType(a, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetEnabled2(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.Control).Enabled = c
        End Sub

        Friend Shared Sub SetFont8(a As Object, c As System.Drawing.Font)
            CType(a, System.Windows.Forms.Control).Font = c
        End Sub

        Friend Shared Sub SetLocation25(a As Object, c As System.Drawing.Point)
            CType(a, System.Windows.Forms.Control).Location = c
        End Sub

        Friend Shared Sub SetName25(a As Object, c As String)
            CType(a, System.Windows.Forms.Control).Name = c
        End Sub

        Friend Shared Sub SetSize25(a As Object, c As System.Drawing.Size)
            CType(a, System.Windows.Forms.Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex25(a As Object, c As Integer)
            CType(a, System.Windows.Forms.Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Uses the same ButtonBase cast as SetAutoSize1, so a Label passed here throws;
        ''' SetAutoSize2 is the Label counterpart.
        ''' </summary>
        Friend Shared Sub SetAutoSize3(a As Object, c As Boolean)
            CType(a, System.Windows.Forms.ButtonBase).AutoSize = c
        End Sub

    End Class

End Class
