' Assigns layout, text and behaviour properties to the form's controls through shared one-line
' helpers. Each helper takes its target as Object, casts it with CType to the WinForms type that
' declares the property, and assigns the value. The setters cover five Box prefixes, ten Radio
' prefixes paired as A and B, seven Button prefixes, two Combo prefixes and four Label prefixes;
' they keep no state and do not depend on each other. Building each level of nesting takes two
' calls: a Get…Controls function fetches a container's ControlCollection, and the matching Add…
' method receives that collection as its target along with the child. Because every cast names a
' specific type, a target of the wrong kind fails with InvalidCastException at the call instead of
' being ignored.
Partial Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class DesignerHelpers
        ''' <summary>
        ''' The cast is to Control rather than GroupBox, so any control is accepted. Font is ambient
        ''' in WinForms: children added to this box take this font unless they set their own. No
        ''' Radio setter in this class assigns Font, so radio buttons placed in the box show the
        ''' box's font.
        ''' </summary>
        Friend Shared Sub SetBox1Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            ' A target that is not a Control raises InvalidCastException here. Nothing passes
            ' through CType unchanged and then raises NullReferenceException on the property
            ' assignment; every setter below behaves the same way.
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' The point is measured from the top-left of the parent's client area, so its meaning
        ''' depends on which collection AddBox1ToParent later receives. For example, (12, 40) means
        ''' 12 pixels right of and 40 pixels below that corner.
        ''' </summary>
        Friend Shared Sub SetBox1Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' The Name is the key that ControlCollection's string indexer and Controls.Find match
        ''' against. It does not change what is drawn on screen.
        ''' </summary>
        Friend Shared Sub SetBox1Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Children added through AddToBox1Controls are positioned inside this rectangle. A child
        ''' whose Location plus Size goes past this Size is clipped at the box edge.
        ''' </summary>
        Friend Shared Sub SetBox1Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex is compared only among siblings in the same ControlCollection. For example, a
        ''' box with TabIndex 3 is entered after its siblings numbered 0 to 2, and its own children
        ''' follow their own separate TabIndex order before focus leaves the box.
        ''' </summary>
        Friend Shared Sub SetBox1TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Unlike the other Box1 setters, this one casts to GroupBox, so any other control type
        ''' raises InvalidCastException, even another container such as a Panel.
        ''' </summary>
        Friend Shared Sub SetBox1TabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' The cast to ButtonBase accepts both RadioButton and Button targets. With AutoSize true,
        ''' the control sizes itself to its text, so a size given through SetRadio1ASize can be
        ''' replaced by the computed one.
        ''' </summary>
        Friend Shared Sub SetRadio1AAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' The point is relative to whichever control's collection receives the radio. Once it is
        ''' added to Box1 through AddToBox1Controls, the point is measured inside the group box, not
        ''' from the form.
        ''' </summary>
        Friend Shared Sub SetRadio1ALocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio1AName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio1ASize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Tab order among the radio buttons matters little here. Tab moves focus into a group of
        ''' radio buttons sharing a parent, and the arrow keys move between them.
        ''' </summary>
        Friend Shared Sub SetRadio1ATabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' ButtonBase treats an ampersand as a mnemonic marker while UseMnemonic is true, which is
        ''' its default. For example, "&amp;On" shows an underlined O, and Alt+O activates the
        ''' radio.
        ''' </summary>
        Friend Shared Sub SetRadio1AText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' When this is true and visual styles are enabled, the theme paints the background and
        ''' BackColor has no effect. When it is false, BackColor is painted.
        ''' </summary>
        Friend Shared Sub SetRadio1AUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This has the same effect as SetRadio1AAutoSize on the other radio of the pair. The pair
        ''' is kept as separate methods so that each control has its own named entry.
        ''' </summary>
        Friend Shared Sub SetRadio1BAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' In this class only the B radio of each pair has a Checked setter. With AutoCheck at its
        ''' default of true, setting true unchecks the other radio buttons that share this control's
        ''' parent at that moment. If this runs before the radio is added to its box, no sibling in
        ''' that box is affected.
        ''' </summary>
        Friend Shared Sub SetRadio1BChecked(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub SetRadio1BLocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio1BName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio1BSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio1BTabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This casts to RadioButton rather than ButtonBase, so a Button target raises
        ''' InvalidCastException here even though the neighbouring B setters accept one.
        ''' </summary>
        Friend Shared Sub SetRadio1BTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub
        ''' <summary>
        ''' Like SetRadio1AText, this goes through ButtonBase, so the same ampersand mnemonic rule
        ''' applies to this radio's caption.
        ''' </summary>
        Friend Shared Sub SetRadio1BText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio1BUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This returns the box's ControlCollection itself, not a snapshot. That collection is the
        ''' target AddToBox1Controls expects, so the calls go in pairs: fetch the collection here,
        ''' then pass it to the add method with each child.
        ''' </summary>
        Friend Shared Function GetBox1Controls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The target must be the collection returned by GetBox1Controls, not the box. Passing the
        ''' GroupBox raises InvalidCastException because a Control is not a ControlCollection. Add
        ''' makes the box the child's parent and removes the child from any earlier parent; from
        ''' then on the child's Location and TabIndex are read relative to the box.
        ''' </summary>
        Friend Shared Sub AddToBox1Controls(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The body is identical to GetBox1Controls; only the argument differs. The caller passes
        ''' the control that will hold Box1, such as the form, and gets that container's collection
        ''' back.
        ''' </summary>
        Friend Shared Function GetBox1ParentControls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' This completes the pair with GetBox1ParentControls. Once Box1 is in the container's
        ''' collection, its Location and TabIndex apply within that container, and any radio buttons
        ''' already inside the box move with it.
        ''' </summary>
        Friend Shared Sub AddBox1ToParent(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' A GroupBox sizes its caption area from its font height. A larger font therefore lowers
        ''' the top of the area below the caption where children can sit without overlapping it.
        ''' </summary>
        Friend Shared Sub SetBox2Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' This point positions Box2 within its own parent only. Radios inside Box2 keep their
        ''' coordinates relative to Box2, so moving the box never requires changing them.
        ''' </summary>
        Friend Shared Sub SetBox2Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetBox2Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Worked example: with Size (200, 60), a child placed at Y 20 with height 17 ends at Y 37,
        ''' which stays inside the box's 60-pixel height.
        ''' </summary>
        Friend Shared Sub SetBox2Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Box2's TabIndex orders it against its siblings only. The radios inside it are numbered
        ''' separately, so child indexes can start again at 0 without clashing with the box's own
        ''' value.
        ''' </summary>
        Friend Shared Sub SetBox2TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This cast to GroupBox matches SetBox1TabStop, so only a GroupBox target succeeds.
        ''' </summary>
        Friend Shared Sub SetBox2TabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' AutoSize applies through ButtonBase here as well. With it on, the text length rather
        ''' than the Size decides the radio's final width.
        ''' </summary>
        Friend Shared Sub SetRadio2AAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetRadio2ALocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio2AName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio2ASize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio2ATabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The caption comes from the string argument unchanged. An empty string leaves only the
        ''' radio's round mark visible.
        ''' </summary>
        Friend Shared Sub SetRadio2AText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio2AUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetRadio2BAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Each pair lives in its own box, and radio-button exclusivity is per parent. Checking
        ''' Radio2B therefore leaves Radio1B alone, so all five pairs can hold one checked button at
        ''' the same time.
        ''' </summary>
        Friend Shared Sub SetRadio2BChecked(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub SetRadio2BLocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio2BName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio2BSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio2BTabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This casts to RadioButton for the same reason as SetRadio1BTabStop, so a Button target
        ''' fails here.
        ''' </summary>
        Friend Shared Sub SetRadio2BTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetRadio2BText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio2BUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This returns Box2's collection for use as the target of AddToBox2Controls. Calling it on
        ''' a control other than Box2 would make later additions land in that control instead.
        ''' </summary>
        Friend Shared Function GetBox2Controls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Each Add appends to the end of the collection, so the child's z-order is decided by when
        ''' it is added. Overlapping children drawn earlier in the collection appear on top.
        ''' </summary>
        Friend Shared Sub AddToBox2Controls(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' This is the same lookup as GetBox2Controls, applied to Box2's container so that
        ''' AddBox2ToParent can place the box.
        ''' </summary>
        Friend Shared Function GetBox2ParentControls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding Box2 to a container's collection moves it out of any earlier parent. The last add
        ''' decides where the box ends up.
        ''' </summary>
        Friend Shared Sub AddBox2ToParent(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Radio3A and Radio3B have no Font setter in this class, so they show whatever font this
        ''' sets once they are inside Box3.
        ''' </summary>
        Friend Shared Sub SetBox3Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' Location is relative to the parent's client area. For example, a box at (12, 100) inside
        ''' a form starts 12 pixels from the left and 100 from the top of the client area, below the
        ''' title bar.
        ''' </summary>
        Friend Shared Sub SetBox3Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetBox3Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetBox3Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The value is compared against other children of the same container only. Two siblings
        ''' with equal TabIndex are visited in z-order.
        ''' </summary>
        Friend Shared Sub SetBox3TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' As with the other Box TabStop setters, the cast requires an actual GroupBox.
        ''' </summary>
        Friend Shared Sub SetBox3TabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' AutoSize for Radio3A resolves through ButtonBase. The size finally shown is computed
        ''' from the text and font the radio has when layout runs.
        ''' </summary>
        Friend Shared Sub SetRadio3AAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetRadio3ALocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio3AName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio3ASize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Within Box3 only Radio3A and Radio3B are siblings, so their TabIndex values only need to
        ''' be ordered relative to each other.
        ''' </summary>
        Friend Shared Sub SetRadio3ATabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetRadio3AText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio3AUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetRadio3BAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Setting false only clears this radio; no other radio becomes checked as a result.
        ''' Setting true on a radio already in Box3 clears Radio3A there when AutoCheck is on.
        ''' </summary>
        Friend Shared Sub SetRadio3BChecked(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub SetRadio3BLocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio3BName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio3BSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio3BTabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Casting to RadioButton means this is the only kind of control the method accepts.
        ''' </summary>
        Friend Shared Sub SetRadio3BTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetRadio3BText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio3BUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The returned collection is the live Controls of the target. Anything added through it
        ''' appears in Box3 right away.
        ''' </summary>
        Friend Shared Function GetBox3Controls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' If the target is a control's own collection and the value is that same control, WinForms
        ''' rejects the add with ArgumentException for a circular reference. The collection from
        ''' GetBox3Controls must therefore be paired with Box3's children, not with Box3 itself.
        ''' </summary>
        Friend Shared Sub AddToBox3Controls(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The body matches GetBox3Controls; passing Box3's container gives the collection
        ''' AddBox3ToParent needs.
        ''' </summary>
        Friend Shared Function GetBox3ParentControls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Once Box3 is added here, the radios already inside it are carried along, with their
        ''' coordinates still relative to Box3.
        ''' </summary>
        Friend Shared Sub AddBox3ToParent(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Font is ambient, so the radio buttons inside Box4 inherit this font because no Radio4
        ''' Font setter exists in this class.
        ''' </summary>
        Friend Shared Sub SetBox4Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetBox4Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetBox4Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' Caption height reduces the room available for children. Sizing the box too short can
        ''' hide radios placed near its bottom edge.
        ''' </summary>
        Friend Shared Sub SetBox4Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetBox4TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This is a GroupBox-only cast, consistent with the other Box TabStop setters.
        ''' </summary>
        Friend Shared Sub SetBox4TabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' AutoSize through ButtonBase means the radio's width follows its text, which
        ''' SetRadio4AText supplies.
        ''' </summary>
        Friend Shared Sub SetRadio4AAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetRadio4ALocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio4AName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio4ASize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio4ATabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' An ampersand in the value becomes a mnemonic here too, so two radios whose captions use
        ''' the same marked letter compete for one Alt key.
        ''' </summary>
        Friend Shared Sub SetRadio4AText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio4AUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetRadio4BAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Exclusivity is limited to Box4's children, so this affects Radio4A only if both radios
        ''' already share Box4 as their parent.
        ''' </summary>
        Friend Shared Sub SetRadio4BChecked(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub SetRadio4BLocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio4BName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio4BSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio4BTabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This casts to RadioButton, so the target must be a radio, not a general button.
        ''' </summary>
        Friend Shared Sub SetRadio4BTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetRadio4BText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio4BUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This returns Box4's collection, which is the target that AddToBox4Controls needs.
        ''' </summary>
        Friend Shared Function GetBox4Controls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The target is the collection from GetBox4Controls. Passing the box itself raises
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Sub AddToBox4Controls(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' The body is identical to GetBox4Controls and is applied to Box4's container instead of
        ''' Box4.
        ''' </summary>
        Friend Shared Function GetBox4ParentControls(ByVal target As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(target, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' This places Box4 into the container's collection, making its Location and TabIndex count
        ''' within that container.
        ''' </summary>
        Friend Shared Sub AddBox4ToParent(ByVal target As Object, ByVal value As System.Windows.Forms.Control)
            CType(target, System.Windows.Forms.Control.ControlCollection).Add(value)
        End Sub
        ''' <summary>
        ''' Box5 has Font, Location, Name, Size, TabIndex and TabStop setters like the other boxes,
        ''' but no Get or Add collection helpers appear for it in this class.
        ''' </summary>
        Friend Shared Sub SetBox5Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetBox5Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetBox5Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetBox5Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetBox5TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' As elsewhere, this cast accepts only a GroupBox.
        ''' </summary>
        Friend Shared Sub SetBox5TabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.GroupBox).TabStop = value
        End Sub
        ''' <summary>
        ''' The cast to ButtonBase lets this run on Radio5A whether it is a RadioButton or any other
        ''' ButtonBase.
        ''' </summary>
        Friend Shared Sub SetRadio5AAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetRadio5ALocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio5AName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio5ASize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio5ATabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetRadio5AText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio5AUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        Friend Shared Sub SetRadio5BAutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' Checked is set through RadioButton. Sibling radios are unchecked only if they share this
        ''' control's parent at the time of the call.
        ''' </summary>
        Friend Shared Sub SetRadio5BChecked(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).Checked = value
        End Sub
        Friend Shared Sub SetRadio5BLocation(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetRadio5BName(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetRadio5BSize(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetRadio5BTabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' A Button passed here raises InvalidCastException, because TabStop is reached through
        ''' RadioButton.
        ''' </summary>
        Friend Shared Sub SetRadio5BTabStop(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.RadioButton).TabStop = value
        End Sub
        Friend Shared Sub SetRadio5BText(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetRadio5BUseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' For a Button, AutoSizeMode defaults to GrowOnly, so with AutoSize true the Size acts as
        ''' a minimum. For example, Size (75, 23) with text needing 90 pixels gives width 90, while
        ''' shorter text keeps 75.
        ''' </summary>
        Friend Shared Sub SetButton1AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        ''' <summary>
        ''' An explicit Font on the button overrides the ambient font it would otherwise take from
        ''' its parent.
        ''' </summary>
        Friend Shared Sub SetButton1Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton1Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton1Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton1Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' Pressing Enter or Space activates the button that has focus. The button's TabIndex among
        ''' its siblings decides when Tab reaches it.
        ''' </summary>
        Friend Shared Sub SetButton1TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' An ampersand in the text makes a mnemonic, so for example "&amp;Go" lets Alt+G click the
        ''' button without moving focus to it first.
        ''' </summary>
        Friend Shared Sub SetButton1Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        ''' <summary>
        ''' With visual styles on, true lets the theme paint the button face; false makes BackColor
        ''' visible.
        ''' </summary>
        Friend Shared Sub SetButton1UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This matches SetButton1AutoSize for Button2. The GrowOnly rule means a short caption
        ''' never shrinks the button below the Size set for it.
        ''' </summary>
        Friend Shared Sub SetButton2AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton2Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton2Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton2Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' If AutoSize is on and the text needs more width, the final width is the larger of this
        ''' Size and the text's preferred width.
        ''' </summary>
        Friend Shared Sub SetButton2Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetButton2TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetButton2Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton2UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The ButtonBase cast accepts a Button or a RadioButton. AutoSizeMode is GrowOnly only for
        ''' Button, so a RadioButton target sizes strictly to its content.
        ''' </summary>
        Friend Shared Sub SetButton3AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton3Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton3Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton3Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton3Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' TabIndex values need not be consecutive; only their relative order among siblings
        ''' matters. For example, 5, 7 and 20 are visited in that order.
        ''' </summary>
        Friend Shared Sub SetButton3TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetButton3Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton3UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' The same GrowOnly behaviour applies to Button4 when AutoSize is true.
        ''' </summary>
        Friend Shared Sub SetButton4AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton4Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton4Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton4Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton4Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetButton4TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Text is set through ButtonBase, which shows the string as the button caption and applies
        ''' the mnemonic rule to any ampersand.
        ''' </summary>
        Friend Shared Sub SetButton4Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton4UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' AutoSize here behaves like the other Button setters. Width grows only when the caption
        ''' needs more than the given Size.
        ''' </summary>
        Friend Shared Sub SetButton5AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton5Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton5Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton5Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton5Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetButton5TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' An empty string leaves the button face blank while the button can still be clicked.
        ''' </summary>
        Friend Shared Sub SetButton5Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton5UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' This sets AutoSize for Button6 through ButtonBase; the GrowOnly default again makes Size
        ''' a floor, not a fixed value.
        ''' </summary>
        Friend Shared Sub SetButton6AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton6Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton6Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton6Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton6Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetButton6TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetButton6Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton6UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' Button7 is the last Button prefix here. Its setters follow the same casts as Button1
        ''' through Button6.
        ''' </summary>
        Friend Shared Sub SetButton7AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).AutoSize = value
        End Sub
        Friend Shared Sub SetButton7Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetButton7Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetButton7Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetButton7Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetButton7TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Ampersand mnemonics must be unique within the form for Alt+letter to reach this button
        ''' on the first press.
        ''' </summary>
        Friend Shared Sub SetButton7Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub
        Friend Shared Sub SetButton7UseVisualStyleBackColor(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ButtonBase).UseVisualStyleBackColor = value
        End Sub
        ''' <summary>
        ''' DropDownList limits the combo to its Items with no typing. DropDown allows free text,
        ''' and Simple keeps the list always visible.
        ''' </summary>
        Friend Shared Sub SetCombo1DropDownStyle(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        ''' <summary>
        ''' This overrides the ambient font. The font height also decides the height of each item
        ''' row in the list.
        ''' </summary>
        Friend Shared Sub SetCombo1Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' FormattingEnabled is declared on ListControl, ComboBox's base class, so the cast goes
        ''' there. When true, item display passes through FormatString and the Format event.
        ''' </summary>
        Friend Shared Sub SetCombo1FormattingEnabled(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' This returns the combo's item collection itself, which is the target AddCombo1Items
        ''' casts back to ComboBox.ObjectCollection.
        ''' </summary>
        Friend Shared Function GetCombo1Items(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' AddRange appends in array order after any existing items unless Sorted is true. For
        ''' example, {"A", "B"} added to an empty list gives indexes 0 and 1. Passing Nothing as the
        ''' array raises ArgumentNullException.
        ''' </summary>
        Friend Shared Sub AddCombo1Items(ByVal target As Object, ByVal value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub SetCombo1Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetCombo1Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetCombo1Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The combo's TabIndex orders it among its siblings, in the same way as for the buttons
        ''' and boxes.
        ''' </summary>
        Friend Shared Sub SetCombo1TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' The style chosen here decides whether SelectedIndex can only point at an item from Items
        ''' (DropDownList) or whether typed text may match none (DropDown).
        ''' </summary>
        Friend Shared Sub SetCombo2DropDownStyle(ByVal target As Object, ByVal value As System.Windows.Forms.ComboBoxStyle)
            CType(target, System.Windows.Forms.ComboBox).DropDownStyle = value
        End Sub
        Friend Shared Sub SetCombo2Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        ''' <summary>
        ''' As with Combo1, this is reached through ListControl, so any ListControl, such as a
        ''' ListBox, is also accepted.
        ''' </summary>
        Friend Shared Sub SetCombo2FormattingEnabled(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.ListControl).FormattingEnabled = value
        End Sub
        ''' <summary>
        ''' This is paired with AddCombo2Items in the same way GetCombo1Items is paired with
        ''' AddCombo1Items.
        ''' </summary>
        Friend Shared Function GetCombo2Items(ByVal target As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return CType(target, System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Items keep their array positions, so the index of each element here is the SelectedIndex
        ''' that selects it, as long as the list is not sorted.
        ''' </summary>
        Friend Shared Sub AddCombo2Items(ByVal target As Object, ByVal value As Object())
            CType(target, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(value)
        End Sub
        Friend Shared Sub SetCombo2Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetCombo2Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetCombo2Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetCombo2TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' This casts to Label, not Control. With AutoSize true the label resizes to fit its text,
        ''' and a Size given through SetLabel1Size is replaced by that fitted size.
        ''' </summary>
        Friend Shared Sub SetLabel1AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLabel1Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLabel1Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetLabel1Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        ''' <summary>
        ''' The Size only holds when AutoSize is false; otherwise the text decides the bounds.
        ''' </summary>
        Friend Shared Sub SetLabel1Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' A Label cannot take focus. Its TabIndex matters because a mnemonic in its Text moves
        ''' focus to the next control in tab order, so the label usually sits just before the
        ''' control it names.
        ''' </summary>
        Friend Shared Sub SetLabel1TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' With UseMnemonic at its default, an ampersand here underlines the next letter, and Alt
        ''' plus that letter focuses the control that follows in tab order.
        ''' </summary>
        Friend Shared Sub SetLabel1Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' AutoSize for a Label resizes to its text at its current font, so a later font change
        ''' also changes its size.
        ''' </summary>
        Friend Shared Sub SetLabel2AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLabel2Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLabel2Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetLabel2Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetLabel2Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        ''' <summary>
        ''' The same mnemonic rule applies here: the control numbered after Label2 among its
        ''' siblings receives focus when Label2's mnemonic is pressed.
        ''' </summary>
        Friend Shared Sub SetLabel2TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        Friend Shared Sub SetLabel2Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' AutoSize is cast through Label, so a Button target raises InvalidCastException here even
        ''' though Button has the same property.
        ''' </summary>
        Friend Shared Sub SetLabel3AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLabel3Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLabel3Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        Friend Shared Sub SetLabel3Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
        Friend Shared Sub SetLabel3Size(ByVal target As Object, ByVal value As System.Drawing.Size)
            CType(target, System.Windows.Forms.Control).Size = value
        End Sub
        Friend Shared Sub SetLabel3TabIndex(ByVal target As Object, ByVal value As Integer)
            CType(target, System.Windows.Forms.Control).TabIndex = value
        End Sub
        ''' <summary>
        ''' Label3's Text is set through Label. A text longer than the fixed Size is clipped unless
        ''' AutoSize is on.
        ''' </summary>
        Friend Shared Sub SetLabel3Text(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Label4 follows the same Label cast as Label1 to Label3, so its size tracks its text when
        ''' this is true.
        ''' </summary>
        Friend Shared Sub SetLabel4AutoSize(ByVal target As Object, ByVal value As Boolean)
            CType(target, System.Windows.Forms.Label).AutoSize = value
        End Sub
        Friend Shared Sub SetLabel4Font(ByVal target As Object, ByVal value As System.Drawing.Font)
            CType(target, System.Windows.Forms.Control).Font = value
        End Sub
        Friend Shared Sub SetLabel4Location(ByVal target As Object, ByVal value As System.Drawing.Point)
            CType(target, System.Windows.Forms.Control).Location = value
        End Sub
        ''' <summary>
        ''' This is the last setter in the class. The Name becomes the key for Controls lookups, the
        ''' same as for every other Name setter here.
        ''' </summary>
        Friend Shared Sub SetLabel4Name(ByVal target As Object, ByVal value As String)
            CType(target, System.Windows.Forms.Control).Name = value
        End Sub
    End Class

End Class
