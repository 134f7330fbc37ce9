' Gives DialogSpecPrtStyle a nested class of Shared one-line helpers. Each helper takes an untyped
' Object, casts it with CType to a Windows Forms, event-args, SqlClient, StringBuilder or String
' type, and does exactly one property read or write, event subscription or method call. No member
' keeps state, so call order matters only where the wrapped objects need it. For the SQL helpers,
' the connection is opened before a transaction begins, the transaction is attached to the command
' before ExecuteNonQuery, and Commit or Rollback is reached through the command's Transaction
' before Close and Dispose. Many members share an identical body under different names, so either
' name has the same effect.
Imports Microsoft.VisualBasic.CompilerServices

Partial Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    Partial Friend Class β
        ''' <summary>
        ''' Casts to Label rather than Control, so passing any other control type throws
        ''' InvalidCastException, and a Nothing target throws NullReferenceException on the
        ''' assignment. The same holds for every Label Text setter here, such as azjh, azji and
        ''' azjm.
        ''' </summary>
        Friend Shared Sub azjg(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Each AddHandler call adds one more subscription and nothing in this class removes any.
        ''' Wiring the same handler to the same control twice therefore makes it run twice per Enter
        ''' event. azrf, azri, azrj, azrm and the other Enter helpers behave identically.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrf(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        ''' <summary>
        ''' Leave fires when focus moves off the control. As with the Enter helpers, repeated calls
        ''' here stack duplicate subscriptions, and azrk, azro, azrs and the other Leave helpers
        ''' share this body.
        ''' </summary>
        Friend Shared Sub azrg(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        ''' <summary>
        ''' This Ћ overload is chosen by its KeyPressEventHandler argument type. KeyPress is raised
        ''' only for keys that produce a character, so arrows and function keys never reach it and
        ''' must be caught through the KeyDown helpers instead.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyPressEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyPress, handler
        End Sub
        ''' <summary>
        ''' TextChanged fires for Text assignments made by code as well as for typing, so a handler
        ''' attached here, or through azrl or azrp, also runs when the program itself sets Text.
        ''' </summary>
        Friend Shared Sub azrh(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).TextChanged, handler
        End Sub
        ''' <summary>
        ''' Stores the given ImeMode on the control, for example ImeMode.Off; azsf and azsg have the
        ''' same body. The value only matters for input entered through an input method editor.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.ImeMode)
          CType(target, System.Windows.Forms.Control).ImeMode = value
        End Sub
        ''' <summary>
        ''' azsc, azsd and azse repeat the KeyPress subscription of the Ћ overload above. A handler
        ''' that sets e.Handled to True stops the typed character from reaching the control's text.
        ''' </summary>
        Friend Shared Sub azsc(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyPressEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyPress, handler
        End Sub
        Friend Shared Sub azri(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrj(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrk(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        Friend Shared Sub azsd(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyPressEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyPress, handler
        End Sub
        Friend Shared Sub azrl(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).TextChanged, handler
        End Sub
        Friend Shared Sub azsf(ByVal target As Object, ByVal value As System.Windows.Forms.ImeMode)
          CType(target, System.Windows.Forms.Control).ImeMode = value
        End Sub
        Friend Shared Sub azrm(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrn(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azro(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        Friend Shared Sub azse(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyPressEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyPress, handler
        End Sub
        Friend Shared Sub azrp(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).TextChanged, handler
        End Sub
        Friend Shared Sub azsg(ByVal target As Object, ByVal value As System.Windows.Forms.ImeMode)
          CType(target, System.Windows.Forms.Control).ImeMode = value
        End Sub
        Friend Shared Sub azrq(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrr(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrs(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        ''' <summary>
        ''' KeyDown, unlike KeyPress, is raised for non-character keys such as the arrows and F
        ''' keys. Its KeyEventArgs can be read with aywa and muted with ayzl.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub
        Friend Shared Sub azrt(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azru(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrv(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        ''' <summary>
        ''' azsh, azsi and azsj subscribe to KeyDown exactly like the Ћ overload above, so which
        ''' name is used makes no difference to the handler list.
        ''' </summary>
        Friend Shared Sub azsh(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub
        Friend Shared Sub azrw(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azrx(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azry(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        Friend Shared Sub azsi(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub
        Friend Shared Sub azrz(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azsa(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Enter, handler
        End Sub
        Friend Shared Sub azsb(ByVal target As Object, ByVal handler As System.EventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).Leave, handler
        End Sub
        Friend Shared Sub azsj(ByVal target As Object, ByVal handler As System.Windows.Forms.KeyEventHandler)
          AddHandler CType(target, System.Windows.Forms.Control).KeyDown, handler
        End Sub
        ''' <summary>
        ''' SelectedIndex is zero-based and is -1 when nothing is selected, so a caller that indexes
        ''' a list with it must handle -1. ayvp and aywp read the same property.
        ''' </summary>
        Friend Shared Function ayvo(ByVal target As Object) As System.Int32
          Return CType(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function
        ''' <summary>
        ''' Shows a modal box and blocks until the user closes it. The returned DialogResult names
        ''' the button pressed, for example Yes or No when buttons is YesNo.
        ''' </summary>
        Friend Shared Function Ћ(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
          Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function
        ''' <summary>
        ''' Adds defaultButton, which chooses the button that Enter activates. For example, Button2
        ''' with YesNo makes No the default, so pressing Enter without looking answers No.
        ''' </summary>
        Friend Shared Function Ћ(ByVal text As System.String, ByVal caption As System.String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
          Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        ''' <summary>
        ''' Setting DialogResult to anything but None on a form shown with ShowDialog closes that
        ''' form and makes ShowDialog return the value. azsk does the same.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.DialogResult)
          CType(target, System.Windows.Forms.Form).DialogResult = value
        End Sub
        Friend Shared Sub azsk(ByVal target As Object, ByVal value As System.Windows.Forms.DialogResult)
          CType(target, System.Windows.Forms.Form).DialogResult = value
        End Sub
        Friend Shared Function ayvp(ByVal target As Object) As System.Int32
          Return CType(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function
        ''' <summary>
        ''' All the Visible setters from ayyx through ayzi share this body, and each casts only to
        ''' Control, so any control type is accepted.
        ''' </summary>
        Friend Shared Sub ayyx(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayyy(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayyz(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub azjh(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub azji(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub ayza(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzb(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzc(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub azjj(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub azjk(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub ayzd(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayze(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzf(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzg(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzh(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        Friend Shared Sub ayzi(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Visible = value
        End Sub
        ''' <summary>
        ''' Focus returns False when the control cannot take focus, for instance when the setters
        ''' here have hidden or disabled it. The Boolean tells the caller whether focus actually
        ''' moved. ayvs is identical.
        ''' </summary>
        Friend Shared Function ayvq(ByVal target As Object) As System.Boolean
          Return CType(target, System.Windows.Forms.Control).Focus()
        End Function
        ''' <summary>
        ''' Casts to RadioButton, so a CheckBox passed here throws InvalidCastException even though
        ''' it also has a Checked property. ayvt and aywr are identical.
        ''' </summary>
        Friend Shared Function ayvr(ByVal target As Object) As System.Boolean
          Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function
        ''' <summary>
        ''' A disabled control accepts no user input and cannot take focus. ayzk has the same body.
        ''' </summary>
        Friend Shared Sub ayzj(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Enabled = value
        End Sub
        Friend Shared Function ayvs(ByVal target As Object) As System.Boolean
          Return CType(target, System.Windows.Forms.Control).Focus()
        End Function
        Friend Shared Function ayvt(ByVal target As Object) As System.Boolean
          Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function
        Friend Shared Sub azjl(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Sub ayzk(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.Control).Enabled = value
        End Sub
        ''' <summary>
        ''' Returns the TextBox text, which is an empty string rather than Nothing when the box is
        ''' blank. ayvv, ayvw, ayvx, aywq, ayws and aywt are identical.
        ''' </summary>
        Friend Shared Function ayvu(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub azjm(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Function ayvv(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub azjn(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Function ayvw(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub azjo(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        Friend Shared Function ayvx(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Sub azjp(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Windows.Forms.Label).Text = value
        End Sub
        ''' <summary>
        ''' Reads the displayed text of a NumericUpDown. This can differ from its Value while the
        ''' user is still typing, because Value is updated only when the entry is validated.
        ''' </summary>
        Friend Shared Function ayvy(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.NumericUpDown).Text
        End Function
        ''' <summary>
        ''' Takes Object but casts to String, so a Nothing target throws NullReferenceException
        ''' instead of returning 0.
        ''' </summary>
        Friend Shared Function ayvz(ByVal target As Object) As System.Int32
          Return CType(target, System.String).Length
        End Function
        ''' <summary>
        ''' Selects length characters starting at start in the up-down's edit box. Chained with ayvy
        ''' and ayvz, a box showing 12.50 gives a length of 5, and Select(0, 5) highlights the whole
        ''' entry so that typing replaces it.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal start As System.Int32, ByVal length As System.Int32)
          CType(target, System.Windows.Forms.UpDownBase).Select(start, length)
        End Sub
        ''' <summary>
        ''' KeyCode strips modifier flags, so Shift+Enter and Enter both give Keys.Enter. The
        ''' modifier state has to be read from other members of the event args.
        ''' </summary>
        Friend Shared Function aywa(ByVal target As Object) As System.Windows.Forms.Keys
          Return CType(target, System.Windows.Forms.KeyEventArgs).KeyCode
        End Function
        ''' <summary>
        ''' Setting SuppressKeyPress to True also sets Handled, so the matching KeyPress never fires
        ''' and the key never reaches the control.
        ''' </summary>
        Friend Shared Sub ayzl(ByVal target As Object, ByVal value As System.Boolean)
          CType(target, System.Windows.Forms.KeyEventArgs).SuppressKeyPress = value
        End Sub
        ''' <summary>
        ''' Sends keystrokes to the active window as if typed, in SendKeys syntax such as {TAB} or
        ''' {ENTER}. Send does not wait for the keys to be processed, so their handlers run after
        ''' the current code returns to the message loop.
        ''' </summary>
        Friend Shared Sub azrd(ByVal keys As System.String)
          System.Windows.Forms.SendKeys.Send(keys)
        End Sub
        ''' <summary>
        ''' CreateCommand returns a command bound to this connection but with no transaction. After
        ''' aywd begins one, the Ћ overload taking a SqlTransaction must attach it, or
        ''' ExecuteNonQuery throws InvalidOperationException.
        ''' </summary>
        Friend Shared Function aywb(ByVal target As Object) As System.Data.SqlClient.SqlCommand
          Return CType(target, System.Data.SqlClient.SqlConnection).CreateCommand()
        End Function
        ''' <summary>
        ''' Open must succeed before aywd, because BeginTransaction on a closed connection throws
        ''' InvalidOperationException.
        ''' </summary>
        Friend Shared Sub aywc(ByVal target As Object)
          CType(target, System.Data.SqlClient.SqlConnection).Open()
        End Sub
        ''' <summary>
        ''' SqlConnection allows only one pending transaction, so calling this again before Commit
        ''' or Rollback throws InvalidOperationException.
        ''' </summary>
        Friend Shared Function aywd(ByVal target As Object) As System.Data.SqlClient.SqlTransaction
          Return CType(target, System.Data.SqlClient.SqlConnection).BeginTransaction()
        End Function
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Data.SqlClient.SqlTransaction)
          CType(target, System.Data.SqlClient.SqlCommand).Transaction = value
        End Sub
        ''' <summary>
        ''' azjq and azjr set the SQL text, and aywe and aywg read it back unchanged. That lets the
        ''' text be compared with StrComp through Ћ or azsl.
        ''' </summary>
        Friend Shared Sub azjq(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Data.SqlClient.SqlCommand).CommandText = value
        End Sub
        Friend Shared Function aywe(ByVal target As Object) As System.String
          Return CType(target, System.Data.SqlClient.SqlCommand).CommandText
        End Function
        ''' <summary>
        ''' StrComp returns -1, 0 or 1. With textCompare True it ignores case, so "abc" against
        ''' "ABC" gives 0. With False it compares character codes, and since a is 97 and A is 65,
        ''' the same pair gives 1. azsl is identical.
        ''' </summary>
        Friend Shared Function Ћ(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
          Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        ''' <summary>
        ''' ExecuteNonQuery returns the number of rows changed by INSERT, UPDATE or DELETE, and -1
        ''' for other statements. On failure it throws SqlException, and the caller then chooses
        ''' between aywj and aywl. aywh is identical.
        ''' </summary>
        Friend Shared Function aywf(ByVal target As Object) As System.Int32
          Return CType(target, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function
        Friend Shared Sub azjr(ByVal target As Object, ByVal value As System.String)
          CType(target, System.Data.SqlClient.SqlCommand).CommandText = value
        End Sub
        Friend Shared Function aywg(ByVal target As Object) As System.String
          Return CType(target, System.Data.SqlClient.SqlCommand).CommandText
        End Function
        Friend Shared Function azsl(ByVal left As System.String, ByVal right As System.String, ByVal textCompare As System.Boolean) As System.Int32
          Return StrComp(left, right, If(textCompare, CompareMethod.Text, CompareMethod.Binary))
        End Function
        Friend Shared Function aywh(ByVal target As Object) As System.Int32
          Return CType(target, System.Data.SqlClient.SqlCommand).ExecuteNonQuery()
        End Function
        ''' <summary>
        ''' Reads back the transaction attached to the command, so Commit can be reached through the
        ''' command alone. aywk is identical and feeds aywl.
        ''' </summary>
        Friend Shared Function aywi(ByVal target As Object) As System.Data.SqlClient.SqlTransaction
          Return CType(target, System.Data.SqlClient.SqlCommand).Transaction
        End Function
        ''' <summary>
        ''' Once committed, the transaction is complete, and a further Commit or Rollback on it
        ''' throws InvalidOperationException.
        ''' </summary>
        Friend Shared Sub aywj(ByVal target As Object)
          CType(target, System.Data.SqlClient.SqlTransaction).Commit()
        End Sub
        ''' <summary>
        ''' Records ex in the Visual Basic Err object, so Err.Number and Err.Description reflect it.
        ''' azao clears it again, so the two calls pair up around the handling of one exception.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal ex As System.Exception)
          ProjectData.SetProjectError(ex)
        End Sub
        Friend Shared Function aywk(ByVal target As Object) As System.Data.SqlClient.SqlTransaction
          Return CType(target, System.Data.SqlClient.SqlCommand).Transaction
        End Function
        ''' <summary>
        ''' Rollback discards every change made under the transaction. Like Commit, it throws if the
        ''' transaction has already completed.
        ''' </summary>
        Friend Shared Sub aywl(ByVal target As Object)
          CType(target, System.Data.SqlClient.SqlTransaction).Rollback()
        End Sub
        ''' <summary>
        ''' Message gives only the text, without the exception type or stack trace.
        ''' </summary>
        Friend Shared Function aywm(ByVal target As Object) As System.String
          Return CType(target, System.Exception).Message
        End Function
        ''' <summary>
        ''' The one-argument Show displays only an OK button, with no icon and an empty caption.
        ''' </summary>
        Friend Shared Function azre(ByVal text As System.String) As System.Windows.Forms.DialogResult
          Return System.Windows.Forms.MessageBox.Show(text)
        End Function
        Friend Shared Sub azao()
          ProjectData.ClearProjectError()
        End Sub
        ''' <summary>
        ''' Close can be called on a connection that is already closed without error, and with
        ''' pooling on it returns the connection to the pool. aywo disposes any IDisposable
        ''' afterwards.
        ''' </summary>
        Friend Shared Sub aywn(ByVal target As Object)
          CType(target, System.Data.SqlClient.SqlConnection).Close()
        End Sub
        ''' <summary>
        ''' Casting to IDisposable lets this one helper release connections, commands or
        ''' transactions alike. An object that does not implement it throws InvalidCastException.
        ''' </summary>
        Friend Shared Sub aywo(ByVal target As Object)
          CType(target, System.IDisposable).Dispose()
        End Sub
        Friend Shared Function aywp(ByVal target As Object) As System.Int32
          Return CType(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function
        ''' <summary>
        ''' Joins three strings with &amp;, which treats Nothing as an empty string, so "a",
        ''' Nothing, "b" gives "ab". azsm, azsn, azso and azsp are identical.
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
          Return first & second & third
        End Function
        ''' <summary>
        ''' Append returns the same builder, so calls can be chained, and appending Nothing adds
        ''' nothing. azjt through azkc share this body.
        ''' </summary>
        Friend Shared Function azjs(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function aywq(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        ''' <summary>
        ''' Replace changes every occurrence, case-sensitively, so "a-b-c" with "-" replaced by "+"
        ''' gives "a+b+c". An empty oldValue throws ArgumentException, and a Nothing newValue
        ''' removes the matches.
        ''' </summary>
        Friend Shared Function Ћ(ByVal source As Object, ByVal oldValue As System.String, ByVal newValue As System.String) As System.String
          Return CType(source, System.String).Replace(oldValue, newValue)
        End Function
        Friend Shared Function azsm(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
          Return first & second & third
        End Function
        Friend Shared Function azjt(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        ''' <summary>
        ''' CStr of an Int32 gives plain digits with a leading minus for negatives, so -42 gives
        ''' "-42". azsq is identical.
        ''' </summary>
        Friend Shared Function Ћ(ByVal value As System.Int32) As System.String
          Return CStr(value)
        End Function
        ''' <summary>
        ''' Two-string form of the concatenation helpers, with the same Nothing-as-empty rule. azqx
        ''' is identical.
        ''' </summary>
        Friend Shared Function azqw(ByVal first As System.String, ByVal second As System.String) As System.String
          Return first & second
        End Function
        Friend Shared Function azju(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function aywr(ByVal target As Object) As System.Boolean
          Return CType(target, System.Windows.Forms.RadioButton).Checked
        End Function
        Friend Shared Function azsq(ByVal value As System.Int32) As System.String
          Return CStr(value)
        End Function
        Friend Shared Function azqx(ByVal first As System.String, ByVal second As System.String) As System.String
          Return first & second
        End Function
        Friend Shared Function azjv(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function ayws(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function azsn(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
          Return first & second & third
        End Function
        Friend Shared Function azjw(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function aywt(ByVal target As Object) As System.String
          Return CType(target, System.Windows.Forms.TextBox).Text
        End Function
        Friend Shared Function azso(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
          Return first & second & third
        End Function
        Friend Shared Function azjx(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function azjy(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        ''' <summary>
        ''' ToString copies the builder's current contents into a new string, so later Appends do
        ''' not change the value already returned. aywz is identical.
        ''' </summary>
        Friend Shared Function aywu(ByVal target As Object) As System.String
          Return CType(target, System.Text.StringBuilder).ToString
        End Function
        Friend Shared Function azsp(ByVal first As System.String, ByVal second As System.String, ByVal third As System.String) As System.String
          Return first & second & third
        End Function
        Friend Shared Function azjz(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        ''' <summary>
        ''' Value always lies between the control's Minimum and Maximum. ayww, aywx and aywy read it
        ''' the same way.
        ''' </summary>
        Friend Shared Function aywv(ByVal target As Object) As System.Decimal
          Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function
        ''' <summary>
        ''' CStr formats a Decimal with the current culture's decimal separator, so 12.5 gives
        ''' "12.5" under one culture and "12,5" under another. azsr, azss and azst are identical.
        ''' </summary>
        Friend Shared Function Ћ(ByVal value As System.Decimal) As System.String
          Return CStr(value)
        End Function
        Friend Shared Function ayww(ByVal target As Object) As System.Decimal
          Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function
        Friend Shared Function azsr(ByVal value As System.Decimal) As System.String
          Return CStr(value)
        End Function
        ''' <summary>
        ''' String.Concat treats Nothing elements as empty, so {"x", Nothing, "y"} gives "xy", but a
        ''' Nothing array throws ArgumentNullException. azsu is identical.
        ''' </summary>
        Friend Shared Function Ћ(ByVal values As System.String()) As System.String
          Return System.String.Concat(values)
        End Function
        Friend Shared Function azka(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function aywx(ByVal target As Object) As System.Decimal
          Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function
        Friend Shared Function azss(ByVal value As System.Decimal) As System.String
          Return CStr(value)
        End Function
        Friend Shared Function aywy(ByVal target As Object) As System.Decimal
          Return CType(target, System.Windows.Forms.NumericUpDown).Value
        End Function
        Friend Shared Function azst(ByVal value As System.Decimal) As System.String
          Return CStr(value)
        End Function
        Friend Shared Function azsu(ByVal values As System.String()) As System.String
          Return System.String.Concat(values)
        End Function
        Friend Shared Function azkb(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function azkc(ByVal target As Object, ByVal value As System.String) As System.Text.StringBuilder
          Return CType(target, System.Text.StringBuilder).Append(value)
        End Function
        Friend Shared Function aywz(ByVal target As Object) As System.String
          Return CType(target, System.Text.StringBuilder).ToString
        End Function
        ''' <summary>
        ''' The first call runs only when disposing is True and the form's acf is set, so with
        ''' disposing False only the Finally call happens. Because that call sits in Finally, it
        ''' still runs if the first one throws, and the exception then propagates after it.
        ''' </summary>
        Friend Shared Sub ayzm(ByVal form As Object, ByVal disposing As System.Boolean)
          Try
            ' AndAlso short-circuits, so when disposing is False, acf is never read and the cast
            ' to DialogSpecPrtStyle is not attempted here.
            If disposing AndAlso (CType(form, DialogSpecPrtStyle).acf IsNot Nothing) Then
              Ћ(CObj(CType(form, DialogSpecPrtStyle).acf))
            End If
          Finally
            Ћ(form, disposing)
          End Try
        End Sub
    End Class

End Class
