' Wraps the WinForms, ADO.NET, string and conversion calls used by DialogRyokinAddEdit in small
' Shared helpers inside the nested class њ. Each helper takes its target as Object and casts it to
' the exact type with CType or DirectCast before making a single member call. A wrong target type
' therefore fails with InvalidCastException inside the helper, and Nothing fails with
' NullReferenceException. The class keeps no state: control references, data tables and rows all
' come in as arguments. In file order, the helpers wire up control events and input settings, read
' DataRow columns with DBNull tests and conversions, fill controls, validate and convert typed
' input, write rows back to tables, and end the dialog through DialogResult and Close.
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class њ
        ''' <summary>
        ''' Returns the index where the item landed, which is its sorted position when the ComboBox
        ''' is sorted and otherwise the last index. Adding Nothing throws ArgumentNullException, so
        ''' callers must skip null values before filling the list.
        ''' </summary>
        Friend Shared Function urd(a As Object, b As Object) As Integer
            Return (CType(a, System.Windows.Forms.ComboBox.ObjectCollection)).Add(b)
        End Function

        ''' <summary>
        ''' Returns False once the enumerator has passed the last element. For the framework's own
        ''' collections, changing the collection during enumeration makes the next call throw
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Function tpb(a As Object) As Boolean
            Return (CType(a, System.Collections.IEnumerator)).MoveNext
        End Function

        ''' <summary>
        ''' Disposes the object once its work is done, for example an enumerator after a loop. A
        ''' target that does not implement IDisposable fails the cast with InvalidCastException
        ''' instead of being skipped.
        ''' </summary>
        Friend Shared Sub tpc(a As Object)
            CType(a, System.IDisposable).Dispose()
        End Sub

        Friend Shared Sub tpd(a As Object)
            CType(a, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Setting a form's Text changes its caption bar. Like the other Text setters below, it
        ''' raises TextChanged only when the new value differs from the current one.
        ''' </summary>
        Friend Shared Sub uhw(a As Object, b As String)
            CType(a, System.Windows.Forms.Form).Text = b
        End Sub

        ''' <summary>
        ''' Assigning Text in code is not limited by MaxLength, because that limit only applies to
        ''' typing. A value longer than the limit set through the MaxLength helpers is kept whole.
        ''' </summary>
        Friend Shared Sub uhx(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub uhz(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub uib(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub uid(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub uie(a As Object, b As String)
            CType(a, System.Windows.Forms.Form).Text = b
        End Sub

        ''' <summary>
        ''' AddHandler never checks for duplicates, and nothing in this class removes handlers.
        ''' Running the same wiring twice makes the handler run twice on each Enter.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usd(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub use(a As Object, b As System.EventHandler)
            ' With keyboard focus changes, Leave fires before the control's Validating event, so a
            ' Leave handler sees the text before any validation has run.
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        ''' <summary>
        ''' Overload of Ћ chosen by the delegate type. A KeyPress handler can set e.Handled to stop
        ''' the character from reaching the text box. KeyPress fires after KeyDown and only for
        ''' character keys, which include Backspace (ChrW(8)) and Enter (ChrW(13)).
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        ''' <summary>
        ''' Overload of Ћ chosen by the ImeMode argument type. The setter checks the value against
        ''' the enum and throws InvalidEnumArgumentException for a value outside it.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub usf(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usg(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub utm(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub ush(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usi(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usj(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub usk(a As Object, b As System.EventHandler)
            ' A TextChanged handler attached here also fires when the dialog assigns Text in code
            ' through the setters further down. A handler that must react only to typing has to
            ' tell the two cases apart itself.
            AddHandler CType(a, System.Windows.Forms.Control).TextChanged, b
        End Sub

        ''' <summary>
        ''' KeyDown gets a KeyEventArgs with the key code and modifier keys. It fires before
        ''' KeyPress, so it sees keys such as arrows and F-keys that never produce a KeyPress.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyDown, b
        End Sub

        Friend Shared Sub uua(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub uoo(a As Object, b As Integer)
            ' A negative length throws ArgumentOutOfRangeException. The limit stops further typing
            ' but does not cut text that is already in the box.
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub

        Friend Shared Sub usl(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usm(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usn(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub uso(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).TextChanged, b
        End Sub

        Friend Shared Sub uuh(a As Object, b As System.Windows.Forms.KeyEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyDown, b
        End Sub

        Friend Shared Sub uub(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub uop(a As Object, b As Integer)
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub

        Friend Shared Sub usp(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usq(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usr(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub uss(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).TextChanged, b
        End Sub

        Friend Shared Sub utn(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uuc(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub uoq(a As Object, b As Integer)
            CType(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub

        Friend Shared Sub ust(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usu(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usv(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub uto(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uud(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub usw(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub usx(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub utp(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uue(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub usy(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        ''' <summary>
        ''' Overload of Ћ chosen by the delegate type. MouseDown fires on a click even if the
        ''' control already has focus, unlike Enter, which fires only when focus moves in from
        ''' elsewhere.
        ''' </summary>
        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.MouseEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).MouseDown, b
        End Sub

        Friend Shared Sub usz(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub uta(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub utb(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub utq(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uuf(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub utc(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        ''' <summary>
        ''' Like the MouseDown overload above, this adds to the existing handler list without
        ''' replacing any handler already attached.
        ''' </summary>
        Friend Shared Sub uui(a As Object, b As System.Windows.Forms.MouseEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).MouseDown, b
        End Sub

        Friend Shared Sub utd(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub ute(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub utf(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub utr(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uug(a As Object, b As System.Windows.Forms.ImeMode)
            CType(a, System.Windows.Forms.Control).ImeMode = b
        End Sub

        Friend Shared Sub utg(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Enter, b
        End Sub

        Friend Shared Sub uuj(a As Object, b As System.Windows.Forms.MouseEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).MouseDown, b
        End Sub

        Friend Shared Sub uth(a As Object, b As System.EventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).Leave, b
        End Sub

        Friend Shared Sub uts(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utt(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utu(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utv(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utw(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utx(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub uty(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        Friend Shared Sub utz(a As Object, b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler CType(a, System.Windows.Forms.Control).KeyPress, b
        End Sub

        ''' <summary>
        ''' Returns the table's live row collection, not a copy, so rows added or removed later show
        ''' up in the object the caller already holds.
        ''' </summary>
        Friend Shared Function tpe(a As Object) As System.Data.DataRowCollection
            Return (CType(a, System.Data.DataTable)).Rows
        End Function

        Friend Shared Function ure(a As Object, b As Object) As System.Data.DataRow
            ' Lookup by primary key. Returns Nothing when no row matches, and throws
            ' MissingPrimaryKeyException if the table has no PrimaryKey. A single key value only
            ' fits a one-column key.
            Return (CType(a, System.Data.DataRowCollection)).Find(b)
        End Function

        Friend Shared Function uif(a As Object, b As String) As Object
            ' Looks up the column by name and throws ArgumentException if no column has that name.
            ' A null column value comes back as DBNull.Value, not Nothing.
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpf(a As Object) As String
            ' CStr of DBNull.Value throws InvalidCastException, so a column that allows nulls must
            ' be tested with an IsDBNull helper before this conversion.
            Return CStr(a)
        End Function

        Friend Shared Function uig(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpg(a As Object) As Object
            ' Returns the value unchanged. It is a pass-through that lets a column value be handed
            ' on as Object before the DBNull test.
            Return a
        End Function

        Friend Shared Function tph(a As Object) As Boolean
            ' True only for DBNull.Value. Nothing gives False, so a value that is Nothing still
            ' passes this test and must be handled separately.
            Return IsDBNull(a)
        End Function

        Friend Shared Function uih(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpi(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function uii(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpj(a As Object) As Object
            Return a
        End Function

        Friend Shared Function tpk(a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function uij(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpl(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function uik(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpm(a As Object) As Object
            Return a
        End Function

        Friend Shared Function tpn(a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function uil(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpo(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function uim(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpp(a As Object) As Decimal
            ' Parses strings with the current culture, so "12.5" gives 12.5D where the decimal
            ' separator is a period. An empty string or DBNull.Value throws InvalidCastException.
            Return CDec(a)
        End Function

        Friend Shared Function uio(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpq(a As Object) As Boolean
            ' Accepts a Boolean, a number (0 gives False, anything else gives True) or the strings
            ' "True" and "False". DBNull.Value throws, so a bit column that can be null needs a
            ' DBNull test first.
            Return CBool(a)
        End Function

        Friend Shared Function uip(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpr(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uiq(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tps(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uir(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpt(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uis(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpu(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uit(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpv(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uiu(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpw(a As Object) As Boolean
            Return CBool(a)
        End Function

        Friend Shared Function uiv(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpx(a As Object) As Double
            ' Converts to Double, which can lose precision on decimal fractions. For example, 0.1
            ' is stored approximately, unlike the Decimal conversion used for the other numeric
            ' column.
            Return CDbl(a)
        End Function

        Friend Shared Function uix(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tpy(a As Object) As Object
            Return a
        End Function

        Friend Shared Function tpz(a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function uiy(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tqa(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function uiz(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tqb(a As Object) As Object
            Return a
        End Function

        Friend Shared Function tqc(a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function uja(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tqd(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function ujb(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tqe(a As Object) As Object
            Return a
        End Function

        Friend Shared Function tqf(a As Object) As Boolean
            Return IsDBNull(a)
        End Function

        Friend Shared Function ujc(a As Object, b As String) As Object
            Return (CType(a, System.Data.DataRow)).Item(b)
        End Function

        Friend Shared Function tqg(a As Object) As String
            Return CStr(a)
        End Function

        Friend Shared Function url(a As String, b As String, c As Boolean) As Integer
            ' Returns -1, 0 or 1. When c is True, the comparison uses CompareMethod.Text, so "abc"
            ' and "ABC" compare equal (0); with Binary they differ. Nothing is treated as an empty
            ' string.
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function ujd(a As Object, b As String) As Boolean
            ' String.Contains with an empty b returns True, and a Nothing b throws
            ' ArgumentNullException. A Nothing target string throws NullReferenceException.
            Return (DirectCast(a, String)).Contains(b)
        End Function

        Friend Shared Function uqh(a As String, b As String) As String
            ' The & operator treats Nothing as "". For example, "12" & "3" gives "123", which is
            ' text joining, not addition.
            Return a & b
        End Function

        ''' <summary>
        ''' Overload of Ћ for strings. CInt rounds halves to even, so "2.5" gives 2 and "3.5" gives
        ''' 4. Non-numeric text throws InvalidCastException, and a value outside Int32 throws
        ''' OverflowException.
        ''' </summary>
        Friend Shared Function Ћ(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function uqi(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function ujf(a As Object, b As String) As Boolean
            Return (DirectCast(a, String)).Contains(b)
        End Function

        Friend Shared Sub ujg(a As Object, b As String)
            ' ButtonBase covers Button, CheckBox and RadioButton, so this one cast works for any
            ' of them.
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Function urm(a As String, b As String, c As Boolean) As Integer
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function ujh(a As Object, b As String) As Boolean
            Return (DirectCast(a, String)).Contains(b)
        End Function

        Friend Shared Function uqj(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function uum(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function uqk(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function ujj(a As Object, b As String) As Boolean
            Return (DirectCast(a, String)).Contains(b)
        End Function

        Friend Shared Sub ujk(a As Object, b As String)
            CType(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub

        Friend Shared Function urh(a As Object, b As Integer, c As Integer) As String
            ' Takes c characters starting at zero-based index b. For example, "ABCDE" with b=1 and
            ' c=3 gives "BCD". If b+c is past the end of the string, it throws
            ' ArgumentOutOfRangeException.
            Return (DirectCast(a, String)).Substring(b, c)
        End Function

        Friend Shared Function uri(a As Object, b As Integer, c As Integer) As String
            Return (DirectCast(a, String)).Substring(b, c)
        End Function

        Friend Shared Sub ujl(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujm(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujn(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujo(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujp(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub tzg(a As Object, b As Boolean)
            ' Setting Checked also sets CheckState and raises CheckedChanged, but only when the
            ' value actually changes. Assigning the current value raises nothing.
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzh(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzi(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzj(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzk(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzl(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub tzm(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.CheckBox).Checked = b
        End Sub

        Friend Shared Sub ujq(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujr(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujs(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Sub ujt(a As Object, b As String)
            ' Setting a ComboBox's Text raises TextChanged when the value differs. Reading it back
            ' through the ComboBox getters returns what is displayed, whether or not it matches a
            ' list item.
            CType(a, System.Windows.Forms.ComboBox).Text = b
        End Sub

        Friend Shared Function tqh(a As Object) As Boolean
            ' Returns False whenever any parent container is hidden, even if the control's own
            ' Visible was set True. A hidden form therefore reports all its fields as not visible.
            Return (CType(a, System.Windows.Forms.Control)).Visible
        End Function

        Friend Shared Function tqi(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function tqj(a As Object) As Integer
            ' Returns the character count of the string. A Nothing string throws
            ' NullReferenceException, while "" gives 0, so an empty check works on TextBox.Text,
            ' which is never Nothing.
            Return (DirectCast(a, String)).Length
        End Function

        Friend Shared Function Ћ(a As String, b As Object) As String
            ' Overload of Ћ that fills {0} in a with b. For example, "{0} items" with 3 gives "3
            ' items". A placeholder such as {1}, with no matching argument, throws
            ' FormatException, and b as Nothing becomes "".
            Return String.Format(a, b)
        End Function

        Friend Shared Sub uju(a As Object, b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Function uve(a As String, b As Object) As String
            Return String.Format(a, b)
        End Function

        Friend Shared Function Ћ(a As String, b As String, c As System.Windows.Forms.MessageBoxButtons, d As System.Windows.Forms.MessageBoxIcon, e As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            ' Overload of Ћ that blocks until the user answers and returns the clicked button as a
            ' DialogResult. The default-button argument picks which button Enter activates, for
            ' example Button2 for the No of a Yes/No box.
            Return System.Windows.Forms.MessageBox.Show(a, b, c, d, e)
        End Function

        Friend Shared Function tqk(a As Object) As String
            Return (CType(a, System.Windows.Forms.Label)).Text
        End Function

        Friend Shared Function tql(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uql(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function uun(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function tqm(a As Object) As System.Data.DataRow
            ' The new row has the table's columns and default values but stays detached. It
            ' becomes part of the table only after it is passed to the Rows.Add overload below.
            Return (CType(a, System.Data.DataTable)).NewRow
        End Function

        Friend Shared Sub Ћ(a As Object, b As String, c As Object)
            ' Overload of Ћ that writes by column name. A value that cannot convert to the column
            ' type throws ArgumentException, and a read-only column throws ReadOnlyException. To
            ' store a null, pass DBNull.Value.
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tqn(a As Object) As System.Data.DataRowCollection
            Return (CType(a, System.Data.DataTable)).Rows
        End Function

        Friend Shared Sub Ћ(a As Object, b As System.Data.DataRow)
            ' Overload of Ћ that adds the row. Adding a row that already belongs to a table throws
            ' ArgumentException, and a duplicate primary key throws ConstraintException, so a key
            ' check with Find should come first.
            CType(a, System.Data.DataRowCollection).Add(b)
        End Sub

        Friend Shared Sub Ћ(a As Object, b As System.Windows.Forms.DialogResult)
            ' Overload of Ћ for a form. On a form shown with ShowDialog, any value other than None
            ' hides the form and becomes ShowDialog's return value, so the caller learns the
            ' outcome from this assignment.
            CType(a, System.Windows.Forms.Form).DialogResult = b
        End Sub

        Friend Shared Sub tqo(a As Object)
            ' Close after setting DialogResult ends the modal loop and raises FormClosing and
            ' FormClosed, where a handler can still cancel the close.
            CType(a, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Function uqq(a As Object, b As String, c As String) As System.Data.DataRow()
            ' b is a filter expression such as "Code = 5" and c a sort such as "Name ASC". An
            ' empty filter returns all rows, no match gives an empty array, and a malformed
            ' expression throws.
            Return (CType(a, System.Data.DataTable)).Select(b, c)
        End Function

        Friend Shared Function tqp(a As Object) As System.Data.DataTable
            ' Clone copies only the columns and constraints, with no rows. It pairs with ImportRow
            ' below: cloning, then importing each row from a Select result, builds a table holding
            ' just the filtered rows.
            Return (CType(a, System.Data.DataTable)).Clone
        End Function

        Friend Shared Sub uvw(a As Object, b As System.Data.DataRow)
            ' ImportRow copies the row's values together with its RowState and original values
            ' into a table with the same columns, leaving the source row in its own table.
            CType(a, System.Data.DataTable).ImportRow(b)
        End Sub

        Friend Shared Function tqq(a As Object) As System.Data.DataTable
            ' Copy, unlike Clone, brings both structure and data, so the result is an independent
            ' snapshot that later edits to the source do not affect.
            Return (CType(a, System.Data.DataTable)).Copy
        End Function

        Friend Shared Sub uvx(a As Object, b As System.Windows.Forms.DialogResult)
            CType(a, System.Windows.Forms.Form).DialogResult = b
        End Sub

        Friend Shared Sub tqr(a As Object)
            CType(a, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Sub uvy(a As Object, b As System.Windows.Forms.DialogResult)
            CType(a, System.Windows.Forms.Form).DialogResult = b
        End Sub

        Friend Shared Sub tqs(a As Object)
            CType(a, System.Windows.Forms.Form).Close()
        End Sub

        Friend Shared Function tqt(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Sub ujv(a As Object, b As String)
            CType(a, System.Windows.Forms.TextBox).Text = b
        End Sub

        Friend Shared Function tqu(a As Object) As System.Data.DataRowCollection
            Return (CType(a, System.Data.DataTable)).Rows
        End Function

        Friend Shared Function urf(a As Object, b As Object) As System.Data.DataRow
            ' Same primary-key lookup as ure. Getting Nothing back is the only signal that the key
            ' is free, so a caller can treat Nothing as permission to add a new row.
            Return (CType(a, System.Data.DataRowCollection)).Find(b)
        End Function

        Friend Shared Function tqv(a As Object) As String
            Return (CType(a, System.Windows.Forms.Label)).Text
        End Function

        Friend Shared Function tqw(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uqm(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function uuo(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function tqx(a As Object) As String
            Return (CType(a, System.Windows.Forms.Label)).Text
        End Function

        Friend Shared Function urj(a As Object, b As Integer, c As Integer) As String
            Return (DirectCast(a, String)).Substring(b, c)
        End Function

        Friend Shared Function uup(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Sub uvf(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Sub uvg(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tqy(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Sub uvh(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tqz(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Sub uvi(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tra(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Sub uvj(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trb(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function trc(a As Object) As Boolean
            ' Parses with the current culture: "12.5" gives True, and "abc" and "" give False. A
            ' True here means the CDec, CDbl and CInt helpers that follow will not throw on
            ' format, though CInt can still overflow.
            Return IsNumeric(a)
        End Function

        Friend Shared Function trd(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uuq(a As String) As Decimal
            ' Converts the text to Decimal using the same culture rules as IsNumeric, so a value
            ' accepted by trc converts here without a format error.
            Return CDec(a)
        End Function

        Friend Shared Sub uvk(a As Object, b As String, c As Object)
            ' Writing a Decimal into a DataRow column converts it to the column's type. An integer
            ' column receiving 12.5D gets the value rounded by the conversion or an
            ' ArgumentException, so the column types set the input ranges.
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tre(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvl(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trf(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvm(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trg(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvn(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trh(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvo(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tri(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvp(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trj(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvq(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trk(a As Object) As Boolean
            Return (CType(a, System.Windows.Forms.CheckBox)).Checked
        End Function

        Friend Shared Sub uvr(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trl(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function trm(a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function trn(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uur(a As String) As Double
            ' Converts to Double. Text that passed the IsNumeric check converts, but a value
            ' beyond the Double range comes back as infinity, not as an error.
            Return CDbl(a)
        End Function

        Friend Shared Sub uvs(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function tro(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function trp(a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function trq(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uqr(a As Object, b As String, c As String) As String
            ' Replaces every occurrence of b with c. For example, "1,234" with "," and "" gives
            ' "1234". An empty b throws ArgumentException, and a Nothing c removes the matches.
            Return (DirectCast(a, String)).Replace(b, c)
        End Function

        Friend Shared Function trr(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uus(a As String) As Integer
            ' Combined with the Replace helper above, "-1,234" with commas removed gives "-1234",
            ' and CInt turns that into -1234.
            Return CInt(a)
        End Function

        Friend Shared Function ups(a As Integer) As Integer
            ' Gives the absolute value, so -1234 becomes 1234. Integer.MinValue has no positive
            ' Int32 and throws OverflowException.
            Return Math.Abs(a)
        End Function

        Friend Shared Function upt(a As Integer) As String
            ' Turns the number back into text with the current culture and no thousands
            ' separators, so 1234 gives "1234" and a negative number keeps its leading "-".
            Return CStr(a)
        End Function

        Friend Shared Sub uvt(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trs(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function trt(a As Object) As Boolean
            Return IsNumeric(a)
        End Function

        Friend Shared Function tru(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uqs(a As Object, b As String, c As String) As String
            Return (DirectCast(a, String)).Replace(b, c)
        End Function

        Friend Shared Function trv(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uut(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function upu(a As Integer) As Integer
            Return Math.Abs(a)
        End Function

        Friend Shared Function upv(a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Sub uvu(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Function trw(a As Object) As String
            Return (CType(a, System.Windows.Forms.ComboBox)).Text
        End Function

        Friend Shared Function urn(a As String, b As String, c As Boolean) As Integer
            ' Same StrComp wrapper as url and urm. A caller comparing a ComboBox's Text this way
            ' tests the result against 0 for equality, not against True.
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function trx(a As Object) As String
            Return (CType(a, System.Windows.Forms.ComboBox)).Text
        End Function

        Friend Shared Sub uvv(a As Object, b As String, c As Object)
            CType(a, System.Data.DataRow).Item(b) = c
        End Sub

        Friend Shared Sub Ћ(a As Exception)
            ' Overload of Ћ that records the caught exception in the Visual Basic Err object, so
            ' Err.Number and Err.Description describe it. It pairs with ubi, which clears Err
            ' afterwards.
            ProjectData.SetProjectError(a)
        End Sub

        Friend Shared Function Ћ(a As String, b As String, c As System.Windows.Forms.MessageBoxButtons, d As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            ' Overload of Ћ with no default-button argument, so the first button is the default.
            Return System.Windows.Forms.MessageBox.Show(a, b, c, d)
        End Function

        Friend Shared Sub ubi()
            ' Resets Err to no error. Without it, an error recorded by the SetProjectError
            ' overload stays visible to later code that checks Err.
            ProjectData.ClearProjectError()
        End Sub

        Friend Shared Function upw(a As Integer) As String
            Return CStr(a)
        End Function

        Friend Shared Function trz(a As Object) As String
            Return (CType(a, System.Windows.Forms.ComboBox)).Text
        End Function

        Friend Shared Function urk(a As Object, b As Integer, c As Integer) As String
            ' Same Substring wrapper as urh. The start index is zero-based, and asking for more
            ' characters than remain throws ArgumentOutOfRangeException.
            Return (DirectCast(a, String)).Substring(b, c)
        End Function

        Friend Shared Function uqn(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Sub ujw(a As Object, b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub ujx(a As Object, b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub tzn(a As Object, b As Boolean)
            ' Setting Visible to False also hides any child controls. Setting it to True shows the
            ' control only if its parents are visible too, as the Visible getter above reports.
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub tzo(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub tzp(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Function tsa(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function tsb(a As Object) As Integer
            Return (DirectCast(a, String)).Length
        End Function

        Friend Shared Sub ujy(a As Object, b As String)
            CType(a, System.Windows.Forms.Label).Text = b
        End Sub

        Friend Shared Sub tzq(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub tzr(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Sub tzs(a As Object, b As Boolean)
            CType(a, System.Windows.Forms.Control).Visible = b
        End Sub

        Friend Shared Function tsc(a As Object) As String
            ' Returns the label's current text, so a value shown on the dialog can be read back as
            ' input for the conversions above.
            Return (CType(a, System.Windows.Forms.Label)).Text
        End Function

        Friend Shared Function tsd(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function uqo(a As String, b As String) As String
            Return a & b
        End Function

        Friend Shared Function uuu(a As String) As Integer
            Return CInt(a)
        End Function

        Friend Shared Function tse(a As Object) As System.Data.DataRowCollection
            Return (CType(a, System.Data.DataTable)).Rows
        End Function

        Friend Shared Function urg(a As Object, b As Object) As System.Data.DataRow
            ' Third copy of the primary-key lookup. Like the others, it needs the table's
            ' PrimaryKey to be set before the call.
            Return (CType(a, System.Data.DataRowCollection)).Find(b)
        End Function

        Friend Shared Function tsf(a As Object) As Char
            ' KeyChar is the typed character after keyboard layout and Shift are applied. For
            ' example, Shift+1 on a US layout gives "!", which lets a KeyPress filter allow digits
            ' and Backspace only.
            Return (CType(a, System.Windows.Forms.KeyPressEventArgs)).KeyChar
        End Function

        Friend Shared Function tsg(a As Object) As Char
            Return (CType(a, System.Windows.Forms.KeyPressEventArgs)).KeyChar
        End Function

        Friend Shared Function tsh(a As Object) As String
            Return (CType(a, System.Windows.Forms.TextBox)).Text
        End Function

        Friend Shared Function tsi(a As Object) As Integer
            ' Gives the text length. Compared with a MaxLength value, it can show whether typing
            ' one more character would go past the limit.
            Return (DirectCast(a, String)).Length
        End Function
    End Class

End Class
