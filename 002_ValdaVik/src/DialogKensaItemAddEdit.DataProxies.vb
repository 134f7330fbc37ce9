' Gives the dialog a set of shared one-line helpers, nested in ҹ, for the Windows Forms and
' ADO.NET work the form needs: setting captions and texts, resuming and performing layout,
' toggling visibility, attaching Enter, Leave, KeyPress and TextChanged handlers, comparing and
' joining strings, showing message boxes, and reading and writing DataRow cells. Most of them take
' an Object and cast it with DirectCast, so passing the wrong control or data type fails at run
' time with InvalidCastException rather than at compile time. Data flows in two directions. Going
' one way, a DataTable's Rows are indexed to a DataRow, a cell is read by column name, tested for
' DBNull and converted with CStr or CBool before it lands in a TextBox, ComboBox or Label. Going
' back, TextBox or ComboBox text is written into row cells, and a new row comes from NewRow before
' it is added to Rows. None of the helpers keep state, so the order of calls matters only through
' the objects passed in.
Partial Public Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    Partial Friend Class ҹ

        ''' <summary>
        ''' Sets a Form's caption. DirectCast throws InvalidCastException for anything that is not a
        ''' Form, including a plain Control, and a Nothing argument fails with
        ''' NullReferenceException on the assignment.
        ''' </summary>
        Friend Shared Sub sci(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Form).Text = b
        End Sub
        ''' <summary>
        ''' Ends one SuspendLayout on the control. Suspensions nest, so layout stays off until every
        ''' Suspend has been matched. Passing True also runs any pending layout at once, while False
        ''' only re-enables layout and leaves the work to a later PerformLayout.
        ''' </summary>
        Friend Shared Sub rrs(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rrt(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' Forces an immediate layout pass over the control and its children. This is the usual
        ''' follow-up to ResumeLayout(False), so docked and anchored children are placed once, after
        ''' all property changes are in.
        ''' </summary>
        Friend Shared Sub rku(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rru(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        ''' <summary>
        ''' While the control is still suspended, this request is only recorded and carried out at
        ''' the final ResumeLayout. To take effect at once, it has to come after the matching resume
        ''' helper.
        ''' </summary>
        Friend Shared Sub rkv(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rrv(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rrw(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rkw(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rrx(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rkx(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rry(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rky(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rrz(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rkz(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        Friend Shared Sub rsa(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).ResumeLayout(b)
        End Sub
        Friend Shared Sub rla(ByVal a As Object)
            DirectCast(a, System.Windows.Forms.Control).PerformLayout()
        End Sub
        ''' <summary>
        ''' Form caption setter, behaving like sci. The caption is shown in the title bar and in the
        ''' taskbar entry of a top-level form.
        ''' </summary>
        Friend Shared Sub scj(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Form).Text = b
        End Sub
        ''' <summary>
        ''' ButtonBase covers Button, CheckBox and RadioButton. With the default UseMnemonic, an
        ''' ampersand marks the next letter as the access key, so "&amp;Save" shows an underlined S
        ''' and Alt+S clicks the button.
        ''' </summary>
        Friend Shared Sub sck(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Converts an Integer with CStr, which writes digits with no group separators. For
        ''' example, 42 gives "42" and -7 gives "-7".
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As Integer) As System.String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' String concatenation with +. Between two String operands VB treats Nothing as an empty
        ''' string, so Ћ(Nothing, "x") returns "x" rather than failing.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String) As System.String
            Return a + b
        End Function
        ''' <summary>
        ''' Runs a DataTable filter expression and returns the matching rows as an array, which is
        ''' empty when nothing matches. String literals in the filter go in single quotes, so an
        ''' apostrophe inside a value must be doubled. A malformed filter throws while it is parsed.
        ''' For example, "ID = 5" returns every row whose ID column equals 5.
        ''' </summary>
        Friend Shared Function scl(ByVal a As Object, ByVal b As System.String) As System.Data.DataRow()
            Return DirectCast(a, System.Data.DataTable).Select(b)
        End Function
        Friend Shared Sub scm(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Form).Text = b
        End Sub
        Friend Shared Sub scn(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        Friend Shared Sub sco(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Form).Text = b
        End Sub
        Friend Shared Sub scp(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.ButtonBase).Text = b
        End Sub
        ''' <summary>
        ''' Returns the table's live Rows collection, which later Add calls still show. It is not a
        ''' snapshot.
        ''' </summary>
        Friend Shared Function rlb(ByVal a As Object) As System.Data.DataRowCollection
            Return DirectCast(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Zero-based row lookup. With a Count of 3, the valid indexes are 0 to 2, and any other
        ''' index throws IndexOutOfRangeException.
        ''' </summary>
        Friend Shared Function snc(ByVal a As Object, ByVal b As System.Int32) As System.Data.DataRow
            Return DirectCast(a, System.Data.DataRowCollection).Item(b)
        End Function
        ''' <summary>
        ''' Reads a cell by column name. The lookup ignores case unless two columns differ only by
        ''' case. An unknown name throws ArgumentException, and a null cell comes back as
        ''' DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function scq(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' Returns its argument as it is. The cell value read by the preceding helper can therefore
        ''' be handed straight on to the DBNull test below.
        ''' </summary>
        Friend Shared Function rlc(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' IsDBNull is True only for DBNull.Value, so an empty string or Nothing returns False. It
        ''' is the check that has to pass before a conversion helper such as rle is applied to the
        ''' same cell.
        ''' </summary>
        Friend Shared Function rld(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function scr(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr throws InvalidCastException on DBNull.Value, so a nullable column must be tested
        ''' with a DBNull helper first. Numbers are formatted with the current culture, so 1.5 can
        ''' come out as "1,5" under a comma-decimal locale.
        ''' </summary>
        Friend Shared Function rle(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function scs(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CBool maps numeric zero to False and any other number to True. It also accepts "True" or
        ''' "False" in any case and numeric strings, so "0" gives False, and DBNull.Value throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Shared Function rlf(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        ''' <summary>
        ''' Shows or hides the control. A hidden control takes no focus or input. Setting True on a
        ''' child of a hidden container does not display it until the container itself becomes
        ''' visible.
        ''' </summary>
        Friend Shared Sub rsb(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub
        ''' <summary>
        ''' Sets a Label's text. With AutoSize on, the label resizes to fit, which can move
        ''' neighbouring layout.
        ''' </summary>
        Friend Shared Sub sct(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Function scu(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' Same Boolean conversion as rlf, so a DBNull cell passed here throws. The Boolean result
        ''' suits the Visible setter that follows.
        ''' </summary>
        Friend Shared Function rlg(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub rsc(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Friend Shared Sub scv(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Function scw(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' Another CBool conversion. A cell holding the string "1" yields True, because numeric
        ''' strings are accepted.
        ''' </summary>
        Friend Shared Function rlh(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub rsd(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Friend Shared Sub scx(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        Friend Shared Function scy(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rli(ByVal a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Shared Sub rse(ByVal a As Object, ByVal b As System.Boolean)
            DirectCast(a, System.Windows.Forms.Control).Visible = b
        End Sub
        Friend Shared Sub scz(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.Label).Text = b
        End Sub
        ''' <summary>
        ''' Limits how many characters the user can type or paste. Text assigned in code is not cut
        ''' to this length, and a negative value throws ArgumentOutOfRangeException.
        ''' </summary>
        Friend Shared Sub snd(ByVal a As Object, ByVal b As System.Int32)
            DirectCast(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        ''' <summary>
        ''' Subscribes a KeyPress handler. AddHandler does not remove duplicates, so attaching the
        ''' same delegate twice makes it run twice per key. A handler rejects a character by setting
        ''' e.Handled to True.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        ''' <summary>
        ''' Sets the input method editor state the control uses when it has focus. For example,
        ''' ImeMode.Disable turns composition off, which is useful for fields that take plain
        ''' digits.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        ''' <summary>
        ''' Subscribes to Enter, which fires when the control becomes the form's active control.
        ''' When focus moves on, the events run in order: Leave, then Validating and Validated, then
        ''' the next control's Enter.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Enter, b
        End Sub
        ''' <summary>
        ''' Subscribes to Leave, which fires when focus moves away, before validation runs on the
        ''' control being left.
        ''' </summary>
        Friend Shared Sub sqs(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Leave, b
        End Sub
        Friend Shared Sub sqh(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        Friend Shared Sub sql(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        Friend Shared Sub sqi(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        Friend Shared Sub sqm(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        Friend Shared Sub sqj(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        Friend Shared Sub sqn(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        ''' <summary>
        ''' TextChanged fires for user typing and also for Text assigned in code. The setters
        ''' further down, such as sfd, therefore raise any handler attached here to the same box.
        ''' </summary>
        Friend Shared Sub sqt(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).TextChanged, b
        End Sub
        Friend Shared Sub sqo(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        Friend Shared Sub squ(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).TextChanged, b
        End Sub
        Friend Shared Sub sqp(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        Friend Shared Sub sqv(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).TextChanged, b
        End Sub
        Friend Shared Sub sqq(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        ''' <summary>
        ''' Another Enter subscription. Several handlers on the same control all run, in the order
        ''' they were added.
        ''' </summary>
        Friend Shared Sub sqw(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Enter, b
        End Sub
        Friend Shared Sub sqx(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Enter, b
        End Sub
        Friend Shared Sub sqy(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Leave, b
        End Sub
        Friend Shared Sub sqz(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Enter, b
        End Sub
        Friend Shared Sub sra(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Enter, b
        End Sub
        Friend Shared Sub srb(ByVal a As Object, ByVal b As System.EventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).Leave, b
        End Sub
        ''' <summary>
        ''' MaxLength setter like snd. A value of 0 lifts the limit to the control's built-in
        ''' maximum instead of blocking input.
        ''' </summary>
        Friend Shared Sub sne(ByVal a As Object, ByVal b As System.Int32)
            DirectCast(a, System.Windows.Forms.TextBoxBase).MaxLength = b
        End Sub
        Friend Shared Sub sqk(ByVal a As Object, ByVal b As System.Windows.Forms.KeyPressEventHandler)
            AddHandler DirectCast(a, System.Windows.Forms.Control).KeyPress, b
        End Sub
        Friend Shared Sub sqr(ByVal a As Object, ByVal b As System.Windows.Forms.ImeMode)
            DirectCast(a, System.Windows.Forms.Control).ImeMode = b
        End Sub
        ''' <summary>
        ''' Replaces the control's context menu. On a TextBox this also replaces the built-in cut,
        ''' copy and paste menu, and assigning Nothing restores the default.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.ContextMenu)
            DirectCast(a, System.Windows.Forms.Control).ContextMenu = b
        End Sub
        ''' <summary>
        ''' Reads TextBox.Text, which is an empty string rather than Nothing when the box is blank.
        ''' Comparisons against "" work directly.
        ''' </summary>
        Friend Shared Function rlj(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Joins three strings with +, with any Nothing part counted as empty. Ћ("A", Nothing, "B")
        ''' gives "AB".
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String, ByVal c As System.String) As System.String
            Return a + b + c
        End Function
        ''' <summary>
        ''' StrComp returns -1, 0 or 1. With c True the comparison is Text mode and ignores case, so
        ''' Ћ("abc", "ABC", True) is 0. With c False it compares character codes, so the same pair
        ''' gives 1 because "a" sorts after "A". Nothing compares as an empty string.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Boolean) As System.Int32
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function rlk(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Same comparison as the Ћ overload. Testing the result for 0 checks equality, and a
        ''' negative result means a sorts before b.
        ''' </summary>
        Friend Shared Function srg(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Boolean) As System.Int32
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function rll(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function src(ByVal a As System.String, ByVal b As System.String, ByVal c As System.String) As System.String
            Return a + b + c
        End Function
        ''' <summary>
        ''' String.Concat over an array counts Nothing elements as empty, so {"A", Nothing, "B"}
        ''' gives "AB". A Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String()) As System.String
            Return String.Concat(a)
        End Function
        Friend Shared Function srh(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Boolean) As System.Int32
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Shows a modal message box and blocks until the user closes it, then returns the button
        ''' that was clicked. For example, with YesNo the result is DialogResult.Yes or
        ''' DialogResult.No.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Windows.Forms.MessageBoxButtons, ByVal d As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(a, b, c, d)
        End Function
        Friend Shared Function rlm(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function sri(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Boolean) As System.Int32
            Return StrComp(a, b, If(c, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' Adds a default button choice. With YesNo and Button2, No has the initial focus, so
        ''' pressing Enter picks No.
        ''' </summary>
        Friend Shared Function Ћ(ByVal a As System.String, ByVal b As System.String, ByVal c As System.Windows.Forms.MessageBoxButtons, ByVal d As System.Windows.Forms.MessageBoxIcon, ByVal e As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(a, b, c, d, e)
        End Function
        ''' <summary>
        ''' Creates a row with the table's columns and their default values. The row stays detached,
        ''' with Rows.Count unchanged, until it is handed to the Add helper below.
        ''' </summary>
        Friend Shared Function rln(ByVal a As Object) As System.Data.DataRow
            Return DirectCast(a, System.Data.DataTable).NewRow()
        End Function
        Friend Shared Function rlo(ByVal a As Object) As System.Data.DataRowCollection
            Return DirectCast(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Appends a row to the collection. The row must come from this table's NewRow and must not
        ''' already be in a table, or ArgumentException follows. Unique-key and AllowDBNull rules
        ''' are checked here, so a duplicate key throws ConstraintException.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Data.DataRow)
            DirectCast(a, System.Data.DataRowCollection).Add(b)
        End Sub
        Friend Shared Function rlp(ByVal a As Object) As System.Data.DataRowCollection
            Return DirectCast(a, System.Data.DataTable).Rows
        End Function
        ''' <summary>
        ''' Count includes rows that are marked Deleted but not yet accepted. After one Delete on a
        ''' three-row table it still reports 3.
        ''' </summary>
        Friend Shared Function rlq(ByVal a As Object) As System.Int32
            Return DirectCast(a, System.Data.DataRowCollection).Count
        End Function
        ''' <summary>
        ''' Writes a cell by column name. The value must convert to the column's DataType, or
        ''' ArgumentException follows, and DBNull.Value clears the cell. Writing to an Unchanged row
        ''' moves its RowState to Modified.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        ''' <summary>
        ''' Setting DialogResult on a form shown with ShowDialog hides the form and returns this
        ''' value to the caller. DialogResult.None keeps it open.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal a As Object, ByVal b As System.Windows.Forms.DialogResult)
            DirectCast(a, System.Windows.Forms.Form).DialogResult = b
        End Sub
        ''' <summary>
        ''' Same as the DialogResult overload of Ћ. Any value other than None ends the modal loop.
        ''' </summary>
        Friend Shared Sub ssp(ByVal a As Object, ByVal b As System.Windows.Forms.DialogResult)
            DirectCast(a, System.Windows.Forms.Form).DialogResult = b
        End Sub
        ''' <summary>
        ''' Reads a cell in the same way as scq. The result is DBNull.Value for a null cell, so
        ''' rlr's CStr throws unless the value was checked first.
        ''' </summary>
        Friend Shared Function sda(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rlr(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Begins one more read, pass-through and DBNull test sequence, made up of sdb, rls and
        ''' rlt. The later CStr through rlu succeeds on a nullable column only when that test
        ''' returned False.
        ''' </summary>
        Friend Shared Function sdb(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rls(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' Same DBNull test as rld. Nothing gives False here, because only DBNull.Value counts.
        ''' </summary>
        Friend Shared Function rlt(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdc(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr on a Boolean cell gives "True" or "False", and on an Integer cell a plain digit
        ''' string such as "12".
        ''' </summary>
        Friend Shared Function rlu(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdd(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rlv(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rlw(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sde(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' Converts a cell to text with CStr. Date values are formatted with the current culture,
        ''' and a time of exactly midnight is left out.
        ''' </summary>
        Friend Shared Function rlx(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdf(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rly(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdg(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rlz(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' DBNull test for the cell that sdg returned. A False result is the precondition for
        ''' converting that same cell with rmb.
        ''' </summary>
        Friend Shared Function rma(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdh(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmb(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdi(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmc(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmd(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdj(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr conversion. Decimal cells keep their significant digits and use the culture's
        ''' decimal separator, so 2.50 keeps its trailing zero.
        ''' </summary>
        Friend Shared Function rme(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdk(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmf(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmg(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdl(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmh(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdm(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmi(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmj(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdn(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmk(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdo(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rml(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' DBNull test in the same read, pass-through and test sequence as the ones above. Each
        ''' sequence deals with one column name supplied by the caller.
        ''' </summary>
        Friend Shared Function rmm(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdp(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmn(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdq(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmo(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmp(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdr(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmq(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sds(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmr(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rms(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdt(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr conversion. A cell that already holds a String comes back as it is, including
        ''' leading and trailing spaces.
        ''' </summary>
        Friend Shared Function rmt(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdu(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmu(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmv(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdv(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmw(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdw(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmx(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rmy(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdx(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rmz(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sdy(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rna(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' DBNull test. A cell holding an empty string is not DBNull, so it passes this check and
        ''' converts to "".
        ''' </summary>
        Friend Shared Function rnb(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sdz(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnc(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sea(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnd(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rne(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function seb(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnf(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sed(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rng(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnh(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function see(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr conversion of a cell. This throws InvalidCastException on DBNull.Value just like
        ''' rle.
        ''' </summary>
        Friend Shared Function rni(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sef(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnj(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnk(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function seg(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnl(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function seh(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnm(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnn(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sei(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rno(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sej(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnp(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' DBNull test for the cell that sek returns. True means the column holds no value for this
        ''' row.
        ''' </summary>
        Friend Shared Function rnq(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sek(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnr(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sel(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rns(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnt(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sem(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnu(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sen(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rnv(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnw(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function seo(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr conversion, the last step of the sequence that began with seo.
        ''' </summary>
        Friend Shared Function rnx(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sep(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rny(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rnz(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function seq(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function roa(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function ser(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rob(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function roc(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function ses(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rod(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function seu(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function roe(ByVal a As Object) As Object
            Return a
        End Function
        ''' <summary>
        ''' DBNull test. It accepts any Object, not only cell values, and returns False for every
        ''' non-DBNull input.
        ''' </summary>
        Friend Shared Function rof(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sev(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rog(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sew(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function roh(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function roi(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sey(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function roj(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sez(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function rok(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function rol(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sfa(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' CStr conversion for the sfa read. A numeric cell such as 3 becomes "3".
        ''' </summary>
        Friend Shared Function rom(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        Friend Shared Function sfb(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        Friend Shared Function ron(ByVal a As Object) As Object
            Return a
        End Function
        Friend Shared Function roo(ByVal a As Object) As Boolean
            Return IsDBNull(a)
        End Function
        Friend Shared Function sfc(ByVal a As Object, ByVal b As System.String) As Object
            Return DirectCast(a, System.Data.DataRow).Item(b)
        End Function
        ''' <summary>
        ''' Last cell-to-text conversion. Its result is the kind of string the TextBox setters below
        ''' assign.
        ''' </summary>
        Friend Shared Function rop(ByVal a As Object) As System.String
            Return CStr(a)
        End Function
        ''' <summary>
        ''' Assigns TextBox text. This raises TextChanged, so handlers attached through sqt, squ or
        ''' sqv on the same box run. MaxLength does not cut the value, and Nothing leaves the box
        ''' empty.
        ''' </summary>
        Friend Shared Sub sfd(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' Sets the text shown in a ComboBox's edit portion. The value is applied as it is, whether
        ''' or not it matches one of the list's items.
        ''' </summary>
        Friend Shared Sub sfe(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.ComboBox).Text = b
        End Sub
        Friend Shared Sub sff(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfg(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfh(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' TextBox text setter like sfd. Assigning the same string the box already holds does not
        ''' raise TextChanged again.
        ''' </summary>
        Friend Shared Sub sfi(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfj(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfk(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfl(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfm(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfn(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfo(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfp(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfq(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfr(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' Another TextBox text setter. It accepts any length regardless of MaxLength, so a long
        ''' cell value shows in full.
        ''' </summary>
        Friend Shared Sub sfs(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sft(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfu(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfv(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfw(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfx(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfy(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sfz(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sga(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sgb(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        Friend Shared Sub sgc(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' Last TextBox text setter. It behaves like sfd and also raises TextChanged.
        ''' </summary>
        Friend Shared Sub sgd(ByVal a As Object, ByVal b As System.String)
            DirectCast(a, System.Windows.Forms.TextBox).Text = b
        End Sub
        ''' <summary>
        ''' Writes a value into a named cell, the reverse of the read helpers. A String assigned to
        ''' a numeric column is converted on the way in, so "" into an Int32 column throws
        ''' ArgumentException, and a blank entry needs DBNull.Value instead.
        ''' </summary>
        Friend Shared Sub srn(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        ''' <summary>
        ''' Reads TextBox text for writing back into a row. The result is never Nothing, so an empty
        ''' box yields "".
        ''' </summary>
        Friend Shared Function roq(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub sro(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        ''' <summary>
        ''' Reads the ComboBox text, which is whatever was typed or the text of the selected item.
        ''' An empty string means nothing is chosen or entered.
        ''' </summary>
        Friend Shared Function ror(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.ComboBox).Text
        End Function
        ''' <summary>
        ''' Cell writer like srn. Setting a column whose ReadOnly is True throws once the row
        ''' belongs to a table.
        ''' </summary>
        Friend Shared Sub srp(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function ros(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub srq(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rot(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub srr(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rou(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub srs(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rov(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Cell writer. On a detached row from NewRow the value is checked against the column type
        ''' here, but uniqueness is checked only when the row is added.
        ''' </summary>
        Friend Shared Sub srt(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rox(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub sru(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function roy(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub srv(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function roz(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Cell writer. Assigning the value the cell already holds still marks an Unchanged row as
        ''' Modified.
        ''' </summary>
        Friend Shared Sub srw(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rpa(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub srx(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        Friend Shared Function rpb(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub sry(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        ''' <summary>
        ''' TextBox text read, paired with the srz writer just below it. Any spaces the user typed
        ''' are kept as they are.
        ''' </summary>
        Friend Shared Function rpc(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Last cell writer. It has the same conversion rules as srn, so text that does not convert
        ''' to the column's type throws ArgumentException.
        ''' </summary>
        Friend Shared Sub srz(ByVal a As Object, ByVal b As System.String, ByVal c As Object)
            DirectCast(a, System.Data.DataRow).Item(b) = c
        End Sub
        ''' <summary>
        ''' Last TextBox text read. Like roq it returns "" for an empty box.
        ''' </summary>
        Friend Shared Function rpd(ByVal a As Object) As System.String
            Return DirectCast(a, System.Windows.Forms.TextBox).Text
        End Function
    End Class

End Class
