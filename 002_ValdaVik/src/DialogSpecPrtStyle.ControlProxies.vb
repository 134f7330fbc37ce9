' Groups shared helper routines that each take an untyped Object, cast it to one Windows Forms,
' ADO.NET or framework type, and then set one property, call one method, or return one value. Most
' of them take the target object first and the value second. The setters cover the layout of the
' dialog's group boxes, numeric up-downs, labels, colors, fonts and form options, alongside
' ResumeLayout, PerformLayout and EndInit calls that close a layout or initialization pass. The
' data helpers fill a DataTable through a DbDataAdapter, read cells by row index and column name,
' convert them with CStr, CInt, CBool, CDec or Split, and push the results into text boxes, a
' combo box, radio buttons and numeric up-downs. No member holds state, so the only ordering rules
' are the ones the controls impose, such as a NumericUpDown's bounds having to admit the Value it
' is given.
Partial Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class β

        ''' <summary>
        ''' Location is the top-left corner in the parent's client coordinates. A non-Control
        ''' argument fails the cast with InvalidCastException. Nothing casts to Nothing, so the
        ''' assignment then throws NullReferenceException. Every cast-and-set helper below fails in
        ''' the same two ways.
        ''' </summary>
        Friend Shared Sub azes(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' Name does not change what is displayed. It is the key used by Controls.Find and by the
        ''' ControlCollection string indexer to locate the control.
        ''' </summary>
        Friend Shared Sub azhs(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Size sets width and height together in pixels. On a control whose AutoSize is on, the
        ''' next layout pass may replace it.
        ''' </summary>
        Friend Shared Sub azlm(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        ''' <summary>
        ''' TabIndex orders keyboard focus among siblings inside the same container only, not across
        ''' containers. A negative value raises ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub aznq(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casts to GroupBox rather than Control, so passing any other control type fails the cast
        ''' even though Control also declares TabStop.
        ''' </summary>
        Friend Shared Sub ayya(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.GroupBox).TabStop = b
        End Sub

        ''' <summary>
        ''' The GroupBox caption is drawn in the frame's top border. It serves as the group's
        ''' heading rather than as content inside the client area.
        ''' </summary>
        Friend Shared Sub azht(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.GroupBox).Text = b
        End Sub

        ''' <summary>
        ''' The MarshalAs attribute on the Font parameter only matters when the method is called
        ''' through COM interop. A direct managed call passes the Font reference as it is.
        ''' </summary>
        Friend Shared Sub azoz(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' Setting Location moves the control without changing its Size. The position is kept as
        ''' given only while the control is not docked or anchored to a resizing parent.
        ''' </summary>
        Friend Shared Sub azet(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        ''' <summary>
        ''' A Maximum below the current Minimum also lowers Minimum to match. The current Value is
        ''' pulled back into the new range, so the bounds can be set in either order without an
        ''' exception.
        ''' </summary>
        Friend Shared Sub azqj(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Maximum = b
        End Sub

        ''' <summary>
        ''' Mirrors the Maximum setter: a Minimum above Maximum raises Maximum to the same value,
        ''' and a current Value below the new Minimum is moved up to it. For example, setting
        ''' Minimum to 5 while Value is 0 leaves Value at 5.
        ''' </summary>
        Friend Shared Sub azqk(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Minimum = b
        End Sub

        Friend Shared Sub azhu(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azln(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznr(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' TextAlign is declared on UpDownBase, so the cast accepts NumericUpDown and DomainUpDown
        ''' alike. It aligns the value text inside the edit box, not the spin buttons.
        ''' </summary>
        Friend Shared Sub azqs(ByVal a As Object, ByVal b As System.Windows.Forms.HorizontalAlignment)
            CType(a,System.Windows.Forms.UpDownBase).TextAlign = b
        End Sub

        ''' <summary>
        ''' Control.Font is ambient: a control with no font of its own uses its parent's. Assigning
        ''' one here therefore also changes the font seen by this control's children that have none
        ''' set.
        ''' </summary>
        Friend Shared Sub azpa(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azeu(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azql(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Maximum = b
        End Sub

        Friend Shared Sub azqm(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Minimum = b
        End Sub

        Friend Shared Sub azhv(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlo(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azns(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azqt(ByVal a As Object, ByVal b As System.Windows.Forms.HorizontalAlignment)
            CType(a,System.Windows.Forms.UpDownBase).TextAlign = b
        End Sub

        ''' <summary>
        ''' With AutoSize on, the label resizes itself to fit its Text and Font. A Size assigned
        ''' through the setters may then be replaced at the next layout, and TextAlign has no spare
        ''' room to act in.
        ''' </summary>
        Friend Shared Sub ayyb(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub azev(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azhw(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlp(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznt(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' Casting to Label means a TextBox or button passed here fails with InvalidCastException,
        ''' even though Control.Text exists on both. With AutoSize on, a longer string widens the
        ''' label.
        ''' </summary>
        Friend Shared Sub azhx(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ayyc(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub azew(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azhy(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlq(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznu(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azhz(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ayyd(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Label).AutoSize = b
        End Sub

        Friend Shared Sub azex(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azia(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlr(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznv(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azib(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        ''' <summary>
        ''' Returns the named known color. It compares equal to Color.White but not to
        ''' Color.FromArgb(255, 255, 255), because Color equality also compares the known-color
        ''' identity and not only the channel values.
        ''' </summary>
        Friend Shared Function ayzw() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' Control.BackColor rejects a partly or fully transparent color with ArgumentException,
        ''' unless the control supports a transparent back color, which Label does.
        ''' </summary>
        Friend Shared Sub azax(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        ''' <summary>
        ''' Black is fully opaque, with all three channels 0 and alpha 255. Like the white helper,
        ''' it is reported as a known color.
        ''' </summary>
        Friend Shared Function ayzx() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpb(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azey(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azic(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azls(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznw(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        ''' <summary>
        ''' ContentAlignment places the text both vertically and horizontally, for example
        ''' MiddleCenter. The effect only shows when the label's box is larger than its text, which
        ''' requires AutoSize to be off.
        ''' </summary>
        Friend Shared Sub azpq(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function ayzy() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub azay(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function ayzz() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpc(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azez(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azid(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlt(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznx(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azpr(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        ''' <summary>
        ''' Builds a color from red, green and blue, each of which must lie in 0 to 255 or
        ''' ArgumentException is thrown. Alpha is fixed at 255; for example, (255, 0, 0) gives
        ''' opaque pure red.
        ''' </summary>
        Friend Shared Function azqb(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function

        ''' <summary>
        ''' Assigning a color equal to the current BackColor raises no BackColorChanged event. A
        ''' different value repaints the control and any children that inherit the color.
        ''' </summary>
        Friend Shared Sub azaz(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azaa() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpd(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfa(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azie(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlu(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azny(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azif(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azps(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azab() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub azba(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azac() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpe(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfb(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azig(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlv(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub aznz(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azih(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azpt(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        ''' <summary>
        ''' Because FromArgb with three integers yields alpha 255, the result never trips the
        ''' transparency check when it is assigned as a back color, unlike Color.Transparent.
        ''' </summary>
        Friend Shared Function azqc(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function

        Friend Shared Sub azbb(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        ''' <summary>
        ''' Color.Transparent has alpha 0. Assigning it as a BackColor succeeds only on controls
        ''' that support a transparent back color, such as Label, which then shows its parent's
        ''' background through it.
        ''' </summary>
        Friend Shared Function azad() As System.Drawing.Color
            Return System.Drawing.Color.Transparent
        End Function

        Friend Shared Sub azpf(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfc(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azii(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlw(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azoa(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azpu(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azae() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub azbc(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azaf() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpg(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfd(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azij(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlx(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azob(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azik(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azpv(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azqd(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function

        Friend Shared Sub azbd(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azag() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azph(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfe(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azil(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azly(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azoc(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azpw(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azqe(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function

        Friend Shared Sub azbe(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azah() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpi(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azff(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azim(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azlz(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azod(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azin(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azpx(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azai() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub azbf(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azaj() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpj(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfg(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azio(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        Friend Shared Sub azma(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azoe(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azip(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azpy(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azqf(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(a, b, c)
        End Function

        Friend Shared Sub azbg(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azak() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpk(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfh(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub aziq(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' The several Ћ routines share one name and differ only in parameter types. Overload
        ''' resolution picks this one for a Padding argument, so changing a parameter type can
        ''' quietly route a call to another overload. Padding is the space between the control's
        ''' edge and its content, so it shifts where aligned text sits.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.Padding)
            CType(a,System.Windows.Forms.Control).Padding = b
        End Sub

        Friend Shared Sub azmb(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azof(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azir(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azpz(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        Friend Shared Function azal() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        Friend Shared Sub azbh(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Control).BackColor = b
        End Sub

        Friend Shared Function azam() As System.Drawing.Color
            Return System.Drawing.Color.Black
        End Function

        Friend Shared Sub azpl(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        Friend Shared Sub azfi(ByVal a As Object, ByVal b As System.Drawing.Point)
            CType(a,System.Windows.Forms.Control).Location = b
        End Sub

        Friend Shared Sub azis(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' Padding(5) sets all four sides to 5 pixels. Padding(1, 2, 3, 4) sets left, top, right
        ''' and bottom, in that order.
        ''' </summary>
        Friend Shared Sub azqu(ByVal a As Object, ByVal b As System.Windows.Forms.Padding)
            CType(a,System.Windows.Forms.Control).Padding = b
        End Sub

        Friend Shared Sub azmc(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Control).Size = b
        End Sub

        Friend Shared Sub azog(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.Control).TabIndex = b
        End Sub

        Friend Shared Sub azit(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub azqa(ByVal a As Object, ByVal b As System.Drawing.ContentAlignment)
            CType(a,System.Windows.Forms.Label).TextAlign = b
        End Sub

        ''' <summary>
        ''' Casts to ContainerControl, from which Form derives. AutoScaleMode chooses whether the
        ''' layout is rescaled by font size or by screen DPI when the running system differs from
        ''' the one the sizes were set for.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.AutoScaleMode)
            CType(a,System.Windows.Forms.ContainerControl).AutoScaleMode = b
        End Sub

        Friend Shared Function azan() As System.Drawing.Color
            Return System.Drawing.Color.White
        End Function

        ''' <summary>
        ''' Unlike the other back-color setters, this one casts to Form, so only a form instance is
        ''' accepted. The form's color is ambient and shows in child controls that have not set
        ''' their own BackColor.
        ''' </summary>
        Friend Shared Sub azbi(ByVal a As Object, ByVal b As System.Drawing.Color)
            CType(a,System.Windows.Forms.Form).BackColor = b
        End Sub

        ''' <summary>
        ''' ClientSize is the area inside the borders and title bar, so the outer Size comes out
        ''' larger by the frame. For example, a 400 by 300 client area gives a window larger than
        ''' 400 by 300.
        ''' </summary>
        Friend Shared Sub azmd(ByVal a As Object, ByVal b As System.Drawing.Size)
            CType(a,System.Windows.Forms.Form).ClientSize = b
        End Sub

        ''' <summary>
        ''' With ControlBox off, the title bar shows no system menu and no close, minimize or
        ''' maximize buttons, whatever MaximizeBox and MinimizeBox are set to.
        ''' </summary>
        Friend Shared Sub ayye(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Form).ControlBox = b
        End Sub

        ''' <summary>
        ''' Returns the control's own child collection, not a copy. Anything added through it is
        ''' parented to this control at once.
        ''' </summary>
        Friend Shared Function ayuh(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a,System.Windows.Forms.Control).Controls
        End Function

        ''' <summary>
        ''' Adding a control sets its Parent to the collection's owner. A control that already has
        ''' another parent is removed from there first, so a control is never listed under two
        ''' parents.
        ''' </summary>
        Friend Shared Sub azdg(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a,System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function ayui(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a,System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub azdh(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a,System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        Friend Shared Function ayuj(ByVal a As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(a,System.Windows.Forms.Control).Controls
        End Function

        Friend Shared Sub azdi(ByVal a As Object, ByVal b As System.Windows.Forms.Control)
            CType(a,System.Windows.Forms.Control.ControlCollection).Add(b)
        End Sub

        ''' <summary>
        ''' Applied to the form, this font becomes the ambient font for every child that has none of
        ''' its own. With AutoScaleMode set to Font, scaling is measured against it.
        ''' </summary>
        Friend Shared Sub azpm(ByVal a As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> ByVal b As System.Drawing.Font)
            CType(a,System.Windows.Forms.Control).Font = b
        End Sub

        ''' <summary>
        ''' This Ћ overload is chosen for a FormBorderStyle argument. A fixed style such as
        ''' FixedDialog stops the user from resizing the window, and it works together with the
        ''' MaximizeBox and MinimizeBox setters below.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.FormBorderStyle)
            CType(a,System.Windows.Forms.Form).FormBorderStyle = b
        End Sub

        ''' <summary>
        ''' With ControlBox on, the maximize and minimize buttons are hidden only when both are off.
        ''' If just one is off, it is shown disabled next to the other.
        ''' </summary>
        Friend Shared Sub ayyf(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Form).MaximizeBox = b
        End Sub

        ''' <summary>
        ''' This affects only the title-bar button and the system menu entry. Code can still
        ''' minimize the form by setting WindowState.
        ''' </summary>
        Friend Shared Sub ayyg(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Form).MinimizeBox = b
        End Sub

        ''' <summary>
        ''' The form's Name goes through the same Control cast as the child names. It does not
        ''' change the caption, which is set by the Form.Text setter below.
        ''' </summary>
        Friend Shared Sub aziu(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Control).Name = b
        End Sub

        ''' <summary>
        ''' When off, the form gets no taskbar button. Changing the value after the window handle
        ''' exists makes Windows Forms recreate the handle.
        ''' </summary>
        Friend Shared Sub ayyh(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Form).ShowInTaskbar = b
        End Sub

        ''' <summary>
        ''' StartPosition is read when the form is first shown, so it has to be set before Show or
        ''' ShowDialog. CenterParent, for example, centers on the owner passed to ShowDialog.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.FormStartPosition)
            CType(a,System.Windows.Forms.Form).StartPosition = b
        End Sub

        ''' <summary>
        ''' Sets the title-bar caption. It casts to Form, so a Label or TextBox passed here fails
        ''' the cast.
        ''' </summary>
        Friend Shared Sub aziv(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.Form).Text = b
        End Sub

        ''' <summary>
        ''' ResumeLayout undoes one earlier SuspendLayout on the same control. Passing True runs any
        ''' layout requested while suspended; passing False only lifts the suspension and leaves
        ''' that work pending.
        ''' </summary>
        Friend Shared Sub ayyi(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayyj(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Forces a layout pass of the control's children. Paired with ResumeLayout(False), this is
        ''' the call that actually applies the positions held back during suspension.
        ''' </summary>
        Friend Shared Sub ayuk(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayyk(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Called while layout is still suspended, PerformLayout only marks layout as pending. The
        ''' pass runs once the matching ResumeLayout lifts the suspension.
        ''' </summary>
        Friend Shared Sub ayul(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayyl(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayum(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayym(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayyn(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayyo(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayun(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayyp(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayuo(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayyq(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayup(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayyr(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayuq(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayys(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayur(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        ''' <summary>
        ''' EndInit closes the window opened by BeginInit on the same component. A NumericUpDown,
        ''' for example, skips its range check on Value until then, so bounds and value may be set
        ''' in any order between the two calls. An object that does not implement ISupportInitialize
        ''' fails the cast.
        ''' </summary>
        Friend Shared Sub ayus(ByVal a As Object)
            CType(a,System.ComponentModel.ISupportInitialize).EndInit
        End Sub

        Friend Shared Sub ayut(ByVal a As Object)
            CType(a,System.ComponentModel.ISupportInitialize).EndInit
        End Sub

        Friend Shared Sub ayyt(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        Friend Shared Sub ayuu(ByVal a As Object)
            CType(a,System.Windows.Forms.Control).PerformLayout
        End Sub

        Friend Shared Sub ayuv(ByVal a As Object)
            CType(a,System.ComponentModel.ISupportInitialize).EndInit
        End Sub

        Friend Shared Sub ayuw(ByVal a As Object)
            CType(a,System.ComponentModel.ISupportInitialize).EndInit
        End Sub

        Friend Shared Sub ayyu(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.Control).ResumeLayout(b)
        End Sub

        ''' <summary>
        ''' Concatenates two strings with +, where a Nothing operand contributes no characters, so
        ''' the result is never Nothing. For example, "ab" and "cd" give "abcd".
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String) As System.String
            Return a + b
        End Function

        ''' <summary>
        ''' Fill opens the adapter's connection if it is closed, runs the select command, adds the
        ''' rows to the table, and closes the connection again if it opened it. It returns the
        ''' number of rows added or refreshed. If the table has a primary key, matching rows are
        ''' refreshed instead of duplicated.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As System.Data.DataTable) As System.Int32
            Return CType(a,System.Data.Common.DbDataAdapter).Fill(b)
        End Function

        ''' <summary>
        ''' Works for any IDisposable. A second Dispose on the same object is permitted by the
        ''' IDisposable contract, but using the object afterwards is not.
        ''' </summary>
        Friend Shared Sub ayux(ByVal a As Object)
            CType(a,System.IDisposable).Dispose
        End Sub

        Friend Shared Function azqv(ByVal a As System.String, ByVal b As System.String) As System.String
            Return a + b
        End Function

        ''' <summary>
        ''' Does the same Fill as the Ћ overload above. A database error from the command comes out
        ''' of Fill as an exception, after any connection that Fill opened has been closed.
        ''' </summary>
        Friend Shared Function azqy(ByVal a As Object, ByVal b As System.Data.DataTable) As System.Int32
            Return CType(a,System.Data.Common.DbDataAdapter).Fill(b)
        End Function

        Friend Shared Sub ayuy(ByVal a As Object)
            CType(a,System.IDisposable).Dispose
        End Sub

        ''' <summary>
        ''' Returns the table's own row collection, not a copy. With zero rows, any index lookup on
        ''' it fails, so reading row 0 depends on Fill having returned at least one row.
        ''' </summary>
        Friend Shared Function ayuz(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' The index is zero-based. An index below 0, or at or above Rows.Count, raises
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function azoh(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        ''' <summary>
        ''' Looks up the cell by column name, falling back to a case-insensitive match when there is
        ''' no exact one. An unknown name raises ArgumentException, and a database NULL comes back
        ''' as DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function aziw(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        ''' <summary>
        ''' CStr turns numbers, booleans and dates into text using the current culture. DBNull.Value
        ''' raises InvalidCastException, so a NULL cell read through the row helpers fails at this
        ''' step.
        ''' </summary>
        Friend Shared Function ayva(ByVal a As Object) As System.String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Assigning a different Text raises TextChanged, so any handler on that event also runs
        ''' while values are being loaded into the box.
        ''' </summary>
        Friend Shared Sub azix(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Function ayvb(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azoi(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function aziy(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        ''' <summary>
        ''' CInt rounds fractions to the nearest integer, with ties going to the even one, so 2.5
        ''' becomes 2 and 3.5 becomes 4. A string cell such as "7" also converts, while DBNull or
        ''' non-numeric text raises InvalidCastException.
        ''' </summary>
        Friend Shared Function ayvc(ByVal a As Object) As System.Int32
            Return CInt(a)
        End Function

        ''' <summary>
        ''' SelectedIndex accepts -1 for no selection, or 0 through Items.Count - 1; anything else
        ''' raises ArgumentOutOfRangeException. The stored number must therefore match the combo
        ''' box's item order, and a change raises SelectedIndexChanged.
        ''' </summary>
        Friend Shared Sub azoj(ByVal a As Object, ByVal b As System.Int32)
            CType(a,System.Windows.Forms.ComboBox).SelectedIndex = b
        End Sub

        Friend Shared Function ayvd(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azok(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function aziz(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        ''' <summary>
        ''' CBool maps zero to False and any other number to True, and accepts the strings "True"
        ''' and "False" in any case. For example, a cell holding 1 becomes True, while other text
        ''' raises InvalidCastException.
        ''' </summary>
        Friend Shared Function ayve(ByVal a As Object) As System.Boolean
            Return CBool(a)
        End Function

        ''' <summary>
        ''' With AutoCheck on, checking a radio button clears the other radio buttons in the same
        ''' container, so setting one of a pair to True unchecks its sibling. Setting False checks
        ''' nothing else.
        ''' </summary>
        Friend Shared Sub ayyv(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.RadioButton).Checked = b
        End Sub

        ''' <summary>
        ''' Setting Checked to the value it already holds raises no CheckedChanged. A real change
        ''' raises the event on this button, and the automatic unchecking raises it on the sibling
        ''' too.
        ''' </summary>
        Friend Shared Sub ayyw(ByVal a As Object, ByVal b As System.Boolean)
            CType(a,System.Windows.Forms.RadioButton).Checked = b
        End Sub

        Friend Shared Function ayvf(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azol(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function azja(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        ''' <summary>
        ''' CStr returns a String cell's text unchanged. A Boolean becomes "True" or "False", and a
        ''' date is formatted with the current culture's short date and time.
        ''' </summary>
        Friend Shared Function ayvg(ByVal a As Object) As System.String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' When set from code, text longer than MaxLength is still accepted; MaxLength limits only
        ''' what the user types.
        ''' </summary>
        Friend Shared Sub azjb(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Function ayvh(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azom(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function azjc(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        Friend Shared Function ayvi(ByVal a As Object) As System.String
            Return CStr(a)
        End Function

        Friend Shared Sub azjd(ByVal a As Object, ByVal b As System.String)
            CType(a,System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Function ayvj(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azon(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function azje(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        Friend Shared Function ayvk(ByVal a As Object) As System.String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' DirectCast requires the object to already be a String, so a DBNull cell or a number
        ''' raises InvalidCastException here, where CStr would have converted it. Split keeps empty
        ''' parts: "10;;20" split on ';' gives three items, the middle one empty.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Object, ByVal b As System.Char()) As System.String()
            Return DirectCast(a,System.String).Split(b)
        End Function

        ''' <summary>
        ''' This Ћ overload takes a String and returns a Decimal. CDec parses using the current
        ''' culture, so the same text can give different values under different regional settings,
        ''' and non-numeric text raises InvalidCastException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String) As System.Decimal
            Return CDec(a)
        End Function

        ''' <summary>
        ''' Value must lie between Minimum and Maximum, or ArgumentOutOfRangeException is raised.
        ''' For example, with bounds 0 and 100, the value 150 fails, so the bounds set earlier
        ''' decide which parsed numbers are accepted. Between BeginInit and EndInit, the check is
        ''' deferred.
        ''' </summary>
        Friend Shared Sub azqn(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Value = b
        End Sub

        Friend Shared Function azra(ByVal a As System.String) As System.Decimal
            Return CDec(a)
        End Function

        Friend Shared Sub azqo(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Value = b
        End Sub

        Friend Shared Function ayvl(ByVal a As Object) As System.Data.DataRowCollection
            Return CType(a,System.Data.DataTable).Rows
        End Function

        Friend Shared Function azoo(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return CType(a,System.Data.DataRowCollection).Item(b)
        End Function

        Friend Shared Function azjf(ByVal a As Object, ByVal b As System.String) As System.Object
            Return CType(a,System.Data.DataRow).Item(b)
        End Function

        Friend Shared Function ayvm(ByVal a As Object) As System.String
            Return CStr(a)
        End Function

        ''' <summary>
        ''' Each character in the array acts as its own separator. A Nothing or empty array makes
        ''' Split break on white space instead.
        ''' </summary>
        Friend Shared Function azqz(ByVal a As Object, ByVal b As System.Char()) As System.String()
            Return DirectCast(a,System.String).Split(b)
        End Function

        ''' <summary>
        ''' CDec accepts leading and trailing spaces, so " 12" converts to 12. This lets parts split
        ''' from text such as "1; 2" convert without trimming.
        ''' </summary>
        Friend Shared Function azrb(ByVal a As System.String) As System.Decimal
            Return CDec(a)
        End Function

        ''' <summary>
        ''' With the control's DecimalPlaces at 0, a value such as 2.75 is stored as given but
        ''' displayed rounded.
        ''' </summary>
        Friend Shared Sub azqp(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Value = b
        End Sub

        ''' <summary>
        ''' The parsed Decimal keeps trailing zeros, so "1.50" has a scale of 2. The NumericUpDown
        ''' still displays it using its own DecimalPlaces.
        ''' </summary>
        Friend Shared Function azrc(ByVal a As System.String) As System.Decimal
            Return CDec(a)
        End Function

        Friend Shared Sub azqq(ByVal a As Object, ByVal b As System.Decimal)
            CType(a,System.Windows.Forms.NumericUpDown).Value = b
        End Sub

        ''' <summary>
        ''' Reads a TextBox's current text, the reverse of the Text setters above. Any control that
        ''' is not a TextBox, including a Label, fails the cast.
        ''' </summary>
        Friend Shared Function ayvn(ByVal a As Object) As System.String
            Return CType(a,System.Windows.Forms.TextBox).Text
        End Function

    End Class
End Class
