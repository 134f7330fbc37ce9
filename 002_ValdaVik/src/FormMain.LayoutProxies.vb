' Assigns single layout and appearance properties to Windows Forms controls, with each routine in
' the nested class π doing one cast followed by one assignment or call. Apart from the color
' helpers amfz, amga, akbq and akbr, every routine takes its target as Object and casts it with
' DirectCast to Control, Label, ButtonBase or GroupBox. A wrong target type therefore shows up as
' an InvalidCastException at run time rather than as a compile error. π keeps no fields, so the
' only state these routines share is the controls and collections passed in. Building a control
' tree takes two calls: a function such as ajqz returns a parent's live Controls collection, and
' its partner such as alzz adds a child to that collection. Order matters where properties
' interact, as when Label AutoSize replaces an earlier Size, or when the order of additions sets
' sibling z-order.
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Partial Friend Class π

        ''' <summary>
        ''' Casts to Label, so any other control raises InvalidCastException here, even a Button
        ''' whose Text could also be set. A Nothing target passes DirectCast and then fails with
        ''' NullReferenceException on the assignment.
        ''' </summary>
        Friend Shared Sub aipj(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Font is an ambient property, so setting it on a container also changes every child that
        ''' has no font of its own. Passing Nothing clears the local font, and the control then
        ''' follows its parent's font again.
        ''' </summary>
        Friend Shared Sub allz(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        ''' <summary>
        ''' Location is measured from the top-left corner of the parent's client area, so Point(12,
        ''' 40) places the control 12 pixels right and 40 pixels down. If the control has no parent
        ''' yet, the value is kept and takes effect once the control is added.
        ''' </summary>
        Friend Shared Sub akdu(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        ''' <summary>
        ''' Name is the key used by ControlCollection lookups such as the string indexer and Find.
        ''' The collection does not reject duplicate names, and the string indexer returns the first
        ''' match.
        ''' </summary>
        Friend Shared Sub aipk(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        ''' <summary>
        ''' Sets Width and Height together. On a Label whose AutoSize is True, this value is
        ''' replaced by the size computed from the text and font, so it holds only while AutoSize is
        ''' False.
        ''' </summary>
        Friend Shared Sub alsh(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        ''' <summary>
        ''' TabIndex orders keyboard focus only among children of the same parent. A container's own
        ''' TabIndex decides when its children are visited as a group, so values 0, 1 and 2 inside
        ''' one panel are never compared with values inside another panel.
        ''' </summary>
        Friend Shared Sub alew(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' ButtonBase covers Button, CheckBox and RadioButton. A Label is not a ButtonBase, so a
        ''' label target raises InvalidCastException here, while aipj accepts it.
        ''' </summary>
        Friend Shared Sub aipl(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        ''' <summary>
        ''' With True, the button paints its background from the current visual style, and any
        ''' BackColor set through amhb or a similar setter is not shown. False lets BackColor take
        ''' effect.
        ''' </summary>
        Friend Shared Sub akky(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        ''' <summary>
        ''' True makes the label resize itself to its text, font and padding whenever any of them
        ''' changes, which overrides sizes given through alsh-style setters. False keeps the given
        ''' Size and wraps or clips longer text.
        ''' </summary>
        Friend Shared Sub akkz(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        ''' <summary>
        ''' Does the same Font assignment as allz, with the same ambient effect on children. An edit
        ''' here reaches only the callers of alma.
        ''' </summary>
        Friend Shared Sub alma(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akdv(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipm(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsi(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alex(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Uses the same Label cast as aipj. When the target label has AutoSize set to True, the
        ''' new text changes its Size immediately, which can alter how it overlaps neighbours
        ''' positioned by Location.
        ''' </summary>
        Friend Shared Sub aipn(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Builds an opaque color with alpha fixed at 255 from red, green and blue, in that order.
        ''' For example, amfz(0, 120, 215) gives A=255, R=0, G=120, B=215. Any component below 0 or
        ''' above 255 raises ArgumentException.
        ''' </summary>
        Friend Shared Function amfz(b As Integer, c As Integer, d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function

        ''' <summary>
        ''' BackColor is ambient like Font, so a container's value shows in children that have no
        ''' color of their own. A color with alpha below 255 raises ArgumentException on controls
        ''' that do not support transparent backgrounds, but amfz never produces such a color.
        ''' </summary>
        Friend Shared Sub amhb(b As Object, c As System.Drawing.Color)
            DirectCast(b, Control).BackColor = c
        End Sub

        ''' <summary>
        ''' Returns the parent's own collection rather than a snapshot, so an addition made through
        ''' alzz changes the parent at once. The result is in the form alzz expects as its first
        ''' argument, which alzz casts back from Object.
        ''' </summary>
        Friend Shared Function ajqz(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        ''' <summary>
        ''' The first argument must be a ControlCollection, not the parent control, or the cast
        ''' fails. Add first removes the child from any previous parent, then appends it at the end,
        ''' which places it behind siblings added earlier in z-order.
        ''' </summary>
        Friend Shared Sub alzz(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        ''' <summary>
        ''' Same assignment as allz and alma. A child added to a container after the container's
        ''' Font was set still takes the container's font, as long as the child's own font is unset.
        ''' </summary>
        Friend Shared Sub almb(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        ''' <summary>
        ''' Same as akdu. Coordinates may be negative or larger than the parent, which places the
        ''' control partly or wholly outside the visible client area without raising an error.
        ''' </summary>
        Friend Shared Sub akdw(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipo(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsj(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        ''' <summary>
        ''' Same as alew. TabIndex must be zero or more; a negative value raises
        ''' ArgumentOutOfRangeException from the Control setter.
        ''' </summary>
        Friend Shared Sub aley(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same as akkz. Because AutoSize recomputes the size whenever Text changes, setting it
        ''' before the text is assigned still yields a final size that fits the later text.
        ''' </summary>
        Friend Shared Sub akla(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        ''' <summary>
        ''' Returns the named color White, which is opaque with red, green and blue all at 255.
        ''' Unlike amfz, it takes no input and cannot throw.
        ''' </summary>
        Friend Shared Function akbq() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' For a label, ForeColor sets the text color. It is ambient, so setting it on a container
        ''' recolors children that have no ForeColor of their own. Passing the result of akbq gives
        ''' white text.
        ''' </summary>
        Friend Shared Sub amhc(b As Object, c As System.Drawing.Color)
            DirectCast(b, Control).ForeColor = c
        End Sub

        Friend Shared Sub akdx(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        ''' <summary>
        ''' Changing Name does not change what the user sees; displayed text is a separate property,
        ''' set through the Label or ButtonBase text setters.
        ''' </summary>
        Friend Shared Sub aipp(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        ''' <summary>
        ''' Padding is the space between the control's edge and its content. An auto-sized label
        ''' given Padding(3) grows by 3 pixels on each side, which is 6 more in both width and
        ''' height than its text alone.
        ''' </summary>
        Friend Shared Sub amje(b As Object, c As System.Windows.Forms.Padding)
            DirectCast(b, Control).Padding = c
        End Sub

        ''' <summary>
        ''' A zero width or height is accepted without error and leaves the control with no visible
        ''' area, while it still remains in its parent's collection.
        ''' </summary>
        Friend Shared Sub alsk(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alez(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Passing Nothing is accepted. The label then shows no text, and reading Text afterwards
        ''' returns an empty string rather than Nothing.
        ''' </summary>
        Friend Shared Sub aipq(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub almc(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akdy(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipr(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsl(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfa(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' An ampersand before a letter makes that letter the mnemonic, shown underlined, while
        ''' UseMnemonic keeps its default of True. Alt plus that letter then activates the button.
        ''' </summary>
        Friend Shared Sub aips(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        ''' <summary>
        ''' Same as akky. The flag changes the drawing only when visual styles are enabled for the
        ''' application; otherwise the classic look is drawn whichever value is set.
        ''' </summary>
        Friend Shared Sub aklb(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub almd(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akdz(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipt(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsm(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfb(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Uses the same cast as aipl. Button's AutoSize defaults to False, so the button does not
        ''' grow to fit new text unless AutoSize was turned on, and long text can be cut off.
        ''' </summary>
        Friend Shared Sub aipu(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub aklc(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub alme(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akea(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipv(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsn(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfc(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' To show a literal ampersand rather than a mnemonic, the text must contain it doubled, as
        ''' &amp;&amp;.
        ''' </summary>
        Friend Shared Sub aipw(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub akld(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub almf(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akeb(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipx(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub also(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfd(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aipy(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub akle(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        ''' <summary>
        ''' Same as akkz. A Label created in code starts with AutoSize False, so without this call
        ''' the label keeps its default size regardless of its text.
        ''' </summary>
        Friend Shared Sub aklf(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almg(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akec(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aipz(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsp(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfe(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same as aipj. Text may contain vbCrLf line breaks, and an auto-sized label grows in
        ''' height to fit every line.
        ''' </summary>
        Friend Shared Sub aiqa(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklg(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almh(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub aked(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqb(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsq(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alff(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqc(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklh(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almi(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akee(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqd(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsr(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfg(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqe(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub akli(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almj(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akef(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqf(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alss(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfh(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqg(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklj(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almk(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akeg(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqh(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alst(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfi(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqi(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklk(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub alml(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akeh(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqj(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsu(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfj(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqk(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub akll(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almm(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akei(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiql(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsv(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfk(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqm(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklm(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almn(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akej(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqn(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsw(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfl(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqo(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Same as ajqz. For a Form target, this is the form's top-level collection; for a GroupBox
        ''' or Panel, it is that container's children. The control passed in therefore decides where
        ''' a later addition ends up.
        ''' </summary>
        Friend Shared Function ajra(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        ''' <summary>
        ''' Same as alzz. Adding a child to a second collection moves it rather than copying it, so
        ''' a control appears in only one container at a time.
        ''' </summary>
        Friend Shared Sub amaa(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        ''' <summary>
        ''' The returned collection stays bound to its owner, so holding on to it and adding later
        ''' still places children in that same owner.
        ''' </summary>
        Friend Shared Function ajrb(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        ''' <summary>
        ''' No SuspendLayout or ResumeLayout call surrounds this Add, so on a parent that is already
        ''' shown, each addition can trigger its own layout pass.
        ''' </summary>
        Friend Shared Sub amab(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrc(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amac(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrd(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amad(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajre(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amae(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrf(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amaf(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrg(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amag(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrh(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amah(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajri(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amai(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrj(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amaj(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrk(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amak(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrl(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amal(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrm(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amam(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrn(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub aman(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajro(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amao(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrp(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amap(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrq(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amaq(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrr(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        Friend Shared Sub amar(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function ajrs(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        ''' <summary>
        ''' Same as alzz. Because Add appends, the order of these add calls on one parent sets the
        ''' children's z-order: the first child added is drawn on top where siblings overlap.
        ''' </summary>
        Friend Shared Sub amas(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub almo(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akek(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqp(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsx(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfm(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Only a GroupBox, or a class derived from it, passes this cast, unlike the neighbouring
        ''' setters that accept any Control; any other control raises InvalidCastException.
        ''' </summary>
        Friend Shared Sub akln(b As Object, c As Boolean)
            DirectCast(b, GroupBox).TabStop = c
        End Sub

        Friend Shared Sub aklo(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almp(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akel(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqq(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsy(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfn(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same as aipj. Unlike a button, a label cannot take focus, so a mnemonic in its text
        ''' moves focus to the next control in tab order after the label.
        ''' </summary>
        Friend Shared Sub aiqr(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub aklp(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almq(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akem(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqs(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alsz(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfo(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqt(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub almr(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub aken(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqu(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub alta(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfp(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same cast as aipl. A CheckBox or RadioButton passed here shows the text beside its box
        ''' or circle rather than on a face, but the assignment is the same.
        ''' </summary>
        Friend Shared Sub aiqv(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

        ''' <summary>
        ''' Same as akky. Because the flag decides whether BackColor is shown, its effect depends on
        ''' the value rather than on the order relative to a BackColor call.
        ''' </summary>
        Friend Shared Sub aklq(b As Object, c As Boolean)
            DirectCast(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub aklr(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub alms(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akeo(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqw(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub altb(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfq(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqx(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub akls(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        Friend Shared Sub almt(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akep(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aiqy(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub altc(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfr(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aiqz(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        ''' <summary>
        ''' Same computation as amfz. For example, amga(255, 255, 255) has the same components as
        ''' the result of akbq, yet compares unequal to Color.White, because one is a named color
        ''' and the other is not.
        ''' </summary>
        Friend Shared Function amga(b As Integer, c As Integer, d As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(b, c, d)
        End Function

        ''' <summary>
        ''' Same as amhb. Setting BackColor on a container that holds labels colors the labels too,
        ''' as long as they have no BackColor of their own.
        ''' </summary>
        Friend Shared Sub amhd(b As Object, c As System.Drawing.Color)
            DirectCast(b, Control).BackColor = c
        End Sub

        ''' <summary>
        ''' Same as ajqz. Passing something that is not a Control, such as a collection already
        ''' returned by another of these functions, raises InvalidCastException.
        ''' </summary>
        Friend Shared Function ajrt(b As Object) As Windows.Forms.Control.ControlCollection
            Return DirectCast(b, Control).Controls
        End Function

        ''' <summary>
        ''' Same as alzz. A control added here is drawn and laid out only if this collection's owner
        ''' is itself in a visible container or form.
        ''' </summary>
        Friend Shared Sub amat(b As Object, c As Control)
            DirectCast(b, Windows.Forms.Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub almu(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akeq(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aira(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub altd(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfs(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub aklt(b As Object, c As Boolean)
            DirectCast(b, Label).AutoSize = c
        End Sub

        ''' <summary>
        ''' Same as akbq. It returns a value, so a caller changing its copy does not affect later
        ''' calls.
        ''' </summary>
        Friend Shared Function akbr() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' Same as amhc. Pairing white text with a BackColor from amga or amfz works only if that
        ''' background is dark enough to contrast.
        ''' </summary>
        Friend Shared Sub amhe(b As Object, c As System.Drawing.Color)
            DirectCast(b, Control).ForeColor = c
        End Sub

        Friend Shared Sub aker(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub airb(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        ''' <summary>
        ''' Same as amje. A Padding value with a single argument sets all four sides equally, while
        ''' the four-argument form sets left, top, right and bottom separately.
        ''' </summary>
        Friend Shared Sub amjf(b As Object, c As System.Windows.Forms.Padding)
            DirectCast(b, Control).Padding = c
        End Sub

        Friend Shared Sub alte(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alft(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same as aipj. On a label whose AutoSize is False, text longer than the width wraps onto
        ''' further lines, and any part beyond the height is not shown.
        ''' </summary>
        Friend Shared Sub airc(b As Object, c As String)
            DirectCast(b, Label).Text = c
        End Sub

        Friend Shared Sub almv(b As Object, c As System.Drawing.Font)
            DirectCast(b, Control).Font = c
        End Sub

        Friend Shared Sub akes(b As Object, c As System.Drawing.Point)
            DirectCast(b, Control).Location = c
        End Sub

        Friend Shared Sub aird(b As Object, c As String)
            DirectCast(b, Control).Name = c
        End Sub

        Friend Shared Sub altf(b As Object, c As System.Drawing.Size)
            DirectCast(b, Control).Size = c
        End Sub

        Friend Shared Sub alfu(b As Object, c As Integer)
            DirectCast(b, Control).TabIndex = c
        End Sub

        ''' <summary>
        ''' Same cast as aipl. Reading Text back afterwards returns the string exactly as given,
        ''' including any ampersands, even though the button shows them as underlines.
        ''' </summary>
        Friend Shared Sub aire(b As Object, c As String)
            DirectCast(b, ButtonBase).Text = c
        End Sub

    End Class

End Class
