' Holds, in a nested class, a long run of shared one-line helpers that each cast an Object
' argument to a Windows Forms type and then set one property or add to one collection. A caller
' lays out the form by passing each control through these helpers in turn. The usual sequence is
' position, name, size and tab order, then text and type-specific settings; after that the caller
' fetches a container's Controls collection and adds the children into it. No fields exist, so
' nothing is kept between calls and every effect lands on the controls themselves. Because every
' target is typed Object, a wrong type fails only at run time with an InvalidCastException from
' DirectCast, and Nothing fails with a NullReferenceException when the property is touched.
Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    Partial Friend Class DesignerAccessors

        ''' <summary>
        ''' DirectCast does no conversion, so a must already be a Control or a subclass such as
        ''' Label, GroupBox or Button; anything else throws InvalidCastException. The point is
        ''' relative to the client area of whatever parent the control ends up in, so Point(10, 20)
        ''' set here still means 10 across and 20 down inside a group box the control is added to
        ''' later.
        ''' </summary>
        Friend Shared Sub SetControlLocation1(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' The Name set here is the key that ControlCollection's string indexer and Find match
        ''' against, case-insensitively. Windows Forms does not enforce uniqueness, so two controls
        ''' given the same name make a lookup return only the first match.
        ''' </summary>
        Friend Shared Sub SetControlName1(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Width comes first and height second, so Size(100, 23) gives a control 100 pixels wide
        ''' and 23 high. On a label whose AutoSize is later set to True, this size is replaced by
        ''' one computed from the text.
        ''' </summary>
        Friend Shared Sub SetControlSize1(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Tab order is decided among siblings of the same parent, from lowest TabIndex to highest.
        ''' A negative value makes the Control setter throw ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex1(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Label inherits from Control, so this same object can also be passed to the SetControl
        ''' helpers above; a control that is not a Label throws here even though it has a Text
        ''' property.
        ''' </summary>
        Friend Shared Sub SetLabelText1(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' With True, the label resizes itself to fit its text. That discards any size set earlier
        ''' and tracks later Text changes too, so the call order relative to SetControlSize decides
        ''' nothing once AutoSize is on.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize1(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Works exactly like SetControlLocation1; each numbered copy is an independent method, so
        ''' a change to one copy does not reach the others.
        ''' </summary>
        Friend Shared Sub SetControlLocation2(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Same name-setting behaviour as SetControlName1; the name only has to be distinct from
        ''' its siblings' names if lookups by name are expected to find this control.
        ''' </summary>
        Friend Shared Sub SetControlName2(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Identical to the first size helper; a Size of (0, 0) is accepted and leaves the control
        ''' present but invisible.
        ''' </summary>
        Friend Shared Sub SetControlSize2(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Same rule as SetControlTabIndex1: non-negative only, and meaningful only relative to
        ''' siblings in the same container.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex2(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Setting Text on an auto-sizing label immediately recomputes its size, so a longer string
        ''' can push the label past the right edge of its parent.
        ''' </summary>
        Friend Shared Sub SetLabelText2(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same AutoSize switch as SetLabelAutoSize1; False keeps whatever Size was last assigned
        ''' and clips text that does not fit.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize2(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Location is stored even before the control has a parent; it is interpreted only once the
        ''' control is added to a container.
        ''' </summary>
        Friend Shared Sub SetControlLocation3(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Assigning Nothing here leaves the Control with an empty name rather than throwing, which
        ''' makes it unreachable by name lookups.
        ''' </summary>
        Friend Shared Sub SetControlName3(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Setting Size on a control that is already parented triggers layout of that control and
        ''' its anchors or docks.
        ''' </summary>
        Friend Shared Sub SetControlSize3(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Equal TabIndex values among siblings are allowed; the tie is then broken by the order of
        ''' the controls in the parent's collection.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex3(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Accepts any string, including an empty one, which on an auto-sizing label collapses it
        ''' to its minimal width.
        ''' </summary>
        Friend Shared Sub SetLabelText3(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Applies only to Label and its subclasses; passing a plain Control or a Button throws
        ''' InvalidCastException even though those types have their own AutoSize.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize3(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Same location setter as the others; negative coordinates are accepted and place the
        ''' control partly outside its parent's visible area.
        ''' </summary>
        Friend Shared Sub SetControlLocation4(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Behaves the same as SetControlName1.
        ''' </summary>
        Friend Shared Sub SetControlName4(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Behaves the same as SetControlSize1; the value is a structure, so later changes to the
        ''' caller's Size variable do not affect the control.
        ''' </summary>
        Friend Shared Sub SetControlSize4(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Behaves the same as SetControlTabIndex1.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex4(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText4(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize4(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Same Control.Location assignment as SetControlLocation1.
        ''' </summary>
        Friend Shared Sub SetControlLocation5(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Same Control.Name assignment as SetControlName1.
        ''' </summary>
        Friend Shared Sub SetControlName5(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Same Control.Size assignment as SetControlSize1.
        ''' </summary>
        Friend Shared Sub SetControlSize5(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Same Control.TabIndex assignment as SetControlTabIndex1; whether the label takes focus
        ''' depends on its TabStop, which is not set here.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex5(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText5(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize5(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Same Control.Location assignment as SetControlLocation1.
        ''' </summary>
        Friend Shared Sub SetControlLocation6(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Same Control.Name assignment as SetControlName1.
        ''' </summary>
        Friend Shared Sub SetControlName6(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Same Control.Size assignment as SetControlSize1.
        ''' </summary>
        Friend Shared Sub SetControlSize6(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Same Control.TabIndex assignment as SetControlTabIndex1.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex6(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText6(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same Label.AutoSize assignment as SetLabelAutoSize1.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize6(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        ''' <summary>
        ''' Same Control.Location assignment as SetControlLocation1.
        ''' </summary>
        Friend Shared Sub SetControlLocation7(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        ''' <summary>
        ''' Same Control.Name assignment as SetControlName1.
        ''' </summary>
        Friend Shared Sub SetControlName7(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        ''' <summary>
        ''' Same Control.Size assignment as SetControlSize1.
        ''' </summary>
        Friend Shared Sub SetControlSize7(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        ''' <summary>
        ''' Same Control.TabIndex assignment as SetControlTabIndex1.
        ''' </summary>
        Friend Shared Sub SetControlTabIndex7(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Unlike labels one through six, this group has no AutoSize helper, so the label's
        ''' AutoSize stays at whatever value it already had.
        ''' </summary>
        Friend Shared Sub SetLabelText7(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        Friend Shared Sub SetControlLocation8(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName8(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize8(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex8(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText8(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Positions the text inside the label's own rectangle, for example MiddleRight to
        ''' right-align it against a fixed width. The effect is visible only when the label is
        ''' larger than its text, which holds for a fixed-size label but not an auto-sizing one.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign1(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        ''' <summary>
        ''' Same Control.Location assignment as SetControlLocation1.
        ''' </summary>
        Friend Shared Sub SetControlLocation9(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName9(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize9(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex9(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText9(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1; the ContentAlignment value picks both a
        ''' vertical band (Top, Middle, Bottom) and a horizontal one (Left, Center, Right).
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign2(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        ''' <summary>
        ''' Same Control.Location assignment as SetControlLocation1.
        ''' </summary>
        Friend Shared Sub SetControlLocation10(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName10(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize10(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex10(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same Label.Text assignment as SetLabelText1.
        ''' </summary>
        Friend Shared Sub SetLabelText10(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign3(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation11(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName11(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize11(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex11(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText11(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign4(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation12(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName12(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize12(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex12(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText12(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign5(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation13(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName13(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize13(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex13(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText13(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign6(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation14(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName14(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize14(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex14(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText14(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign7(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation15(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName15(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize15(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex15(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText15(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign8(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation16(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName16(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize16(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex16(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText16(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign9(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation17(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName17(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize17(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex17(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText17(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign10(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation18(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName18(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize18(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex18(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText18(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign11(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        Friend Shared Sub SetControlLocation19(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName19(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize19(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex19(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        Friend Shared Sub SetLabelText19(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Same TextAlign assignment as SetLabelTextAlign1.
        ''' </summary>
        Friend Shared Sub SetLabelTextAlign12(a As Object, b As System.Drawing.ContentAlignment)
            DirectCast(a, Label).TextAlign = b
        End Sub
        ''' <summary>
        ''' Comes after an alignment helper in this group, so if True is passed, the label shrinks
        ''' to its text and the alignment set just before no longer shifts the text visibly.
        ''' </summary>
        Friend Shared Sub SetLabelAutoSize7(a As Object, b As Boolean)
            DirectCast(a, Label).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation20(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName20(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize20(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex20(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Last of the label text helpers; like the others, it throws for anything that is not a
        ''' Label.
        ''' </summary>
        Friend Shared Sub SetLabelText20(a As Object, b As String)
            DirectCast(a, Label).Text = b
        End Sub
        ''' <summary>
        ''' Returns the live child collection of a, not a copy. The result is what the matching
        ''' AddControl helper expects, so the two are used as a pair: fetch the collection here,
        ''' then pass it on.
        ''' </summary>
        Friend Shared Function GetControls1(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' a must be the ControlCollection obtained from a GetControls helper, not the container
        ''' itself; passing the container throws InvalidCastException. Adding a control that already
        ''' sits in another container moves it out of that container. Each add goes to the end of
        ''' the collection, which puts it lower in z-order than earlier-added siblings where they
        ''' overlap.
        ''' </summary>
        Friend Shared Sub AddControl1(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls2(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1; adding a top-level Form, or a control into its own collection,
        ''' throws ArgumentException.
        ''' </summary>
        Friend Shared Sub AddControl2(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls3(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1; the child's Location is read relative to this collection's
        ''' owner from here on.
        ''' </summary>
        Friend Shared Sub AddControl3(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls4(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl4(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' GroupBox derives from Control, so its position and size go through the general helpers
        ''' and only Text and TabStop need the GroupBox-typed ones below.
        ''' </summary>
        Friend Shared Sub SetControlLocation21(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName21(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize21(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex21(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Controls whether the group box itself is a Tab stop; the controls inside it keep their
        ''' own TabStop and TabIndex settings.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop1(a As Object, b As Boolean)
            DirectCast(a, GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' The text appears as the caption in the group box's top border, and children placed near
        ''' the top edge can overlap it.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText1(a As Object, b As String)
            DirectCast(a, GroupBox).Text = b
        End Sub
        ''' <summary>
        ''' Same getter as GetControls1; called on a group box, it returns the collection of
        ''' children drawn inside that box.
        ''' </summary>
        Friend Shared Function GetControls5(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1; children added here move together with their group box when its
        ''' Location changes.
        ''' </summary>
        Friend Shared Sub AddControl5(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls6(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl6(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls7(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl7(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls8(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl8(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls9(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl9(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls10(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl10(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls11(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl11(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls12(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl12(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls13(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl13(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls14(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl14(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Starts a second group box; the same general Control helpers cover it before the
        ''' GroupBox-specific setters.
        ''' </summary>
        Friend Shared Sub SetControlLocation22(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName22(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize22(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex22(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetGroupBoxTabStop1.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop2(a As Object, b As Boolean)
            DirectCast(a, GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' Same as SetGroupBoxText1.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText2(a As Object, b As String)
            DirectCast(a, GroupBox).Text = b
        End Sub
        ''' <summary>
        ''' Casts to ButtonBase, so it accepts Button, CheckBox and RadioButton alike. A Button's
        ''' AutoSizeMode defaults to GrowOnly, so with True it grows to fit its text but does not
        ''' shrink below the size it was given.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize1(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation23(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName23(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize23(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex23(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Tag holds any object, Nothing included, and Windows Forms never reads it; it is only for
        ''' code that later inspects the control.
        ''' </summary>
        Friend Shared Sub SetControlTag1(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        ''' <summary>
        ''' Text on a ButtonBase is the caption; an ampersand before a letter marks it as the
        ''' mnemonic key unless UseMnemonic is turned off.
        ''' </summary>
        Friend Shared Sub SetButtonText1(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' With True, the button paints its background through the current visual style instead of
        ''' a flat BackColor.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor1(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize2(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation24(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName24(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize24(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex24(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText2(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor2(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize3(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation25(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName25(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize25(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex25(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetControlTag1; each button gets its own Tag object, and nothing here links the
        ''' tags of different buttons.
        ''' </summary>
        Friend Shared Sub SetControlTag2(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText3(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor3(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize4(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation26(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName26(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize26(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex26(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText4(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor4(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize5(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation27(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName27(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize27(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex27(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetControlTag1.
        ''' </summary>
        Friend Shared Sub SetControlTag3(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText5(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor5(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize6(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation28(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName28(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize28(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex28(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText6(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor6(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize7(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation29(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName29(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize29(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex29(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetControlTag1.
        ''' </summary>
        Friend Shared Sub SetControlTag4(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText7(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor7(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize8(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation30(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName30(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize30(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex30(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText8(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor8(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize9(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation31(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName31(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize31(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex31(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText9(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor9(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonAutoSize1.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize10(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        Friend Shared Sub SetControlLocation32(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName32(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize32(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex32(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonText1.
        ''' </summary>
        Friend Shared Sub SetButtonText10(a As Object, b As String)
            DirectCast(a, ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Same as SetButtonUseVisualStyleBackColor1; this group has no AutoSize helper after it,
        ''' so this button keeps the size it was given unless AutoSize was already on.
        ''' </summary>
        Friend Shared Sub SetButtonUseVisualStyleBackColor10(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls15(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl15(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls16(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl16(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Same collection getter as GetControls1.
        ''' </summary>
        Friend Shared Function GetControls17(a As Object) As Control.ControlCollection
            Return DirectCast(a, Control).Controls
        End Function
        ''' <summary>
        ''' Same add as AddControl1.
        ''' </summary>
        Friend Shared Sub AddControl17(a As Object, b As Control)
            DirectCast(a, Control.ControlCollection).Add(b)
        End Sub
        ''' <summary>
        ''' Starts a third group box, set up the same way as the earlier two.
        ''' </summary>
        Friend Shared Sub SetControlLocation33(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName33(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize33(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex33(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same as SetGroupBoxTabStop1.
        ''' </summary>
        Friend Shared Sub SetGroupBoxTabStop3(a As Object, b As Boolean)
            DirectCast(a, GroupBox).TabStop = b
        End Sub
        ''' <summary>
        ''' Same as SetGroupBoxText1.
        ''' </summary>
        Friend Shared Sub SetGroupBoxText3(a As Object, b As String)
            DirectCast(a, GroupBox).Text = b
        End Sub
        ''' <summary>
        ''' DropDownList limits the box to choosing listed items, DropDown also allows typing, and
        ''' Simple keeps the list always shown. A value outside ComboBoxStyle throws
        ''' InvalidEnumArgumentException.
        ''' </summary>
        Friend Shared Sub SetComboBoxDropDownStyle(a As Object, b As ComboBoxStyle)
            DirectCast(a, ComboBox).DropDownStyle = b
        End Sub
        ''' <summary>
        ''' Casts to ListControl, so it works for both ComboBox and ListBox. When True, the
        ''' displayed item text passes through the Format event and FormatString before it is shown.
        ''' </summary>
        Friend Shared Sub SetListFormattingEnabled(a As Object, b As Boolean)
            DirectCast(a, ListControl).FormattingEnabled = b
        End Sub
        ''' <summary>
        ''' Returns the combo box's own item collection, not a copy; the result is what
        ''' AddComboBoxItems expects as its first argument.
        ''' </summary>
        Friend Shared Function GetComboBoxItems(a As Object) As ComboBox.ObjectCollection
            Return DirectCast(a, ComboBox).Items
        End Function
        ''' <summary>
        ''' Appends the array's items in order after any existing ones, and duplicates are kept. A
        ''' Nothing array, or a Nothing element inside it, makes AddRange throw
        ''' ArgumentNullException. Passing the ComboBox itself instead of its Items collection
        ''' throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub AddComboBoxItems(a As Object, b As Object())
            DirectCast(a, ComboBox.ObjectCollection).AddRange(b)
        End Sub
        ''' <summary>
        ''' Same general Control helpers as above, here used for a control that is then treated as a
        ''' ButtonBase and a CheckBox.
        ''' </summary>
        Friend Shared Sub SetControlLocation34(a As Object, b As System.Drawing.Point)
            DirectCast(a, Control).Location = b
        End Sub
        Friend Shared Sub SetControlName34(a As Object, b As String)
            DirectCast(a, Control).Name = b
        End Sub
        Friend Shared Sub SetControlSize34(a As Object, b As System.Drawing.Size)
            DirectCast(a, Control).Size = b
        End Sub
        Friend Shared Sub SetControlTabIndex34(a As Object, b As Integer)
            DirectCast(a, Control).TabIndex = b
        End Sub
        ''' <summary>
        ''' Same ButtonBase AutoSize setter; it also accepts the CheckBox that SetCheckBoxChecked
        ''' targets, since CheckBox derives from ButtonBase.
        ''' </summary>
        Friend Shared Sub SetButtonAutoSize11(a As Object, b As Boolean)
            DirectCast(a, ButtonBase).AutoSize = b
        End Sub
        ''' <summary>
        ''' Setting Checked also sets CheckState to Checked or Unchecked. When the value actually
        ''' changes, it raises CheckedChanged, so any handler already attached runs during this
        ''' call.
        ''' </summary>
        Friend Shared Sub SetCheckBoxChecked(a As Object, b As Boolean)
            DirectCast(a, CheckBox).Checked = b
        End Sub
    End Class

End Class
