' Applies Windows Forms property values to controls, forms and their collections, through shared
' members that each take the target as Object, convert it with DirectCast to the one type that
' owns the property, and then assign the second argument. Many members repeat the same cast and
' assignment under different names, so the effect depends only on the cast type and the property,
' not on which name is called. Adding to a collection takes two calls in order: a function such as
' rkf or rkg returns the live Items or Controls collection of an object, and that result is then
' passed to Ћ or to one of rus through rvf. Each member expects an object of its cast type: a
' different type throws InvalidCastException, and Nothing becomes a NullReferenceException at the
' assignment, with nothing caught here.
Partial Public Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class ҹ
        ''' <summary>
        ''' The cast is to TextBox rather than TextBoxBase, so a RichTextBox or MaskedTextBox passed
        ''' here throws InvalidCastException, although the MaxLength setters accept them.
        ''' HorizontalAlignment.Right puts both typed and shown text against the right edge of the
        ''' box.
        ''' </summary>
        Friend Shared Sub sqa(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        ''' <summary>
        ''' A font given here replaces the ambient font the control would otherwise take from its
        ''' parent. Passing Nothing removes the control's own font, so it falls back to the parent's
        ''' font and is not left without one.
        ''' </summary>
        Friend Shared Sub som(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' Location is measured in pixels from the top-left of the parent's client area. For
        ''' example, Point(12, 40) places the control 12 pixels right and 40 pixels down inside
        ''' whichever container it is added to, whether the value is set before or after the add.
        ''' </summary>
        Friend Shared Sub rxb(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        ''' <summary>
        ''' The cast is to TextBoxBase, so this works for TextBox, RichTextBox and MaskedTextBox
        ''' alike. The limit applies only to typed or pasted input, not to Text assigned in code,
        ''' and a negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub slx(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.TextBoxBase).MaxLength = need
        End Sub
        ''' <summary>
        ''' Name only identifies the control for keyed lookup such as Controls("name") or
        ''' Controls.Find and changes nothing on screen. Two controls may share a Name without
        ''' error, and keyed lookup then returns the first match.
        ''' </summary>
        Friend Shared Sub sap(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' Size(width, height) sets the outer bounds in pixels. On a single-line TextBox the height
        ''' follows the font, so Size(120, 50) keeps only the width 120 and the height stays at the
        ''' font-based value.
        ''' </summary>
        Friend Shared Sub sih(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        ''' <summary>
        ''' TabIndex orders keyboard focus only among controls that share one parent. With values 0,
        ''' 1 and 2 on three boxes, Tab moves first to second to third. A negative value throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub sly(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' The cast and assignment are the same as in sqa, so whichever of the two is called, the
        ''' TextBox ends up with the same alignment and the same InvalidCastException rule for other
        ''' box types.
        ''' </summary>
        Friend Shared Sub sqb(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        ''' <summary>
        ''' A font set on a container is inherited by each child that has no font of its own.
        ''' Calling this on a parent therefore changes every such child, whether the children were
        ''' added before or after the call.
        ''' </summary>
        Friend Shared Sub son(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' Setting Location and Size in separate calls, as these setters do, raises the move and
        ''' resize notifications separately rather than as one combined bounds change.
        ''' </summary>
        Friend Shared Sub rxc(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        ''' <summary>
        ''' A TextBox starts with a MaxLength of 32767 characters. The value given here replaces
        ''' that limit for user input; text assigned in code longer than the limit is still accepted
        ''' as it is.
        ''' </summary>
        Friend Shared Sub slz(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.TextBoxBase).MaxLength = need
        End Sub
        Friend Shared Sub saq(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' Width and height outside the control's MinimumSize or MaximumSize, when those are set,
        ''' are held to those limits, so the size read back afterwards can differ from the one
        ''' passed in.
        ''' </summary>
        Friend Shared Sub sii(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        ''' <summary>
        ''' TabIndex has no effect on drawing order or layout; only focus movement with Tab and
        ''' Shift+Tab uses it, and only among siblings.
        ''' </summary>
        Friend Shared Sub sma(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' HorizontalAlignment has three values, Left, Center and Right. Center places a short
        ''' entry in the middle of a wide box, for example 5 characters in a box 30 characters wide.
        ''' </summary>
        Friend Shared Sub sqc(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        Friend Shared Sub soo(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' The Point is copied into the control's bounds. Because Point is a structure, changing
        ''' the caller's Point variable afterwards does not move the control.
        ''' </summary>
        Friend Shared Sub rxd(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        ''' <summary>
        ''' A MaxLength of 10 lets the user type at most 10 characters. Once the box holds 10,
        ''' further keystrokes are refused until a character is removed or selected for replacement.
        ''' </summary>
        Friend Shared Sub smb(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.TextBoxBase).MaxLength = need
        End Sub
        Friend Shared Sub sar(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' A zero width or height is accepted and leaves the control present but invisible in that
        ''' dimension, and it still takes part in tab order.
        ''' </summary>
        Friend Shared Sub sij(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smc(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Any HorizontalAlignment value is passed through unchanged. The TextBox applies it to the
        ''' whole text, not to single lines, even when the box is multiline.
        ''' </summary>
        Friend Shared Sub sqd(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        ''' <summary>
        ''' Font is a reference type and the object is stored, not copied. Disposing that Font
        ''' elsewhere while the control still uses it would leave the control holding a disposed
        ''' font.
        ''' </summary>
        Friend Shared Sub sop(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxe(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        ''' <summary>
        ''' This is the same TextBoxBase MaxLength assignment as slx, smb and the others in this
        ''' set, so a call to any one of them has identical effect on the box.
        ''' </summary>
        Friend Shared Sub smd(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.TextBoxBase).MaxLength = need
        End Sub
        Friend Shared Sub sas(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' If the control is anchored or docked inside a parent, a later resize of the parent can
        ''' change this size again, so the value holds only until the next layout.
        ''' </summary>
        Friend Shared Sub sik(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub sme(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Calling this with a Label or another control that is not a TextBox throws
        ''' InvalidCastException before any property is touched, so the target is left unchanged.
        ''' </summary>
        Friend Shared Sub sqe(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        Friend Shared Sub soq(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' Negative coordinates are allowed. Point(-10, 0) places the control partly outside the
        ''' left edge of its parent, where that part is clipped from view.
        ''' </summary>
        Friend Shared Sub rxf(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub smf(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.TextBoxBase).MaxLength = need
        End Sub
        ''' <summary>
        ''' A Name set on the control is not shown to the user and does not have to match any field
        ''' name; keyed lookup is the only thing in this code path that depends on it.
        ''' </summary>
        Friend Shared Sub sat(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sil(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        ''' <summary>
        ''' Gaps in the sequence are allowed. Values 2, 5 and 9 tab in the same order as 0, 1 and 2
        ''' because only their relative order counts.
        ''' </summary>
        Friend Shared Sub smg(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' This is the last of the TextAlign setters. The members that follow switch to Label
        ''' targets, where the cast type changes from TextBox to Label.
        ''' </summary>
        Friend Shared Sub sqf(ByVal have As Object, ByVal need As System.Windows.Forms.HorizontalAlignment)
            DirectCast(have, System.Windows.Forms.TextBox).TextAlign = need
        End Sub
        ''' <summary>
        ''' AutoSize True makes a Label size itself from its Text and Font, so a Size set on the
        ''' same label is then overridden. The order of AutoSize, Text and Size calls decides the
        ''' final bounds.
        ''' </summary>
        Friend Shared Sub rqs(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        ''' <summary>
        ''' A label that has its own font keeps it even when the parent's font changes later,
        ''' because only controls without a local font follow the parent.
        ''' </summary>
        Friend Shared Sub sor(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' For an auto-sized Label, Location fixes the top-left corner, and growth from longer text
        ''' extends the label to the right and down from that point.
        ''' </summary>
        Friend Shared Sub rxg(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sau(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' When the label's AutoSize is True, the label recalculates width and height from its
        ''' text, so only a label with AutoSize False keeps exactly the Size given here.
        ''' </summary>
        Friend Shared Sub sim(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        ''' <summary>
        ''' A Label does not take focus itself. When reached in tab order it passes focus to the
        ''' next control in TabIndex order, so its index is best placed just before the control it
        ''' describes.
        ''' </summary>
        Friend Shared Sub smh(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sav(ByVal have As Object, ByVal need As String)
            ' With AutoSize True each new Text resizes the label to fit. An ampersand before a
            ' letter shows as an underlined access key unless UseMnemonic is False, and "&&" shows
            ' one ampersand.
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' Passing False keeps the label at whatever Size is set, and text longer than that width
        ''' is cut off or wrapped inside the fixed bounds.
        ''' </summary>
        Friend Shared Sub rqt(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sos(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxh(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub saw(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' The cast is to Control, so this accepts any control type, unlike the Text setters for
        ''' labels, which need a Label.
        ''' </summary>
        Friend Shared Sub sin(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smi(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' The cast is to Label, so a LinkLabel, which derives from Label, is accepted here too,
        ''' while a TextBox passed here throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub sax(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rqu(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        ''' <summary>
        ''' Setting a larger font on an auto-sized label also makes it grow, since the label
        ''' measures its text with the current font.
        ''' </summary>
        Friend Shared Sub sot(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxi(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub say(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sio(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smj(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Empty text on an auto-sized label shrinks it to its minimal size but leaves it in place
        ''' and in its parent's collection.
        ''' </summary>
        Friend Shared Sub saz(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rqv(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sou(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxj(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sba(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sip(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smk(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Line breaks such as vbCrLf inside the string make an auto-sized label taller by one text
        ''' line each.
        ''' </summary>
        Friend Shared Sub sbb(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rqw(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sov(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxk(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbc(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siq(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub sml(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Text is stored as given. A Nothing value is shown as empty text rather than raising an
        ''' error.
        ''' </summary>
        Friend Shared Sub sbd(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rqx(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sow(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxl(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbe(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sir(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smm(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbf(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' Label setters in this range all share the pattern of AutoSize, Font, Location, Name,
        ''' Size, TabIndex and Text. Each one can be called on its own, and no member here reads any
        ''' of the values back.
        ''' </summary>
        Friend Shared Sub rqy(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sox(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxm(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbg(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sis(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smn(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbh(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rqz(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub soy(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxn(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbi(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sit(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smo(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbj(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' AutoSize on a Label defaults to False when created in code. Calling this with True
        ''' switches the label to measuring its own bounds from that point on.
        ''' </summary>
        Friend Shared Sub rra(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub soz(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxo(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbk(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siu(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smp(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbl(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rrb(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spa(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxp(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbm(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siv(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smq(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbn(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' This is the same Label.AutoSize assignment as rqs. The result on the label does not
        ''' depend on which of these names is called.
        ''' </summary>
        Friend Shared Sub rrc(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spb(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxq(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbo(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siw(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smr(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbp(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rrd(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spc(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxr(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbq(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub six(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub sms(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' For a label, the text set here is what screen readers and access keys use. The access
        ''' key moves focus to the next control in tab order after the label.
        ''' </summary>
        Friend Shared Sub sbr(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rre(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spd(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxs(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbs(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siy(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smt(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbt(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rrf(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spe(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxt(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbu(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub siz(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smu(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbv(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' When AutoSize is False and the text is long, width and height stay fixed, so choosing
        ''' the Size first and the AutoSize state second can avoid a size change the caller did not
        ''' expect.
        ''' </summary>
        Friend Shared Sub rrg(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spf(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxu(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sbw(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sja(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smv(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub sbx(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rrh(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spg(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxv(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sby(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sjb(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smw(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Assigning the same text again is allowed and leaves the label's size unchanged.
        ''' </summary>
        Friend Shared Sub sbz(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        Friend Shared Sub rri(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub sph(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxw(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub sca(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sjc(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smx(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        Friend Shared Sub scb(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' Label.AutoSize here too. If this label's Size is set after this call with True, the size
        ''' given is replaced the next time the label lays out its text.
        ''' </summary>
        Friend Shared Sub rrj(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        Friend Shared Sub spi(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        Friend Shared Sub rxx(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub scc(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sjd(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub smy(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' This is the last Label.Text setter before the ComboBox members; the next ones cast to
        ''' ListControl and ComboBox instead.
        ''' </summary>
        Friend Shared Sub scd(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Label).Text = need
        End Sub
        ''' <summary>
        ''' The cast is to ListControl, so it serves ComboBox and ListBox alike. When True, each
        ''' item's display text goes through the Format event and FormatString rather than plain
        ''' ToString.
        ''' </summary>
        Friend Shared Sub rrk(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.ListControl).FormattingEnabled = need
        End Sub
        ''' <summary>
        ''' Returns the ComboBox's live Items collection, not a copy, so adding to the result
        ''' changes the box directly. This is the first of the two calls needed before Ћ can add
        ''' items.
        ''' </summary>
        Friend Shared Function rkf(ByVal [on] As Object) As System.Windows.Forms.ComboBox.ObjectCollection
            Return DirectCast([on], System.Windows.Forms.ComboBox).Items
        End Function
        ''' <summary>
        ''' Expects the collection returned by rkf, not the ComboBox, which would throw
        ''' InvalidCastException. Items are appended in array order after existing ones, or placed
        ''' in sort order if Sorted is on. A Nothing array or element throws ArgumentNullException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal have As Object, ByVal need() As Object)
            DirectCast(have, System.Windows.Forms.ComboBox.ObjectCollection).AddRange(need)
        End Sub
        Friend Shared Sub rxy(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        ''' <summary>
        ''' Limits only what the user can type into the edit part of the box. With DropDownStyle set
        ''' to DropDownList nothing can be typed, so the limit has no effect there; items added
        ''' through Ћ are not cut to this length.
        ''' </summary>
        Friend Shared Sub smz(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.ComboBox).MaxLength = need
        End Sub
        Friend Shared Sub sce(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' For a ComboBox the height is tied to its font and style, so as with a single-line
        ''' TextBox, usually only the width from the given Size takes effect.
        ''' </summary>
        Friend Shared Sub sje(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub sna(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' Label.AutoSize again. The following members build a LinkLabel, which as a Label subtype
        ''' also accepts this setter.
        ''' </summary>
        Friend Shared Sub rrl(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Label).AutoSize = need
        End Sub
        ''' <summary>
        ''' Returns the fixed named colour Teal on each call. Color is a structure, so each caller
        ''' gets its own value and changing it affects nothing here.
        ''' </summary>
        Friend Shared Function rsi() As System.Drawing.Color
            Return System.Drawing.Color.Teal
        End Function
        ''' <summary>
        ''' Sets the colour of link text in its normal, unvisited state only. ActiveLinkColor and
        ''' VisitedLinkColor are separate properties and are left as they are.
        ''' </summary>
        Friend Shared Sub rsk(ByVal have As Object, ByVal need As System.Drawing.Color)
            DirectCast(have, System.Windows.Forms.LinkLabel).LinkColor = need
        End Sub
        Friend Shared Sub rxz(ByVal have As Object, ByVal need As System.Drawing.Point)
            DirectCast(have, System.Windows.Forms.Control).Location = need
        End Sub
        Friend Shared Sub scf(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        Friend Shared Sub sjf(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Control).Size = need
        End Sub
        Friend Shared Sub snb(ByVal have As Object, ByVal need As Integer)
            DirectCast(have, System.Windows.Forms.Control).TabIndex = need
        End Sub
        ''' <summary>
        ''' With False, Tab skips the link label even though it has a TabIndex, so its TabIndex
        ''' matters only if TabStop is turned back on. Clicks with the mouse still reach the link.
        ''' </summary>
        Friend Shared Sub rrm(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.LinkLabel).TabStop = need
        End Sub
        ''' <summary>
        ''' Unless LinkArea or Links narrow it, the whole text acts as one link and is drawn in the
        ''' link colour.
        ''' </summary>
        Friend Shared Sub scg(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.LinkLabel).Text = need
        End Sub
        ''' <summary>
        ''' False hides the control and removes it from input and tab order, but the control stays
        ''' in its parent's Controls collection with its Location and Size kept, so setting True
        ''' later brings it back in place.
        ''' </summary>
        Friend Shared Sub rrn(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Control).Visible = need
        End Sub
        ''' <summary>
        ''' Chosen among the Ћ overloads by its AutoScaleMode argument. The cast to ContainerControl
        ''' accepts a Form or UserControl but not a plain Control. Font mode scales children by the
        ''' ratio of current to designed font size, for example 8/6, about 1.33 across; None turns
        ''' scaling off.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal have As Object, ByVal need As System.Windows.Forms.AutoScaleMode)
            DirectCast(have, System.Windows.Forms.ContainerControl).AutoScaleMode = need
        End Sub
        ''' <summary>
        ''' Returns the fixed named colour White; like rsi it has no arguments and no side effects.
        ''' </summary>
        Friend Shared Function rsj() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function
        ''' <summary>
        ''' Children that do not set their own BackColor take the form's colour as an ambient value,
        ''' so white here also shows behind labels and link labels that kept the default.
        ''' </summary>
        Friend Shared Sub rsl(ByVal have As Object, ByVal need As System.Drawing.Color)
            DirectCast(have, System.Windows.Forms.Form).BackColor = need
        End Sub
        ''' <summary>
        ''' ClientSize excludes the title bar and borders. Size(400, 300) gives a 400 by 300
        ''' interior, and the outer window is larger by an amount that depends on the
        ''' FormBorderStyle.
        ''' </summary>
        Friend Shared Sub sjg(ByVal have As Object, ByVal need As System.Drawing.Size)
            DirectCast(have, System.Windows.Forms.Form).ClientSize = need
        End Sub
        ''' <summary>
        ''' False removes the system menu icon and the close, minimize and maximize buttons from the
        ''' title bar, so MaximizeBox and MinimizeBox set through rrp and rrq have no visible effect
        ''' while it stays False.
        ''' </summary>
        Friend Shared Sub rro(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Form).ControlBox = need
        End Sub
        ''' <summary>
        ''' Works like rkf but for child controls. The first argument must be a Control, such as a
        ''' form or panel, and the result is its live Controls collection.
        ''' </summary>
        Friend Shared Function rkg(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Appends need at the end of the collection, which puts it at the back of the z-order, so
        ''' where children overlap, controls added earlier are drawn on top. A control that already
        ''' has another parent is moved here from its old one.
        ''' </summary>
        Friend Shared Sub rus(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        ''' <summary>
        ''' Repeated calls on the same object return the same collection instance, so rkg, rkh and
        ''' the other functions in this set differ only in name.
        ''' </summary>
        Friend Shared Function rkh(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Expects a collection from one of the rk functions. Passing the parent control itself
        ''' throws InvalidCastException, since the cast is to ControlCollection.
        ''' </summary>
        Friend Shared Sub rut(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rki(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Adding sets need's Parent. From then on its Location is read relative to this parent,
        ''' and it takes the ambient Font, ForeColor and BackColor it does not set itself.
        ''' </summary>
        Friend Shared Sub ruu(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkj(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Passing Nothing as need adds nothing and raises no error, so the collection count stays
        ''' the same.
        ''' </summary>
        Friend Shared Sub ruv(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkk(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' A top-level Form cannot be a child, so passing one as need throws ArgumentException.
        ''' </summary>
        Friend Shared Sub ruw(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkl(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Each add raises ControlAdded on the parent and may start a layout pass. The order of
        ''' adds also decides z-order and, for docked children, the order in which docking is
        ''' applied.
        ''' </summary>
        Friend Shared Sub rux(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkm(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub ruy(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkn(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Any Control subtype is accepted as need, including labels, text boxes, combo boxes and
        ''' link labels, since the parameter type is Control.
        ''' </summary>
        Friend Shared Sub ruz(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rko(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub rva(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkp(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub rvb(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkq(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub rvc(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkr(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' The child keeps any TabIndex it was given before the add. Tab order among siblings is
        ''' then worked out from those values, not from the order of adds.
        ''' </summary>
        Friend Shared Sub rvd(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rks(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub rve(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        Friend Shared Function rkt(ByVal [on] As Object) As System.Windows.Forms.Control.ControlCollection
            Return DirectCast([on], System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' This is the last add in the set. After it, the remaining members set properties on the
        ''' form itself, so these adds are done before the form's own font, border and position are
        ''' applied.
        ''' </summary>
        Friend Shared Sub rvf(ByVal have As Object, ByVal need As System.Windows.Forms.Control)
            DirectCast(have, System.Windows.Forms.Control.ControlCollection).Add(need)
        End Sub
        ''' <summary>
        ''' On a form, children without their own Font inherit this font. When AutoScaleMode is
        ''' Font, a different form font also changes the scale factor used to resize the children.
        ''' </summary>
        Friend Shared Sub spj(ByVal have As Object, ByVal need As System.Drawing.Font)
            DirectCast(have, System.Windows.Forms.Control).Font = need
        End Sub
        ''' <summary>
        ''' Chosen among the Ћ overloads by its FormBorderStyle argument. FixedDialog and
        ''' FixedSingle stop resizing by dragging the edge, Sizable allows it, and None removes the
        ''' title bar together with its buttons.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal have As Object, ByVal need As System.Windows.Forms.FormBorderStyle)
            DirectCast(have, System.Windows.Forms.Form).FormBorderStyle = need
        End Sub
        ''' <summary>
        ''' False greys out the maximize button and also stops maximizing by double-clicking the
        ''' title bar, when ControlBox is True.
        ''' </summary>
        Friend Shared Sub rrp(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Form).MaximizeBox = need
        End Sub
        ''' <summary>
        ''' False greys out the minimize button. The cast is to Form, so this only works on a form
        ''' and not on a child control.
        ''' </summary>
        Friend Shared Sub rrq(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Form).MinimizeBox = need
        End Sub
        ''' <summary>
        ''' Sets the Name of the form itself; like the control Names above it is used for lookup
        ''' only and is not shown in the title bar.
        ''' </summary>
        Friend Shared Sub sch(ByVal have As Object, ByVal need As String)
            DirectCast(have, System.Windows.Forms.Control).Name = need
        End Sub
        ''' <summary>
        ''' With False the form gets no taskbar button of its own, so the user reaches it through
        ''' the window that shows it.
        ''' </summary>
        Friend Shared Sub rrr(ByVal have As Object, ByVal need As Boolean)
            DirectCast(have, System.Windows.Forms.Form).ShowInTaskbar = need
        End Sub
        ''' <summary>
        ''' Chosen among the Ћ overloads by its FormStartPosition argument. The value is read when
        ''' the form is first shown, so it must be set before Show or ShowDialog; Manual uses the
        ''' form's Location, and CenterParent centres it over its owner for ShowDialog.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal have As Object, ByVal need As System.Windows.Forms.FormStartPosition)
            DirectCast(have, System.Windows.Forms.Form).StartPosition = need
        End Sub
    End Class
End Class
