Imports System.IO
Imports System.Reflection

''' <summary>
''' The device jobs of ValdaVik against the device stand-ins (stubs/Devices): the rewrite card's
''' test print through W.AbsControl and the card reader/writer stand-in, its opening from FormMain,
''' and the cash drawer's settings screen.
''' </summary>
Public Class DeviceTests
    Implements IClassFixture(Of SqlServerFixture)

    Private ReadOnly cardDir As String = Path.Combine(Path.GetTempPath(), "abs1231-" & Guid.NewGuid().ToString("N"))

    Public Sub New(server As SqlServerFixture)
        ' The card stand-in keeps its card in this folder.
        Directory.CreateDirectory(cardDir)
        Environment.SetEnvironmentVariable("ABS1231_DIR", cardDir)
    End Sub

    <Fact>
    Public Sub RewriteCard_TestPrint_WritesThePreviewAndReadsTheCardBack()
        Dim readBack As String = Nothing
        Using form As New ValdaVik.FormRewriteCard, driver As New DeviceDriver
            driver.On(Of ValdaVik.DialogRewriteTestPrint)(
                Sub(dialog)
                    ' Print: the card is read (blank), written and printed, then put out.
                    Press(dialog, "btn_print")
                    ' Print again: the written card is read back and, not being a blank card, put out unprinted.
                    Press(dialog, "btn_print")
                    readBack = Field(Of Label)(dialog, "lbl_mag_read").Text
                    Press(dialog, "btn_close")
                End Sub)
            ' The screen's Load stops at its hidden corner query (next test), so its white-card test print
            ' button is pressed as its handler, with the reader's port the screen would have read. With no
            ' port chosen it only says so.
            Dim portNo As PropertyInfo = form.GetType().GetProperty("PortNo", BindingFlags.Instance Or BindingFlags.NonPublic)
            portNo.SetValue(form, "")
            Invoke(form, "btn_prt_test_white_Click", form, EventArgs.Empty)
            Assert.Equal(1, driver.Boxes)
            portNo.SetValue(form, "COM3")
            Invoke(form, "btn_prt_test_white_Click", form, EventArgs.Empty)
            Assert.Equal(1, driver.Boxes)
        End Using
        ' The magnetic track holds the test text; the second read brought it back.
        Assert.Equal("ABS-V31 テスト印字", System.Text.Encoding.GetEncoding("shift_jis").GetString(File.ReadAllBytes(Path.Combine(cardDir, "ABS1231.card"))).Trim())
        Assert.StartsWith("ABS-V31", readBack)
        ' The 13 preview lines went to the card's surface, one print call each.
        Assert.Equal(13, File.ReadAllLines(Path.Combine(cardDir, "ABS1231.print")).Length)
        Assert.Contains("CRWLDischargeCard", File.ReadAllText(Path.Combine(cardDir, "ABS1231.log")))
    End Sub

    <Fact>
    Public Sub RewriteCleaning_PutsOutACardLeftInTheReader_AndFreesCloseAfterAFailure()
        ' The reader is opened with the rewrite card screen's port, and a card is read and left in it.
        Dim abs As Type = GetType(ValdaVik.FormRewriteCard).Assembly.GetType("W.AbsControl")
        Using form As New ValdaVik.FormRewriteCard
            Invoke(form, "SetParaPrintTest", "COM3")
        End Using
        abs.GetMethod("setInitReWriteABS").Invoke(Nothing, {56S})
        abs.GetMethod("setCardInReWriteABS").Invoke(Nothing, {""})
        Using dialog As New ValdaVik.DialogRewriteCleaning, driver As New DeviceDriver
            dialog.Show()
            Press(dialog, "btn_cleaning")
            ' The card was put out before the cleaning began.
            Dim log As String = File.ReadAllText(Path.Combine(cardDir, "ABS1231.log"))
            Assert.InRange(log.IndexOf("CRWLDischargeCard"), log.IndexOf("card read"), log.IndexOf("CRWLCleaning"))
            ' The reader drops out while a second cleaning waits for its card: the failure is told and Close works again.
            Dim close As Button = Field(Of Button)(dialog, "btn_close")
            AddHandler close.EnabledChanged, Sub() If Not close.Enabled Then abs.GetMethod("CRWTerminate").Invoke(Nothing, Nothing)
            Press(dialog, "btn_cleaning")
            Assert.Equal(1, driver.Boxes)
            Assert.True(close.Enabled)
            Press(dialog, "btn_close")
        End Using
    End Sub

    <Fact>
    Public Sub RewriteCard_Open_StopsAtItsHiddenCornerQuery()
        Using form As New ValdaVik.FormRewriteCard, driver As New DeviceDriver
            driver.On(Of ValdaVik.FormRewriteCard)(Sub(f) f.Close())
            form.ShowDialog()
            ' Load's Init reads the corner table, whose name is hidden (DbInfo.TableCorner, W.ad); the
            ' read fails there and Init has no handler for it.
            Dim failure As Exception = Assert.Single(driver.Errors)
            Assert.Contains("Init", failure.StackTrace)
            Assert.Equal(0, driver.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub RewriteCard_FromFormMain_StopsAtItsHiddenPrinterKey()
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.RunHandler(main, "btn_rewrite_card_Click")
            ' The printer's registry key and value are named by hidden text, so no printer is found:
            ' the handler says so and leaves the screen unopened.
            Assert.Empty(d.Errors)
            Assert.StartsWith("MessageBoxForm", d.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub CashDrawer_SavesTheDrawerInUse_AfterACancelledConfirmation()
        Sql("DELETE FROM TBL_MASTER")
        Sql("INSERT INTO TBL_MASTER (f_marbnum, f_marval, f_note) VALUES (4, '0', '')")
        Dim shownUnused As Boolean
        Dim port As String = Nothing
        Dim results As New List(Of DialogResult)
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormCashDrawer)(Sub(f)
                                                  shownUnused = Field(Of RadioButton)(f, "rbtn_not_use").Checked
                                                  port = Field(Of Label)(f, "lbl_port_no").Text
                                                  Field(Of RadioButton)(f, "rbtn_use").Checked = True
                                                  Field(Of RadioButton)(f, "rbtn_pc415").Checked = True
                                                  ' Cancel at the confirmation keeps the screen open and saves nothing.
                                                  d.Answers.Enqueue(DialogResult.Cancel)
                                                  Press(f, "btn_ok")
                                                  results.Add(f.DialogResult)
                                                  d.Answers.Enqueue(DialogResult.OK)
                                                  Press(f, "btn_ok")
                                                  results.Add(f.DialogResult)
                                              End Sub)
            d.RunHandler(main, "btn_etc8_Click")
            Assert.Empty(d.Errors)
        End Using
        Assert.True(shownUnused)
        Assert.Equal("未選択", port)
        Assert.Equal({DialogResult.None, DialogResult.OK}, results.ToArray())
        ' The screen added its drawer-type column; with no port chosen the note stays empty.
        Assert.Equal({"1||1"}, RowTexts("SELECT f_marval, f_note, codename FROM TBL_MASTER WHERE f_marbnum = 4"))
    End Sub

    ''' <summary>A designer control (WithEvents: a property) or field by name.</summary>
    Private Shared Function Field(Of T)(target As Object, name As String) As T
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p As PropertyInfo = target.GetType().GetProperty(name, flags)
        Return CType(If(p IsNot Nothing, p.GetValue(target), target.GetType().GetField(name, flags).GetValue(target)), T)
    End Function

    Private Shared Sub Press(target As Object, name As String)
        Field(Of Button)(target, name).PerformClick()
    End Sub

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Runs the action for each modal form of a registered type when it shows; closes every other
    ''' modal form (the message boxes) and counts them; keeps the exceptions that reach the message loop.
    ''' </summary>
    Private NotInheritable Class DeviceDriver
        Implements IDisposable

        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 100}
        Private ReadOnly actions As New Dictionary(Of Type, Action(Of Form))
        Private ReadOnly seen As New List(Of Form)
        Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()

        Public Property Boxes As Integer

        ''' <summary>Exceptions the code let through to the message loop.</summary>
        Public ReadOnly Property Errors As New List(Of Exception)

        Public Sub New()
            AddHandler timer.Tick, AddressOf OnTick
            AddHandler Application.ThreadException, AddressOf OnThreadException
            timer.Start()
        End Sub

        Private Sub OnThreadException(sender As Object, e As System.Threading.ThreadExceptionEventArgs)
            Errors.Add(e.Exception)
        End Sub

        Public Sub [On](Of T As Form)(act As Action(Of T))
            actions(GetType(T)) = Sub(f) act(DirectCast(f, T))
        End Sub

        Private Sub OnTick(sender As Object, e As EventArgs)
            ' Only the topmost modal form is driven, so a screen is driven after its Load and its
            ' message boxes. A screen whose Load failed may stay hidden in its modal loop: registered
            ' screens are driven all the same, and after 30 seconds every modal form is closed, so that
            ' no test hangs.
            Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso (x.Visible OrElse actions.ContainsKey(x.GetType()) OrElse clock.Elapsed.TotalSeconds > 30) AndAlso Not seen.Contains(x))
            If f Is Nothing Then Return
            seen.Add(f)
            Dim act As Action(Of Form) = Nothing
            If actions.TryGetValue(f.GetType(), act) Then
                act(f)
            Else
                Boxes += 1
                f.Close()
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler Application.ThreadException, AddressOf OnThreadException
            timer.Dispose()
        End Sub
    End Class
End Class
