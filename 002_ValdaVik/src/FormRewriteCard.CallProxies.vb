' Wraps single library calls in shared helper methods of the nested class ћ. Most helpers take
' their target as Object, cast it with DirectCast and forward to one member of a Windows Forms
' control, Process, DataTable, Encoding, String or the Visual Basic runtime. Callers go through
' these helpers to set control text, visibility, enabling, size and cursor, to read selections, to
' compare and join strings, to launch processes, to enumerate rows and to reset error state. The
' helpers keep no state of their own; the shared state they touch is the objects passed in and the
' Visual Basic Err object. Some calls must come in order: StartInfo fields before Start,
' WaitForInputIdle and WaitForExit after Start, MoveNext before Current, and a wait cursor before
' long work with a default cursor after it. A target of the wrong type fails with
' InvalidCastException, and a Nothing target fails with NullReferenceException when its member is
' used.
Partial Public Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    Partial Class ћ

        ''' <summary>
        ''' Resets the Visual Basic Err object, so Err.Number returns to 0 and Err.Description
        ''' becomes empty. Once an error has been handled, this stops later Err checks in the same
        ''' procedure from seeing it again.
        ''' </summary>
        Friend Shared Sub afig()
            Err.Clear()
        End Sub

        ''' <summary>
        ''' Disposes any IDisposable passed as Object. A Nothing target throws
        ''' NullReferenceException. A target that does not implement IDisposable throws
        ''' InvalidCastException, because DirectCast allows no conversion beyond the object's real
        ''' runtime type.
        ''' </summary>
        Friend Shared Sub aeyu(ByVal target As Object)
            DirectCast(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Sets the Text of a Label. DirectCast succeeds only for a Label or a class derived from
        ''' it, so passing a TextBox here throws InvalidCastException rather than setting its text.
        ''' </summary>
        Friend Shared Sub afxy(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Shows or hides any Control. Hiding a container also hides its children. A child reads
        ''' back Visible as False while its parent is hidden, even after its own flag was set to
        ''' True.
        ''' </summary>
        Friend Shared Sub afgf(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Reads RadioButton.Checked. Among automatic radio buttons that share one parent
        ''' container, at most one is checked at a time, so reading several of them in turn yields
        ''' at most one True.
        ''' </summary>
        Friend Shared Function aeyv(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Enables or disables any Control. A disabled control ignores mouse and keyboard input,
        ''' and a disabled container disables its children with it.
        ''' </summary>
        Friend Shared Sub afgg(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Enabled = value
        End Sub

        ''' <summary>
        ''' Casts to RadioButton, so a CheckBox fails here with InvalidCastException: CheckBox
        ''' derives from ButtonBase, not from RadioButton. Its state has to be read through afao or
        ''' afbf.
        ''' </summary>
        Friend Shared Function aeyw(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Setting Enabled to True on a control whose parent is disabled still leaves it unusable
        ''' until the parent is enabled as well.
        ''' </summary>
        Friend Shared Sub afgh(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Enabled = value
        End Sub

        ''' <summary>
        ''' Returns the named colour DarkGray. It is not a system colour, so it stays the same when
        ''' the Windows colour scheme changes.
        ''' </summary>
        Friend Shared Function afih() As System.Drawing.Color
            Return System.Drawing.Color.DarkGray
        End Function

        ''' <summary>
        ''' Returns SystemColors.ControlLight, which follows the current Windows colour scheme.
        ''' Together with afih, callers can choose between one colour that follows the theme and one
        ''' that stays fixed.
        ''' </summary>
        Friend Shared Function afii() As System.Drawing.Color
            Return System.Drawing.SystemColors.ControlLight
        End Function

        Friend Shared Function aeyx(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function aeyy(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Starts a process from a file or document path; a document opens in the program
        ''' associated with it. Process.Start can return Nothing when no new process is started, for
        ''' example when a running instance handles the request, so the result has to be checked
        ''' before use.
        ''' </summary>
        Friend Shared Function Ћ(ByVal fileName As String) As System.Diagnostics.Process
            Return System.Diagnostics.Process.Start(fileName)
        End Function

        Friend Shared Function aeyz(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Another Visible setter. Setting Visible to True on a form that is not yet shown displays
        ''' it modelessly, whereas on a child control it only matters once the parent is visible.
        ''' </summary>
        Friend Shared Sub afgi(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub afgj(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Sets a Control's Width in pixels while its Left edge stays where it is. For example,
        ''' Left 20 with Width set to 150 puts the right edge at 170. Anchoring or docking can
        ''' override the value on a later resize.
        ''' </summary>
        Friend Shared Sub aggl(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, System.Windows.Forms.Control).Width = value
        End Sub

        Friend Shared Sub aggm(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, System.Windows.Forms.Control).Width = value
        End Sub

        ''' <summary>
        ''' Returns ComboBox.SelectedIndex, which is -1 when nothing is selected. A caller that uses
        ''' the value as a list or array index has to handle -1 first, or the lookup is out of
        ''' range.
        ''' </summary>
        Friend Shared Function aeza(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        ''' <summary>
        ''' Sets the text of any ButtonBase, so Button, CheckBox and RadioButton all pass the cast.
        ''' An ampersand in the value marks the next character as an access key, unless UseMnemonic
        ''' is turned off.
        ''' </summary>
        Friend Shared Sub afxz(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub afgk(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub afya(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub afgl(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Function aezb(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        ''' <summary>
        ''' Returns the result of StrComp: -1, 0 or 1. When ignoreCase is True, CompareMethod.Text
        ''' is used and "abc" against "ABC" gives 0. When it is False, CompareMethod.Binary compares
        ''' character codes, so "a" (97) against "A" (65) gives 1. Callers test for 0 to mean equal.
        ''' </summary>
        Friend Shared Function agmy(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' StrComp treats a Nothing argument as an empty string, so agmz(Nothing, "", False)
        ''' returns 0. An instance call on Nothing, such as Nothing.Equals, would throw instead.
        ''' </summary>
        Friend Shared Function agmz(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' With CompareMethod.Text the ordering follows the sort rules of the current culture.
        ''' Results for accented or special letters can therefore differ between machines with
        ''' different regional settings, while Binary stays the same everywhere.
        ''' </summary>
        Friend Shared Function agna(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnb(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Shows a modal message box with text, caption, buttons and icon, and blocks until the
        ''' user answers. It returns the DialogResult of the pressed button, for example
        ''' DialogResult.Yes from a YesNo box.
        ''' </summary>
        Friend Shared Function agoe(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Function aezc(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub afgm(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub afgn(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub afgo(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Width setter; a value of 0 or less leaves the control with no visible area but does not
        ''' hide it, so Visible still reads True.
        ''' </summary>
        Friend Shared Sub aggn(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, System.Windows.Forms.Control).Width = value
        End Sub

        Friend Shared Sub aggo(ByVal target As Object, ByVal value As Integer)
            DirectCast(target, System.Windows.Forms.Control).Width = value
        End Sub

        ''' <summary>
        ''' SelectedIndex counts from 0 in the order of the Items collection. When the ComboBox is
        ''' sorted, index 0 is the first item alphabetically, not the first one added.
        ''' </summary>
        Friend Shared Function aezd(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function aeze(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub afyb(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Function aezf(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub afgp(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Function aezg(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Sub afgq(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Function aezh(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function aezi(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Sub afyc(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub afgr(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        Friend Shared Sub afyd(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.ButtonBase).Text = value
        End Sub

        Friend Shared Sub afgs(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Visible = value
        End Sub

        ''' <summary>
        ''' Returns the wait cursor. Once assigned to a control, it stays until a default cursor is
        ''' assigned back, so every path that sets it, error paths included, needs a matching reset
        ''' through a helper such as afik or afim.
        ''' </summary>
        Friend Shared Function afij() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.WaitCursor
        End Function

        ''' <summary>
        ''' Assigns a cursor to a Control. Cursor is an ambient property: child controls that have
        ''' no cursor of their own show the parent's cursor, while children that set their own keep
        ''' it.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        Friend Shared Sub afye(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Calls Control.Update, which repaints the invalidated parts at once instead of waiting
        ''' for the message loop. Without it, label text changed just before long blocking work
        ''' would not appear until the work finishes.
        ''' </summary>
        Friend Shared Sub aezj(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).Update()
        End Sub

        ''' <summary>
        ''' Returns Left, measured from the parent's client area. Read together with aezl, aezm and
        ''' aezn, it gives the control's bounds: Left 40 with Width 120 puts the right edge at 160,
        ''' and Top 30 with Height 25 puts the bottom at 55.
        ''' </summary>
        Friend Shared Function aezk(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Left
        End Function

        Friend Shared Function aezl(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Width
        End Function

        Friend Shared Function aezm(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Top
        End Function

        Friend Shared Function aezn(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Height
        End Function

        Friend Shared Function aezo(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function aezp(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function aezq(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        ''' <summary>
        ''' Joins two strings with &amp;, which treats Nothing as empty, so agkk("ab", Nothing)
        ''' returns "ab" without error.
        ''' </summary>
        Friend Shared Function agkk(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Returns the StartInfo of a Process. FileName and Arguments must be set through afyf and
        ''' afyg before aezt calls Start; changes made after Start do not affect the running
        ''' process.
        ''' </summary>
        Friend Shared Function aezr(ByVal target As Object) As System.Diagnostics.ProcessStartInfo
            Return DirectCast(target, System.Diagnostics.Process).StartInfo
        End Function

        Friend Shared Function agkl(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        Friend Shared Sub afyf(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Diagnostics.ProcessStartInfo).FileName = value
        End Sub

        ''' <summary>
        ''' CStr of an Integer gives its decimal digits, with a leading minus for negative values
        ''' and no group separators. For example, 1500 gives "1500" and -7 gives "-7".
        ''' </summary>
        Friend Shared Function agou(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agov(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Joins three strings with &amp;. A Nothing in any position adds nothing, so agln("a",
        ''' Nothing, "c") gives "ac".
        ''' </summary>
        Friend Shared Function agln(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function aezs(ByVal target As Object) As System.Diagnostics.ProcessStartInfo
            Return DirectCast(target, System.Diagnostics.Process).StartInfo
        End Function

        ''' <summary>
        ''' Concatenates an array of strings in order, with Nothing elements counting as empty. A
        ''' Nothing array, however, makes String.Concat throw ArgumentNullException.
        ''' </summary>
        Friend Shared Function Ћ(ByVal parts() As String) As String
            Return String.Concat(parts)
        End Function

        ''' <summary>
        ''' Sets the whole command line as one string. A value containing spaces must be wrapped in
        ''' double quotes by the caller, or the started program receives it as several arguments.
        ''' </summary>
        Friend Shared Sub afyg(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Diagnostics.ProcessStartInfo).Arguments = value
        End Sub

        ''' <summary>
        ''' Starts the process described by StartInfo and returns True when a new process was
        ''' started. It throws if FileName is empty or the file cannot be found.
        ''' </summary>
        Friend Shared Function aezt(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Diagnostics.Process).Start()
        End Function

        ''' <summary>
        ''' Waits until the started process's message loop is idle, which means its window can
        ''' accept input. It must follow Start, and it throws InvalidOperationException for a
        ''' process that has no graphical interface.
        ''' </summary>
        Friend Shared Function aezu(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Diagnostics.Process).WaitForInputIdle()
        End Function

        Friend Shared Sub afyh(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Returns the default arrow cursor. Assigning it through agpm undoes an earlier wait
        ''' cursor on the same control.
        ''' </summary>
        Friend Shared Function afik() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function

        Friend Shared Sub agpm(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Blocks the calling thread until the process exits, with no timeout. Called on the UI
        ''' thread, it keeps the form from repainting or responding until then, so any text meant to
        ''' show during the wait has to be painted first with Update.
        ''' </summary>
        Friend Shared Sub aezv(ByVal target As Object)
            DirectCast(target, System.Diagnostics.Process).WaitForExit()
        End Sub

        ''' <summary>
        ''' Disposes the Process and releases its handle. Details such as its exit code cannot be
        ''' read afterwards, so this call belongs after WaitForExit and after any such reads.
        ''' </summary>
        Friend Shared Sub aezw(ByVal target As Object)
            DirectCast(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Copies an exception into the Visual Basic Err object, so that Err.Number and
        ''' Err.Description describe it. The Err.Clear helpers such as afil reset that state again
        ''' once the error has been dealt with.
        ''' </summary>
        Friend Shared Sub agmh(ByVal ex As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub

        Friend Shared Sub afil()
            Err.Clear()
        End Sub

        Friend Shared Sub afyi(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function afim() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function

        Friend Shared Sub agpn(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        Friend Shared Function afin() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.WaitCursor
        End Function

        Friend Shared Sub agpo(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        Friend Shared Sub afyj(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Same Update call as aezj. A label change made through afyj only shows during blocking
        ''' work if Update runs on that label or on its container afterwards.
        ''' </summary>
        Friend Shared Sub aezx(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).Update()
        End Sub

        Friend Shared Function afio() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function

        Friend Shared Sub agpp(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Returns -1 when no item is selected, for example after the Items list has been cleared,
        ''' so index-based lookups must check it first.
        ''' </summary>
        Friend Shared Function aezy(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function agkm(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Shows a Form modally with the given owner, blocks until it closes, and returns its
        ''' DialogResult. A form closed after ShowDialog is hidden but not disposed, so the caller
        ''' still has to dispose it, for example through aeyu.
        ''' </summary>
        Friend Shared Function agpf(ByVal target As Object, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return DirectCast(target, System.Windows.Forms.Form).ShowDialog(owner)
        End Function

        Friend Shared Sub afyk(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function aezz(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        ''' <summary>
        ''' Joins three strings; for example, "Rows", ": ", "12" gives "Rows: 12". Integer parts
        ''' must first become strings through the CStr helpers such as agou.
        ''' </summary>
        Friend Shared Function aglo(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afaa(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglp(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afab(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglq(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afac(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglr(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afad(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function agls(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afae(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglt(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afaf(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglu(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afag(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglv(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afah(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglw(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afai(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglx(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afaj(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function agly(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afak(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        Friend Shared Function aglz(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afal(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        ''' <summary>
        ''' Two-part join. Using &amp; instead of + keeps an Integer operand from turning the
        ''' expression into arithmetic, because &amp; always converts both sides to strings.
        ''' </summary>
        Friend Shared Function agkn(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Replaces every occurrence of oldValue in a string passed as Object; for example, "1,234"
        ''' with "," replaced by "" gives "1234". An empty oldValue throws ArgumentException, and a
        ''' Nothing newValue deletes the matches.
        ''' </summary>
        Friend Shared Function Ћ(ByVal target As Object, ByVal oldValue As String, ByVal newValue As String) As String
            Return DirectCast(target, String).Replace(oldValue, newValue)
        End Function

        ''' <summary>
        ''' CInt parses a String using the current culture and rounds fractions to the nearest even
        ''' number, so "2.5" gives 2 and "3.5" gives 4. Non-numeric text throws
        ''' InvalidCastException, and values outside the Integer range throw OverflowException.
        ''' </summary>
        Friend Shared Function agpj(ByVal value As String) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function afam(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function afan(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function agnc(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnd(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agne(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnf(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agng(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnh(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agni(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Sub afyl(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afym(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyn(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function agnj(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Shows a message box with only an OK button, no caption and no icon. The returned
        ''' DialogResult therefore carries no user choice worth testing.
        ''' </summary>
        Friend Shared Function agpk(ByVal text As String) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text)
        End Function

        ''' <summary>
        ''' Calls Split. A limit of -1 returns every piece; a positive limit stops splitting early,
        ''' so the last element holds the rest: "a;b;c" split on ";" with limit 2 gives {"a",
        ''' "b;c"}. An empty expression gives a one-element array holding "".
        ''' </summary>
        Friend Shared Function agpd(ByVal expression As String, ByVal delimiter As String, ByVal limit As Integer, ByVal compare As CompareMethod) As String()
            Return Split(expression, delimiter, limit, compare)
        End Function

        Friend Shared Sub afyo(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyp(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Reads CheckBox.Checked. On a three-state box the Indeterminate state also reads True, so
        ''' a caller that needs the third state must read CheckState instead.
        ''' </summary>
        Friend Shared Function afao(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Function afap(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.Label).Text
        End Function

        ''' <summary>
        ''' Same Replace as the Ћ overload with three arguments. Matching is case-sensitive, so
        ''' replacing "x" leaves "X" in place.
        ''' </summary>
        Friend Shared Function agpu(ByVal target As Object, ByVal oldValue As String, ByVal newValue As String) As String
            Return DirectCast(target, String).Replace(oldValue, newValue)
        End Function

        Friend Shared Sub afyq(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyr(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afys(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyt(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyu(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyv(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyw(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyx(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyy(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afyz(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afza(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afzb(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' ComboBox.SelectedIndex again. Items added at run time shift the indexes of the items
        ''' after them, so a stored index is only valid for the list as it was when it was read.
        ''' </summary>
        Friend Shared Function afaq(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function agnk(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnl(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnm(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnn(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agno(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnp(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnq(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnr(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agns(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Reads the text of any ButtonBase exactly as stored, including an access-key ampersand. A
        ''' StrComp test against that text must include the ampersand, because "&amp;Save" does not
        ''' equal "Save".
        ''' </summary>
        Friend Shared Function afar(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.ButtonBase).Text
        End Function

        Friend Shared Function agnt(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function afas(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.ButtonBase).Text
        End Function

        Friend Shared Function agnu(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function afat(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function afau(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.RadioButton).Checked
        End Function

        Friend Shared Function afav(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function afaw(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        ''' <summary>
        ''' ComboBox.Text returns what the edit box shows. In DropDown style the user can type text
        ''' that matches no item, leaving SelectedIndex at -1, so Text and SelectedIndex can
        ''' disagree.
        ''' </summary>
        Friend Shared Function afax(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.ComboBox).Text
        End Function

        Friend Shared Function agow(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Joins four strings; Nothing parts count as empty, so Ћ("a", "b", Nothing, "d") returns
        ''' "abd".
        ''' </summary>
        Friend Shared Function Ћ(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
            Return first & second & third & fourth
        End Function

        Friend Shared Sub afzc(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Returns the live Rows collection of a DataTable. Adding or removing rows through it
        ''' changes the table itself.
        ''' </summary>
        Friend Shared Function afay(ByVal target As Object) As System.Data.DataRowCollection
            Return DirectCast(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' Gets an enumerator over the rows. afbd (MoveNext) must return True before afba (Current)
        ''' is read, and Current is invalid before the first MoveNext and after MoveNext returns
        ''' False. Removing a row from the same collection during the loop makes the next MoveNext
        ''' throw InvalidOperationException.
        ''' </summary>
        Friend Shared Function afaz(ByVal target As Object) As System.Collections.IEnumerator
            Return DirectCast(target, System.Data.DataRowCollection).GetEnumerator()
        End Function

        Friend Shared Function afba(ByVal target As Object) As Object
            Return DirectCast(target, System.Collections.IEnumerator).Current
        End Function

        ''' <summary>
        ''' Looks up a column by name in a DataRow. An unknown name throws ArgumentException, and a
        ''' null field returns DBNull.Value, not Nothing.
        ''' </summary>
        Friend Shared Function afzd(ByVal target As Object, ByVal columnName As String) As Object
            Return DirectCast(target, System.Data.DataRow).Item(columnName)
        End Function

        ''' <summary>
        ''' CInt of an Object. DBNull.Value throws InvalidCastException and Nothing gives 0. A
        ''' Double is rounded half to even, so 7.5 gives 8 and 6.5 gives 6.
        ''' </summary>
        Friend Shared Function afbb(ByVal value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function afze(ByVal target As Object, ByVal columnName As String) As Object
            Return DirectCast(target, System.Data.DataRow).Item(columnName)
        End Function

        ''' <summary>
        ''' CStr of an Object returns Nothing for Nothing but throws InvalidCastException for
        ''' DBNull.Value, so a null database field has to be checked before it reaches this helper.
        ''' </summary>
        Friend Shared Function afbc(ByVal value As Object) As String
            Return CStr(value)
        End Function

        Friend Shared Function afbd(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Collections.IEnumerator).MoveNext()
        End Function

        ''' <summary>
        ''' Disposes the object passed in, for example an enumerator. DirectCast to IDisposable
        ''' throws InvalidCastException if that object does not implement the interface.
        ''' </summary>
        Friend Shared Sub afbe(ByVal target As Object)
            DirectCast(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Enabled setter. Disabling the control that currently has focus moves focus to the next
        ''' control in tab order.
        ''' </summary>
        Friend Shared Sub afgt(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Enabled = value
        End Sub

        Friend Shared Sub afgu(ByVal target As Object, ByVal value As Boolean)
            DirectCast(target, System.Windows.Forms.Control).Enabled = value
        End Sub

        Friend Shared Function agma(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function agpe(ByVal expression As String, ByVal delimiter As String, ByVal limit As Integer, ByVal compare As CompareMethod) As String()
            Return Split(expression, delimiter, limit, compare)
        End Function

        ''' <summary>
        ''' Gets an Encoding by name, such as "utf-8". An unrecognised name throws
        ''' ArgumentException. The result is the target that afzf and the GetString helpers expect.
        ''' </summary>
        Friend Shared Function agpl(ByVal name As String) As System.Text.Encoding
            Return System.Text.Encoding.GetEncoding(name)
        End Function

        ''' <summary>
        ''' Encodes a string into bytes. With a single-byte code page, characters the page cannot
        ''' hold are replaced with a fallback byte, so the bytes may not decode back to the same
        ''' text.
        ''' </summary>
        Friend Shared Function afzf(ByVal target As Object, ByVal value As String) As Byte()
            Return DirectCast(target, System.Text.Encoding).GetBytes(value)
        End Function

        ''' <summary>
        ''' Decodes count bytes starting at index, and index plus count must not exceed the array
        ''' length. For a 10-byte array, index 4 with count 6 works, but count 7 throws
        ''' ArgumentOutOfRangeException. Cutting a multi-byte character in the middle yields
        ''' replacement characters.
        ''' </summary>
        Friend Shared Function Ћ(ByVal target As Object, ByVal bytes() As Byte, ByVal index As Integer, ByVal count As Integer) As String
            Return DirectCast(target, System.Text.Encoding).GetString(bytes, index, count)
        End Function

        Friend Shared Function agpv(ByVal target As Object, ByVal bytes() As Byte, ByVal index As Integer, ByVal count As Integer) As String
            Return DirectCast(target, System.Text.Encoding).GetString(bytes, index, count)
        End Function

        ''' <summary>
        ''' EndsWith with one argument compares using the current culture, not ordinally. A Nothing
        ''' value throws ArgumentNullException, and "" matches any string.
        ''' </summary>
        Friend Shared Function afzg(ByVal target As Object, ByVal value As String) As Boolean
            Return DirectCast(target, String).EndsWith(value)
        End Function

        Friend Shared Function agpw(ByVal target As Object, ByVal bytes() As Byte, ByVal index As Integer, ByVal count As Integer) As String
            Return DirectCast(target, System.Text.Encoding).GetString(bytes, index, count)
        End Function

        Friend Shared Function agnv(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnw(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnx(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agny(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agnz(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agoa(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        Friend Shared Function agob(ByVal first As String, ByVal second As String, ByVal ignoreCase As Boolean) As Integer
            Return StrComp(first, second, If(ignoreCase, CompareMethod.Text, CompareMethod.Binary))
        End Function

        ''' <summary>
        ''' Reads CheckBox.Checked like afao. Changing Checked from code raises CheckedChanged, so
        ''' reading it here never triggers handlers, but setting it elsewhere does.
        ''' </summary>
        Friend Shared Function afbf(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.CheckBox).Checked
        End Function

        Friend Shared Sub afzh(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afzi(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function afbg(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.ComboBox).Text
        End Function

        Friend Shared Function agpg(ByVal target As Object, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return DirectCast(target, System.Windows.Forms.Form).ShowDialog(owner)
        End Function

        Friend Shared Function afbh(ByVal value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function agox(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agko(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' DataTable.Select returns an array of the rows matching the filter, or an empty array
        ''' when none match. Single quotes inside a string literal in the filter must be doubled;
        ''' otherwise the expression is malformed and Select throws.
        ''' </summary>
        Friend Shared Function afzj(ByVal target As Object, ByVal filterExpression As String) As System.Data.DataRow()
            Return DirectCast(target, System.Data.DataTable).Select(filterExpression)
        End Function

        Friend Shared Function afbi(ByVal target As Object) As String
            Return DirectCast(target, System.Windows.Forms.ComboBox).Text
        End Function

        Friend Shared Function agph(ByVal target As Object, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return DirectCast(target, System.Windows.Forms.Form).ShowDialog(owner)
        End Function

        ''' <summary>
        ''' Focus returns False when the control cannot take focus, for example while it is hidden
        ''' or disabled, so any Visible and Enabled changes through the helpers above must come
        ''' first.
        ''' </summary>
        Friend Shared Function afbj(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Windows.Forms.Control).Focus()
        End Function

        Friend Shared Function agof(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Function agog(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Shows a message box with a chosen default button. For example,
        ''' MessageBoxDefaultButton.Button2 on a YesNo box makes Enter press No.
        ''' </summary>
        Friend Shared Function agoi(ByVal text As String, ByVal caption As String, ByVal buttons As System.Windows.Forms.MessageBoxButtons, ByVal icon As System.Windows.Forms.MessageBoxIcon, ByVal defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Friend Shared Function afbk(ByVal value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function agoy(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agkp(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' Select returns rows in the order they appear in the table, because no sort argument is
        ''' passed. The array is a separate snapshot, so removing those rows afterwards does not
        ''' disturb it.
        ''' </summary>
        Friend Shared Function afzk(ByVal target As Object, ByVal filterExpression As String) As System.Data.DataRow()
            Return DirectCast(target, System.Data.DataTable).Select(filterExpression)
        End Function

        Friend Shared Function afbl(ByVal target As Object) As System.Data.DataRowCollection
            Return DirectCast(target, System.Data.DataTable).Rows
        End Function

        ''' <summary>
        ''' DataRowCollection.Remove takes the row out of the table at once rather than marking it
        ''' Deleted, so the table keeps no deleted row for it. Removing rows that came from a Select
        ''' array is fine, while removing rows during an enumeration of the same Rows collection is
        ''' not.
        ''' </summary>
        Friend Shared Sub Ћ(ByVal target As Object, ByVal row As System.Data.DataRow)
            DirectCast(target, System.Data.DataRowCollection).Remove(row)
        End Sub

        Friend Shared Function agpi(ByVal target As Object, ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
            Return DirectCast(target, System.Windows.Forms.Form).ShowDialog(owner)
        End Function

        Friend Shared Function afzl(ByVal target As Object, ByVal columnName As String) As Object
            Return DirectCast(target, System.Data.DataRow).Item(columnName)
        End Function

        Friend Shared Function afbm(ByVal value As Object) As String
            Return CStr(value)
        End Function

        ''' <summary>
        ''' Sets TextBox.Text, which raises TextChanged, so any handler attached to that box runs
        ''' during the assignment.
        ''' </summary>
        Friend Shared Sub afzm(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.TextBox).Text = value
        End Sub

        Friend Shared Function agmb(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function agoz(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agmc(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function agpa(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agmd(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        ''' <summary>
        ''' Wait cursor again. Until a helper such as afiq resets it, the pointer stays busy over
        ''' the control even after the work finishes.
        ''' </summary>
        Friend Shared Function afip() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.WaitCursor
        End Function

        Friend Shared Sub agpq(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        Friend Shared Sub afzn(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Sub afbn(ByVal target As Object)
            DirectCast(target, System.Windows.Forms.Control).Update()
        End Sub

        ''' <summary>
        ''' Left, Width, Top and Height read together locate a control within its parent. For
        ''' example, Top 100 plus Height 30 gives 130, a point just below the control.
        ''' </summary>
        Friend Shared Function afbo(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Left
        End Function

        Friend Shared Function afbp(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Width
        End Function

        Friend Shared Function afbq(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Top
        End Function

        Friend Shared Function afbr(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.Control).Height
        End Function

        Friend Shared Function afbs(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function afbt(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function afbu(ByVal target As Object) As Integer
            Return DirectCast(target, System.Windows.Forms.ComboBox).SelectedIndex
        End Function

        Friend Shared Function agkq(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        ''' <summary>
        ''' StartInfo of a second Process. As with aezr, it must be configured through afzo and afzp
        ''' before afbx starts the process.
        ''' </summary>
        Friend Shared Function afbv(ByVal target As Object) As System.Diagnostics.ProcessStartInfo
            Return DirectCast(target, System.Diagnostics.Process).StartInfo
        End Function

        Friend Shared Function agkr(ByVal first As String, ByVal second As String) As String
            Return first & second
        End Function

        Friend Shared Sub afzo(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Diagnostics.ProcessStartInfo).FileName = value
        End Sub

        Friend Shared Function agpb(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agpc(ByVal value As Integer) As String
            Return CStr(value)
        End Function

        Friend Shared Function agme(ByVal first As String, ByVal second As String, ByVal third As String) As String
            Return first & second & third
        End Function

        Friend Shared Function afbw(ByVal target As Object) As System.Diagnostics.ProcessStartInfo
            Return DirectCast(target, System.Diagnostics.Process).StartInfo
        End Function

        ''' <summary>
        ''' Concatenates an array of parts like the Ћ overload above. An empty array returns "",
        ''' while a Nothing array throws ArgumentNullException.
        ''' </summary>
        Friend Shared Function agpt(ByVal parts() As String) As String
            Return String.Concat(parts)
        End Function

        Friend Shared Sub afzp(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Diagnostics.ProcessStartInfo).Arguments = value
        End Sub

        ''' <summary>
        ''' Starts the configured process. A True result means a new process was started; afby and
        ''' afbz are only meaningful after this returns.
        ''' </summary>
        Friend Shared Function afbx(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Diagnostics.Process).Start()
        End Function

        ''' <summary>
        ''' Waits for the process to become ready for input; this throws for a process without a
        ''' message loop, such as a console program.
        ''' </summary>
        Friend Shared Function afby(ByVal target As Object) As Boolean
            Return DirectCast(target, System.Diagnostics.Process).WaitForInputIdle()
        End Function

        Friend Shared Sub afzq(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        Friend Shared Function afiq() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function

        Friend Shared Sub agpr(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Waits without a limit for the process to end. The calling thread stays blocked, so the
        ''' cursor set through agpq remains visible but the form does not repaint.
        ''' </summary>
        Friend Shared Sub afbz(ByVal target As Object)
            DirectCast(target, System.Diagnostics.Process).WaitForExit()
        End Sub

        ''' <summary>
        ''' Releases the process handle once the wait is over. After this, the Process object can no
        ''' longer report the exit state.
        ''' </summary>
        Friend Shared Sub afca(ByVal target As Object)
            DirectCast(target, System.IDisposable).Dispose()
        End Sub

        ''' <summary>
        ''' Records an exception in the Err object, so code that tests Err.Number sees a non-zero
        ''' value until afir clears it.
        ''' </summary>
        Friend Shared Sub agmi(ByVal ex As System.Exception)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
        End Sub

        ''' <summary>
        ''' Clears the Err object. Err.Number becomes 0, so later checks do not report an error that
        ''' was already handled.
        ''' </summary>
        Friend Shared Sub afir()
            Err.Clear()
        End Sub

        Friend Shared Sub afzr(ByVal target As Object, ByVal value As String)
            DirectCast(target, System.Windows.Forms.Label).Text = value
        End Sub

        ''' <summary>
        ''' Default cursor. agps assigns it back to restore the normal pointer after a wait cursor.
        ''' </summary>
        Friend Shared Function afis() As System.Windows.Forms.Cursor
            Return System.Windows.Forms.Cursors.Default
        End Function

        Friend Shared Sub agps(ByVal target As Object, ByVal value As System.Windows.Forms.Cursor)
            DirectCast(target, System.Windows.Forms.Control).Cursor = value
        End Sub

        ''' <summary>
        ''' Dispose helper that receives the form and the disposing flag. When disposing is True and
        ''' the form's alj is set, alj is passed to the one-argument Ћ first; the two-argument Ћ
        ''' then always receives the same form and flag.
        ''' </summary>
        Friend Shared Sub afgv(ByVal form As Object, ByVal disposing As Boolean)
            ' The Finally block makes the second call run even when the first step throws, so that
            ' step cannot stop the rest of the disposal from happening.
            Try
                ' AndAlso skips reading alj entirely when disposing is False, and the IsNot
                ' Nothing test keeps Nothing from being passed on.
                If disposing AndAlso DirectCast(form, FormRewriteCard).alj IsNot Nothing Then
                    Ћ(DirectCast(form, FormRewriteCard).alj)
                End If
            Finally
                Ћ(form, disposing)
            End Try
        End Sub

    End Class
End Class
