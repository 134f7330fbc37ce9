' Supplies the nested class Λ, whose shared one-line methods each take their target as Object,
' cast it with CType or DirectCast to a Windows Forms, ADO.NET, String or StringBuilder type, and
' perform one member access, giving the caller the same effect as writing that access directly.
' The members fall into groups. Some build the control tree and set form properties. Others assign
' and read text, read DataRow fields and attach focus, key and text events. The rest fill tables
' through data adapters, walk rows with an enumerator, do Decimal arithmetic and show message
' boxes. The class holds no fields, so the methods share no state. Call order is the caller's,
' apart from the enumerator protocol, where MoveNext must come before Current.
Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class Λ
        ''' <summary>
        ''' Adds c to the collection passed as b, so b must already be a ControlCollection, such as
        ''' one returned by vcu, and not the parent control itself; a Control here throws
        ''' InvalidCastException. Adding a control that already has a parent moves it to the new
        ''' one.
        ''' </summary>
        Friend Shared Sub vpx(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Returns the child collection of control b. The Add proxies take that collection rather
        ''' than the control, so the two work as a pair: vpx(vcu(panel), box) places box inside
        ''' panel.
        ''' </summary>
        Friend Shared Function vcu(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        ''' <summary>
        ''' Same cast-and-add as vpx; from here through vqm the file alternates identical Add
        ''' proxies with identical Controls getters, so any of them serves for a given parent.
        ''' </summary>
        Friend Shared Sub vpy(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vcv(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vpz(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vcw(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqa(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vcx(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqb(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vcy(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqc(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vcz(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqd(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vda(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqe(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdb(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqf(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdc(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqg(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdd(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqh(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vde(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqi(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdf(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqj(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdg(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqk(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdh(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vql(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        Friend Shared Function vdi(b As Object) As System.Windows.Forms.Control.ControlCollection
            Return CType(b, System.Windows.Forms.Control).Controls
        End Function
        Friend Shared Sub vqm(b As Object, c As System.Windows.Forms.Control)
            CType(b, System.Windows.Forms.Control.ControlCollection).Add(c)
        End Sub
        ''' <summary>
        ''' Setting Font on a control also changes children that have not set their own font,
        ''' because Font is an ambient property. The MarshalAs attribute on the parameter only
        ''' governs interop marshaling.
        ''' </summary>
        Friend Shared Sub wgl(b As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType:="System.Windows.Forms.Control+ActiveXFontMarshaler")> c As System.Drawing.Font)
            CType(b, System.Windows.Forms.Control).Font = c
        End Sub
        ''' <summary>
        ''' One of several overloads named Ћ; the compiler picks this one because the second
        ''' argument is a FormBorderStyle, so b must be a Form, not merely a Control, or the cast
        ''' throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.Windows.Forms.FormBorderStyle)
            CType(b, System.Windows.Forms.Form).FormBorderStyle = c
        End Sub
        ''' <summary>
        ''' Chosen over the other Ћ overloads when c is a Padding; Margin is the space kept outside
        ''' the form's bounds when it is laid out by a container.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.Windows.Forms.Padding)
            CType(b, System.Windows.Forms.Form).Margin = c
        End Sub
        ''' <summary>
        ''' MaximizeBox and MinimizeBox in the next proxy only hide or disable caption buttons; a
        ''' FormBorderStyle without a caption shows neither regardless of these values.
        ''' </summary>
        Friend Shared Sub vmw(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Form).MaximizeBox = c
        End Sub
        Friend Shared Sub vmx(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Form).MinimizeBox = c
        End Sub
        ''' <summary>
        ''' Name is settable on any control and WinForms does not require it to be unique; the
        ''' string indexer of a ControlCollection and Controls.Find match by this value.
        ''' </summary>
        Friend Shared Sub vwh(b As Object, c As String)
            CType(b, System.Windows.Forms.Control).Name = c
        End Sub
        ''' <summary>
        ''' With False the form has no taskbar button, so while it is open as a modal dialog the
        ''' user reaches it only through its owner.
        ''' </summary>
        Friend Shared Sub vmy(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Form).ShowInTaskbar = c
        End Sub
        ''' <summary>
        ''' StartPosition is read when the form is first shown, so it must be set before Show or
        ''' ShowDialog to have any effect.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.Windows.Forms.FormStartPosition)
            CType(b, System.Windows.Forms.Form).StartPosition = c
        End Sub
        ''' <summary>
        ''' Sets the caption on the title bar; vwj and vwx below do exactly the same.
        ''' </summary>
        Friend Shared Sub vwi(b As Object, c As String)
            CType(b, System.Windows.Forms.Form).Text = c
        End Sub
        ''' <summary>
        ''' ResumeLayout(True) applies at once any layout requests deferred by an earlier
        ''' SuspendLayout on b; with False they stay pending until the next layout pass, which
        ''' PerformLayout proxies such as vdj can force.
        ''' </summary>
        Friend Shared Sub vmz(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        Friend Shared Sub vna(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        Friend Shared Sub vnb(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        ''' <summary>
        ''' PerformLayout lays out b's children now, applying Dock and Anchor settings immediately
        ''' instead of waiting for the next natural layout pass.
        ''' </summary>
        Friend Shared Sub vdj(b As Object)
            CType(b, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub vnc(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        Friend Shared Sub vdk(b As Object)
            CType(b, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub vnd(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        Friend Shared Sub vdl(b As Object)
            CType(b, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub vne(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).ResumeLayout(c)
        End Sub
        Friend Shared Sub vdm(b As Object)
            CType(b, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub vwj(b As Object, c As String)
            CType(b, System.Windows.Forms.Form).Text = c
        End Sub
        ''' <summary>
        ''' Assigning Text raises the box's TextChanged event when the new text differs, so any
        ''' handler attached through wih, wil or wip runs during this call. Assigning Nothing leaves
        ''' the box empty.
        ''' </summary>
        Friend Shared Sub vwk(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        ''' <summary>
        ''' Identical to vwk; the run of TextBox setters through vww differs only in name.
        ''' </summary>
        Friend Shared Sub vwl(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwm(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwn(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwo(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwp(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwq(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwr(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vws(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwt(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwu(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwv(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vww(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Sub vwx(b As Object, c As String)
            CType(b, System.Windows.Forms.Form).Text = c
        End Sub
        ''' <summary>
        ''' Looks up a column by name; an unknown name throws ArgumentException, and a null database
        ''' value comes back as DBNull.Value rather than Nothing, which ved detects.
        ''' </summary>
        Friend Shared Function vwy(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' CType converts through the Visual Basic runtime: a boxed number such as 42 becomes "42"
        ''' and Nothing stays Nothing, but DBNull.Value throws InvalidCastException, so a field that
        ''' may be null should be checked with ved first.
        ''' </summary>
        Friend Shared Function vdn(b As Object) As String
            Return CType(b, String)
        End Function
        ''' <summary>
        ''' Unlike CType, DirectCast accepts only a real String and throws InvalidCastException for
        ''' a boxed number. Substring(c, d) takes d characters from zero-based c: on "ABCDEFG" with
        ''' c = 2 and d = 3 it returns "CDE", and c + d past the length throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function Ћ(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        Friend Shared Function wgo(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        ''' <summary>
        ''' IsNumeric is True when b converts to a number, such as "12.5" or 7, and False for
        ''' Nothing, "" or "12a"; checking it before CInt or CDec avoids the exception those throw
        ''' on such text.
        ''' </summary>
        Friend Shared Function vdo(b As Object) As Boolean
            Return IsNumeric(b)
        End Function
        Friend Shared Function vdp(b As Object) As Boolean
            Return IsNumeric(b)
        End Function
        ''' <summary>
        ''' The &amp; operator treats a Nothing operand as an empty string, so Ћ("A", Nothing, "C")
        ''' returns "AC" rather than throwing.
        ''' </summary>
        Friend Shared Function Ћ(b As String, c As String, d As String) As String
            Return b & c & d
        End Function
        ''' <summary>
        ''' Label.Text assignment; an AutoSize label resizes to the new text, which can shift
        ''' nothing else because labels do not reflow siblings.
        ''' </summary>
        Friend Shared Sub vwz(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Setting Visible to False also hides every child of b, and a hidden control cannot
        ''' receive focus.
        ''' </summary>
        Friend Shared Sub vnf(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        Friend Shared Function wgp(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        Friend Shared Sub vxa(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxb(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' Same VB conversion as vdn; the getter-then-convert pairs from vxb to vdz repeat the
        ''' DataRow read followed by CType to String.
        ''' </summary>
        Friend Shared Function vdq(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxc(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxd(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdr(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxe(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxf(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vds(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxg(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxh(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdt(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxi(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxj(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdu(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxk(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxl(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdv(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxm(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxn(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdw(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxo(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxp(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdx(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxq(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxr(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdy(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxs(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxt(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' Returns the raw field value as Object, which may be DBNull.Value; vxu and vxt read the
        ''' same way but are separate entry points.
        ''' </summary>
        Friend Shared Function vxu(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vdz(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxv(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxw(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vea(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vxx(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vxy(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vxz(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function veb(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vya(b As Object, c As String)
            CType(b, System.Windows.Forms.TextBox).Text = c
        End Sub
        Friend Shared Function vyb(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' Returns b unchanged, with no cast or conversion applied.
        ''' </summary>
        Friend Shared Function vec(b As Object) As Object
            Return b
        End Function
        ''' <summary>
        ''' IsDBNull is True only for DBNull.Value; Nothing and an empty string both give False, so
        ''' it separates a database null from an empty text column.
        ''' </summary>
        Friend Shared Function ved(b As Object) As Boolean
            Return IsDBNull(b)
        End Function
        ''' <summary>
        ''' Reads the box's current text; a TextBox reports an empty string rather than Nothing when
        ''' it holds no text.
        ''' </summary>
        Friend Shared Function vee(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub vyc(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        Friend Shared Sub vng(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        Friend Shared Sub vnh(b As Object, c As Boolean)
            CType(b, System.Windows.Forms.Control).Visible = c
        End Sub
        ''' <summary>
        ''' Adds c to b's Enter event, raised when focus moves into b. AddHandler does not check for
        ''' duplicates, so attaching the same delegate twice makes it run twice per event; nothing
        ''' in this class removes handlers.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub whw(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        ''' <summary>
        ''' Leave is raised when focus moves out of b, after its validation events, so a handler
        ''' here sees the final text the user typed.
        ''' </summary>
        Friend Shared Sub whx(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        ''' <summary>
        ''' KeyPress handlers receive each typed character; setting e.Handled to True in a handler
        ''' stops that character from reaching the box, which is how per-key input filtering is
        ''' done.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        ''' <summary>
        ''' ImeMode sets the input method editor state while b has focus, for instance forcing it
        ''' off for a box meant to take digits only.
        ''' </summary>
        Friend Shared Sub Ћ(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub why(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub whz(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wia(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        ''' <summary>
        ''' Same KeyPress attachment as the Ћ overload above; the overload needs c typed as
        ''' KeyPressEventHandler, while this name accepts it without overload resolution.
        ''' </summary>
        Friend Shared Sub wjh(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wjq(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wib(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wic(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wid(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wji(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wjr(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wie(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wif(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wig(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjj(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        ''' <summary>
        ''' TextChanged fires on every change to Text, including code assignments through the
        ''' TextBox setters above, so a handler here also runs when text is set programmatically.
        ''' </summary>
        Friend Shared Sub wih(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).TextChanged, c
        End Sub
        Friend Shared Sub wjs(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wii(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wij(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wik(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjk(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wil(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).TextChanged, c
        End Sub
        Friend Shared Sub wjt(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wim(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub win(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wio(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjl(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wip(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).TextChanged, c
        End Sub
        Friend Shared Sub wju(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wiq(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wir(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wis(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjm(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wjv(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wit(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wiu(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wiv(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjn(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wjw(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wiw(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wix(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wiy(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        ''' <summary>
        ''' ImeMode proxy like wjq; the value applies only when an input method editor is installed
        ''' and b has focus.
        ''' </summary>
        Friend Shared Sub wjx(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wiz(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wja(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wjb(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjy(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        Friend Shared Sub wjc(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wjd(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wje(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjo(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wjz(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        ''' <summary>
        ''' Enter and Leave here follow the same AddHandler rules as the earlier pairs; each call
        ''' adds one more subscription.
        ''' </summary>
        Friend Shared Sub wjf(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Enter, c
        End Sub
        Friend Shared Sub wjg(b As Object, c As System.EventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).Leave, c
        End Sub
        Friend Shared Sub wjp(b As Object, c As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(b, System.Windows.Forms.Control).KeyPress, c
        End Sub
        Friend Shared Sub wka(b As Object, c As System.Windows.Forms.ImeMode)
            CType(b, System.Windows.Forms.Control).ImeMode = c
        End Sub
        ''' <summary>
        ''' For an editable combo box Text is whatever is typed; for a list-only one it is the
        ''' selected item's text, or empty when nothing is selected.
        ''' </summary>
        Friend Shared Function vef(b As Object) As String
            Return CType(b, System.Windows.Forms.ComboBox).Text
        End Function
        ''' <summary>
        ''' Substring on the text read by vef; the combo box text must be at least c + d characters
        ''' long or ArgumentOutOfRangeException is thrown.
        ''' </summary>
        Friend Shared Function wgq(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        Friend Shared Function veg(b As Object) As String
            Return CType(b, System.Windows.Forms.ComboBox).Text
        End Function
        ''' <summary>
        ''' Returns everything from zero-based c to the end: on "12345" with c = 2 it gives "345"; c
        ''' equal to the length gives "" and a larger c throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Function wfk(b As Object, c As Integer) As String
            Return DirectCast(b, String).Substring(c)
        End Function
        Friend Shared Function veh(b As Object) As String
            Return CType(b, System.Windows.Forms.ComboBox).Text
        End Function
        Friend Shared Function wgr(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        Friend Shared Function vei(b As Object) As String
            Return CType(b, System.Windows.Forms.ComboBox).Text
        End Function
        Friend Shared Function wfl(b As Object, c As Integer) As String
            Return DirectCast(b, String).Substring(c)
        End Function
        ''' <summary>
        ''' Two-part form of the Ћ concatenation; Ћ("12", Nothing) returns "12".
        ''' </summary>
        Friend Shared Function Ћ(b As String, c As String) As String
            Return b & c
        End Function
        Friend Shared Function vej(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function wkb(b As String, c As String) As String
            Return b & c
        End Function
        Friend Shared Function vek(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function vel(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Length needs an actual String; Nothing throws NullReferenceException, and a boxed
        ''' non-String throws InvalidCastException from DirectCast.
        ''' </summary>
        Friend Shared Function vem(b As Object) As Integer
            Return DirectCast(b, String).Length
        End Function
        Friend Shared Function ven(b As Object) As Integer
            Return DirectCast(b, String).Length
        End Function
        Friend Shared Function wgs(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        ''' <summary>
        ''' EndsWith(String) compares using the current culture, so results for special characters
        ''' can depend on regional settings; on "12,50" with c = "0" it returns True.
        ''' </summary>
        Friend Shared Function vyd(b As Object, c As String) As Boolean
            Return DirectCast(b, String).EndsWith(c)
        End Function
        ''' <summary>
        ''' Trim removes leading and trailing white space only: " 12 3 " becomes "12 3".
        ''' </summary>
        Friend Shared Function veo(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function
        ''' <summary>
        ''' Replace substitutes every occurrence of c, not just the first: on "1,250,00" with c =
        ''' "," and d = "" it returns "125000". An empty c throws ArgumentException, and d = Nothing
        ''' deletes the matches.
        ''' </summary>
        Friend Shared Function Ћ(b As Object, c As String, d As String) As String
            Return DirectCast(b, String).Replace(c, d)
        End Function
        Friend Shared Function vep(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function veq(b As Object) As Integer
            Return DirectCast(b, String).Length
        End Function
        Friend Shared Function ver(b As Object) As Integer
            Return DirectCast(b, String).Length
        End Function
        Friend Shared Function wgt(b As Object, c As Integer, d As Integer) As String
            Return DirectCast(b, String).Substring(c, d)
        End Function
        Friend Shared Function vye(b As Object, c As String) As Boolean
            Return DirectCast(b, String).EndsWith(c)
        End Function
        Friend Shared Function ves(b As Object) As String
            Return DirectCast(b, String).Trim()
        End Function
        Friend Shared Function wkp(b As Object, c As String, d As String) As String
            Return DirectCast(b, String).Replace(c, d)
        End Function
        Friend Shared Function vet(b As Object) As String
            Return CType(b, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' StrComp returns -1, 0 or 1 for less, equal or greater. With d = True it uses Text
        ''' comparison, case-insensitive by culture, so "abc" against "ABC" gives 0; with d = False
        ''' it compares character codes, and since a (97) follows A (65) the same pair gives 1.
        ''' </summary>
        Friend Shared Function Ћ(b As String, c As String, d As Boolean) As Integer
            Return StrComp(b, c, If(d, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' CInt parses with the current culture and rounds halves to even: with a period as decimal
        ''' separator "2.5" gives 2 and "3.5" gives 4. Non-numeric text throws InvalidCastException,
        ''' and values outside the Int32 range throw OverflowException.
        ''' </summary>
        Friend Shared Function Ћ(b As String) As Integer
            Return CInt(b)
        End Function
        Friend Shared Function wlm(b As String) As Integer
            Return CInt(b)
        End Function
        ''' <summary>
        ''' String.Concat joins the elements in order with no separator; Nothing elements count as
        ''' empty, but a Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(b As [String]()) As String
            Return [String].Concat(b)
        End Function
        ''' <summary>
        ''' Fill runs the adapter's select command, adds the rows to c and returns how many were
        ''' added or refreshed; a closed connection is opened for the call and closed again.
        ''' Existing rows stay, so filling the same table twice can duplicate rows unless c has a
        ''' primary key.
        ''' </summary>
        Friend Shared Function Ћ(b As Object, c As System.Data.DataTable) As Integer
            Return CType(b, System.Data.Common.DbDataAdapter).Fill(c)
        End Function
        ''' <summary>
        ''' Dispose is reached through IDisposable, so any disposable object fits; b must not be
        ''' Nothing, since the cast then yields Nothing and the call throws NullReferenceException.
        ''' </summary>
        Friend Shared Sub veu(b As Object)
            CType(b, System.IDisposable).Dispose()
        End Sub
        Friend Shared Function vev(b As Object) As System.Data.DataRowCollection
            Return CType(b, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Zero means the query returned no rows; wfm must then not be called, since index 0 would
        ''' be out of range.
        ''' </summary>
        Friend Shared Function vew(b As Object) As Integer
            Return CType(b, System.Data.DataRowCollection).Count
        End Function
        Friend Shared Function vex(b As Object) As System.Data.DataRowCollection
            Return CType(b, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Returns the row at zero-based c; c outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function wfm(b As Object, c As Integer) As System.Data.DataRow
            Return CType(b, System.Data.DataRowCollection).Item(c)
        End Function
        Friend Shared Function vyf(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vey(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Sub vyg(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        Friend Shared Function vyh(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' CInt on a boxed value converts numbers and numeric strings with the same half-to-even
        ''' rounding, but DBNull.Value throws InvalidCastException.
        ''' </summary>
        Friend Shared Function vez(b As Object) As Integer
            Return CInt(b)
        End Function
        Friend Shared Sub vyj(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        Friend Shared Function whe(b As String, c As String, d As String) As String
            Return b & c & d
        End Function
        ''' <summary>
        ''' Shows a modal box with text b and caption c and blocks until the user closes it; the
        ''' returned DialogResult names the button pressed, such as DialogResult.Yes when d is
        ''' YesNo.
        ''' </summary>
        Friend Shared Function Ћ(b As String, c As String, d As System.Windows.Forms.MessageBoxButtons, e As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(b, c, d, e)
        End Function
        Friend Shared Function wln(b As String) As Integer
            Return CInt(b)
        End Function
        Friend Shared Function whf(b As String, c As String, d As String) As String
            Return b & c & d
        End Function
        ''' <summary>
        ''' Append adds c at the end and returns the same builder, so calls can chain; a Nothing
        ''' string appends nothing.
        ''' </summary>
        Friend Shared Function vyk(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function whg(b As String, c As String, d As String) As String
            Return b & c & d
        End Function
        Friend Shared Function vyl(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function vym(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function whh(b As String, c As String, d As String) As String
            Return b & c & d
        End Function
        Friend Shared Function vyn(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function vyo(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function wkc(b As String, c As String) As String
            Return b & c
        End Function
        Friend Shared Function vyp(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function vyq(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        Friend Shared Function vyr(b As Object, c As String) As System.Text.StringBuilder
            Return CType(b, System.Text.StringBuilder).Append(c)
        End Function
        ''' <summary>
        ''' Produces the accumulated text of all Append calls so far; the builder can keep growing
        ''' afterwards.
        ''' </summary>
        Friend Shared Function vfa(b As Object) As String
            Return CType(b, System.Text.StringBuilder).ToString()
        End Function
        ''' <summary>
        ''' Fill under another name; the returned count is the rows added to c by this call only,
        ''' not the table's total.
        ''' </summary>
        Friend Shared Function wlu(b As Object, c As System.Data.DataTable) As Integer
            Return CType(b, System.Data.Common.DbDataAdapter).Fill(c)
        End Function
        Friend Shared Sub vfb(b As Object)
            CType(b, System.IDisposable).Dispose()
        End Sub
        Friend Shared Function vfc(b As Object) As System.Data.DataRowCollection
            Return CType(b, System.Data.DataTable).Rows
        End Function
        Friend Shared Function vfd(b As Object) As Integer
            Return CType(b, System.Data.DataRowCollection).Count
        End Function
        Friend Shared Function vfe(b As Object) As System.Data.DataRowCollection
            Return CType(b, System.Data.DataTable).Rows
        End Function
        Friend Shared Function wfn(b As Object, c As Integer) As System.Data.DataRow
            Return CType(b, System.Data.DataRowCollection).Item(c)
        End Function
        Friend Shared Function vys(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vff(b As Object) As String
            Return CType(b, String)
        End Function
        Friend Shared Function vfg(b As Object) As System.Data.DataRowCollection
            Return CType(b, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Starts an enumeration over the rows. The enumerator sits before the first row, so vfl
        ''' (MoveNext) must run and return True before each vfi (Current); the loop ends when vfl
        ''' returns False.
        ''' </summary>
        Friend Shared Function vfh(b As Object) As System.Collections.IEnumerator
            Return CType(b, System.Data.DataRowCollection).GetEnumerator()
        End Function
        ''' <summary>
        ''' Current returns the row as Object; pass it to a DataRow proxy such as vyt to read
        ''' columns.
        ''' </summary>
        Friend Shared Function vfi(b As Object) As Object
            Return CType(b, System.Collections.IEnumerator).Current
        End Function
        Friend Shared Function vyt(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        ''' <summary>
        ''' CDec converts a boxed number or numeric string to Decimal, which is exact in base ten,
        ''' so 0.1 + 0.2 equals 0.3; DBNull.Value or non-numeric text throws InvalidCastException.
        ''' </summary>
        Friend Shared Function vfj(b As Object) As Decimal
            Return CDec(b)
        End Function
        Friend Shared Function vyu(b As Object, c As String) As Object
            Return CType(b, System.Data.DataRow).Item(c)
        End Function
        Friend Shared Function vfk(b As Object) As Decimal
            Return CDec(b)
        End Function
        ''' <summary>
        ''' Decimal multiplication keeps base-ten precision: 3 × 12.50 gives 37.50; a result beyond
        ''' about 7.9 × 10^28 throws OverflowException.
        ''' </summary>
        Friend Shared Function Ћ(b As Decimal, c As Decimal) As Decimal
            Return b * c
        End Function
        ''' <summary>
        ''' Adds two Decimal values, usable as a running total: from 0, adding 37.50 and then 10.00
        ''' gives 47.50.
        ''' </summary>
        Friend Shared Function wmg(b As Decimal, c As Decimal) As Decimal
            Return b + c
        End Function
        ''' <summary>
        ''' Advances the enumerator and returns False once past the last row; on an empty collection
        ''' the first call already returns False, so the loop body never runs.
        ''' </summary>
        Friend Shared Function vfl(b As Object) As Boolean
            Return CType(b, System.Collections.IEnumerator).MoveNext()
        End Function
        ''' <summary>
        ''' Same IDisposable cast as veu, applied to whatever object is passed; an object that does
        ''' not implement IDisposable throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub vfm(b As Object)
            CType(b, System.IDisposable).Dispose()
        End Sub
        Friend Shared Sub vyv(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        Friend Shared Sub vyx(b As Object, c As String)
            CType(b, System.Windows.Forms.Label).Text = c
        End Sub
        ''' <summary>
        ''' Same modal MessageBox.Show as the Ћ overload; wly below is identical, and the caller
        ''' reads the DialogResult to branch.
        ''' </summary>
        Friend Shared Function wlx(b As String, c As String, d As System.Windows.Forms.MessageBoxButtons, e As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(b, c, d, e)
        End Function
        Friend Shared Function wly(b As String, c As String, d As System.Windows.Forms.MessageBoxButtons, e As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(b, c, d, e)
        End Function
        ''' <summary>
        ''' NewRow creates a row with table b's columns and their default values, but the row is
        ''' detached: it is absent from Rows, and Count is unchanged, until it is added to them.
        ''' </summary>
        Friend Shared Function vfn(b As Object) As System.Data.DataRow
            Return CType(b, System.Data.DataTable).NewRow()
        End Function
    End Class

End Class
