Imports System.IO
Imports System.Reflection

''' <summary>
''' The device jobs of ValdaVik against the device stand-ins (stubs/Devices): the rewrite card's
''' test print through W.AbsControl and the card reader/writer stand-in, and the cash drawer's
''' settings screen.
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
            ' button is pressed as its handler, with the reader's port the screen would have read.
            form.GetType().GetProperty("PortNo", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, "COM3")
            Invoke(form, "btn_prt_test_white_Click", form, EventArgs.Empty)
            Assert.Equal(0, driver.Boxes)
        End Using
        ' The magnetic track holds the test text; the second read brought it back.
        Assert.Equal("ABS-V31 テスト印字", System.Text.Encoding.GetEncoding("shift_jis").GetString(File.ReadAllBytes(Path.Combine(cardDir, "ABS1231.card"))).Trim())
        Assert.StartsWith("ABS-V31", readBack)
        ' The 13 preview lines went to the card's surface, one print call each.
        Assert.Equal(13, File.ReadAllLines(Path.Combine(cardDir, "ABS1231.print")).Length)
        Assert.Contains("CRWLDischargeCard", File.ReadAllText(Path.Combine(cardDir, "ABS1231.log")))
    End Sub

    <Fact>
    Public Sub RewriteCard_Open_StopsAtItsHiddenCornerQuery()
        Using form As New ValdaVik.FormRewriteCard, driver As New DeviceDriver
            driver.On(Of ValdaVik.FormRewriteCard)(Sub(f) f.Close())
            form.ShowDialog()
            ' Load's Init reads the corner table with SQL from the hidden strings (sqls.SELECT_FROM &
            ' DbInfo.TableCorner, W.ap); the read fails there and Init has no handler for it.
            Dim failure As Exception = Assert.Single(driver.Errors)
            Assert.Contains("Init", failure.StackTrace)
            Assert.Equal(0, driver.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub CashDrawer_Open_ShowsTheDbErrorAtItsHiddenMasterTable()
        Using form As New ValdaVik.FormCashDrawer, driver As New DeviceDriver
            driver.On(Of ValdaVik.FormCashDrawer)(Sub(f) f.Close())
            form.ShowDialog()
            ' load_data's SQL names its tables through the hidden strings (DB.TBL_MASTER, TBLFLD, W.ap):
            ' its catch shows the database's message, then set_form_value finds no settings row.
            Assert.Equal(1, driver.Boxes)
            Assert.IsType(Of NullReferenceException)(Assert.Single(driver.Errors))
        End Using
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
