Imports C1.Win.C1FlexGrid
Imports ValdaVik

''' <summary>
''' The fee master, fee sets, diagnosis names, accounting and record print settings,
''' each opened from its FormMain screen the way the button handler opens it, against the SQL stand-in.
''' </summary>
Public Class FeeMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Asking for the SqlServerFixture through IClassFixture makes xUnit build one fixture and
    ''' share it across this class's tests, passing it to each new instance. The body is empty and
    ''' the parameter goes unused; the constructor exists only so xUnit supplies the fixture.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
    End Sub

    ''' <summary>
    ''' Takes the first column of each result row as text. A NULL in that column would make CStr
    ''' throw, so every query passed here must select a non-null value first; the tests order their
    ''' SELECTs so the array order can be compared directly.
    ''' </summary>
    Private Shared Function Column(sql As String) As String()
        Return Rows(sql).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Counts only the data rows by subtracting the grid's fixed header rows. For example, a grid
    ''' with 3 rows of which 1 is fixed gives 2, and a grid holding only its header gives 0.
    ''' </summary>
    Private Shared Function GridRows(grid As C1FlexGrid) As Integer
        Return grid.Rows.Count - grid.Rows.Fixed
    End Function

    <Fact>
    Public Sub SpecEtc_CreditCards_AddDeleteAndSave()
        ' Both tables are emptied first so the seeded VISA (seq 1) and JCB (seq 2) are the only
        ' cards, with card info turned off (0) at the start.
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING; DELETE FROM MST_CREDITCARD")
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, use_creditcard_info) VALUES (1, 0)")
        Sql("INSERT INTO MST_CREDITCARD (credit_card_name, is_visible, seq) VALUES ('VISA', 1, 1), ('JCB', 1, 2)")
        Dim listed As Integer
        Using form As New FormSpecEtc, boxes As New MessageBoxAnswerer
            ' Each handler is registered before the button that opens its screen is pressed, so it
            ' is in place when that screen shows. The nesting mirrors the order in which the
            ' screens open on top of one another.
            WhenShown(Of FormSpecEtc)(
                Sub(f)
                    WhenShown(Of DialogSpecEtcCreditCard)(
                        Sub(d)
                            Dim grid = Member(Of C1FlexGrid)(d, "c1fg_creditcard")
                            ' The count is taken before anything is added, so it reflects only the
                            ' two seeded cards.
                            listed = GridRows(grid)
                            WhenShown(Of DialogSpecEtcCreditCardAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_name").Text = "AMEX"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_add_item")
                            ' Rows.Fixed is the index of the first data row, so this selects VISA,
                            ' the seq 1 card, before the delete.
                            grid.Row = grid.Rows.Fixed
                            Press(d, "btn_delete_item")
                            Member(Of CheckBox)(d, "cbx_is_use_creditcard").Checked = True
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_creditcard")
                    ' Closing the outer screen ends its modal loop, so form.ShowDialog below
                    ' returns and the assertions can run.
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        Assert.Equal(2, listed)
        ' VISA was deleted and AMEX was added after JCB, so ordering by seq gives JCB then AMEX.
        Assert.Equal({"JCB", "AMEX"}, Column("SELECT credit_card_name FROM MST_CREDITCARD ORDER BY seq"))
        Assert.True(CBool(Rows("SELECT use_creditcard_info FROM MST_SPEC_ACCNT_SETTING").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub SpecPrtSetting_SpecComments_AddEditAndSave()
        Sql("DELETE FROM MST_SPEC_ACCNT_PRT_SPEC_CO")
        ' One comment row is seeded with display number 1. The edit below must keep this row's
        ' bizr_no value T100 while changing only its title.
        Sql("INSERT INTO MST_SPEC_ACCNT_PRT_SPEC_CO (nspecco_no, spec_co_name, bizr_no, disp_no) VALUES (1, 'Main clinic', 'T100', 1)")
        Using form As New FormSpecPrtSetting, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecPrtSetting)(
                Sub(f)
                    WhenShown(Of DialogSpecPrtSpecCo)(
                        Sub(d)
                            Dim grid = Member(Of C1FlexGrid)(d, "c1fg_spec_co")
                            Assert.Equal(1, GridRows(grid))
                            WhenShown(Of DialogSpecPrtSpecCoAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_title").Text = "Branch"
                                    Member(Of TextBox)(a, "tbx_comment").Text = "T200"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_add_item")
                            grid.Row = grid.Rows.Fixed
                            ' This handler is registered only after the add press has returned, so
                            ' it is in place for the edit dialog that btn_edit_item opens next.
                            WhenShown(Of DialogSpecPrtSpecCoAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_title").Text = "Head"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_edit_item")
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_spec_co")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        ' The edited row keeps display number 1 and the added row follows it. The second query
        ' checks that the edit left T100 untouched while the new row took T200.
        Assert.Equal({"Head", "Branch"}, Column("SELECT spec_co_name FROM MST_SPEC_ACCNT_PRT_SPEC_CO ORDER BY disp_no"))
        Assert.Equal({"T100", "T200"}, Column("SELECT bizr_no FROM MST_SPEC_ACCNT_PRT_SPEC_CO ORDER BY disp_no"))
    End Sub

    <Fact>
    Public Sub SpecDiagnosis_GeneralNames_AddCategoryAndNameAndSave()
        Sql("DELETE FROM MST_DIAG_CAT_GENERAL; DELETE FROM MST_DIAG_NAME_GENERAL")
        ' The general category and name tables start with one category (Skin, number 1) and one
        ' name under it. The new category and name are then added through their own dialogs.
        Sql("INSERT INTO MST_DIAG_CAT_GENERAL (category_no, category_name, sort_no) VALUES (1, 'Skin', 1)")
        Sql("INSERT INTO MST_DIAG_NAME_GENERAL (code, category_no, disp_name, sort_no) VALUES (10, 1, 'Dermatitis', 1)")
        Using form As New FormSpecDiagnosis, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecDiagnosis)(
                Sub(f)
                    WhenShown(Of DialogSpecDiagList)(
                        Sub(d)
                            Dim names = Member(Of C1FlexGrid)(d, "c1fg_diag_name")
                            Assert.Equal(1, GridRows(names))
                            WhenShown(Of DialogSpecDiagCategoryAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_category_name").Text = "Eye"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_add_category")
                            WhenShown(Of DialogSpecDiagNameAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_diag_name").Text = "Cataract"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_add_diag_name")
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_general")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        Assert.Equal({"Skin", "Eye"}, Column("SELECT category_name FROM MST_DIAG_CAT_GENERAL ORDER BY sort_no"))
        ' Names are ordered by category number, and the seeded Dermatitis sits under category 1,
        ' so the added Cataract is expected second.
        Assert.Equal({"Dermatitis", "Cataract"}, Column("SELECT disp_name FROM MST_DIAG_NAME_GENERAL ORDER BY category_no"))
    End Sub

    <Fact>
    Public Sub SpecDiagnosis_AnicomNames_DeleteCategoryDeletesItsNames()
        Sql("DELETE FROM MST_DIAG_CAT_ANICOM; DELETE FROM MST_DIAG_NAME_ANICOM")
        ' Two categories are seeded, each with one name: Skin with an anicom category number of 2,
        ' and Eye with NULL there.
        Sql("INSERT INTO MST_DIAG_CAT_ANICOM (category_no, category_name, sort_no, anicom_category_no) VALUES (1, 'Skin', 1, 2), (2, 'Eye', 2, NULL)")
        Sql("INSERT INTO MST_DIAG_NAME_ANICOM (code, category_no, disp_name, sort_no) VALUES (10, 1, 'Dermatitis', 1), (20, 2, 'Cataract', 1)")
        Using form As New FormSpecDiagnosis, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecDiagnosis)(
                Sub(f)
                    WhenShown(Of DialogSpecDiagList)(
                        Sub(d)
                            Dim categories = Member(Of C1FlexGrid)(d, "c1fg_diag_category")
                            ' Selects the first data row, Skin, so the delete removes that
                            ' category and, as the assertions check, its Dermatitis name along
                            ' with it.
                            categories.Row = categories.Rows.Fixed
                            Press(d, "btn_delete_category")
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_anicom")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        Assert.Equal({"Eye"}, Column("SELECT category_name FROM MST_DIAG_CAT_ANICOM"))
        Assert.Equal({"Cataract"}, Column("SELECT disp_name FROM MST_DIAG_NAME_ANICOM"))
    End Sub

    <Fact>
    Public Sub SpecEtc_CreditCards_AddTheFirstCard()
        ' No card rows are seeded, so this covers adding to an empty list. The expected seq of 1
        ' shows numbering starts at 1 when no card exists.
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING; DELETE FROM MST_CREDITCARD")
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, use_creditcard_info) VALUES (1, 0)")
        Using form As New FormSpecEtc, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecEtc)(
                Sub(f)
                    WhenShown(Of DialogSpecEtcCreditCard)(
                        Sub(d)
                            WhenShown(Of DialogSpecEtcCreditCardAddEdit)(
                                Sub(a)
                                    Member(Of TextBox)(a, "tbx_name").Text = "VISA"
                                    Press(a, "btn_ok")
                                End Sub)
                            Press(d, "btn_add_item")
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_creditcard")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        ' The name and seq are joined with "|" so that a single string comparison checks both
        ' columns of the only row.
        Assert.Equal({"VISA|1"}, Rows("SELECT credit_card_name, seq FROM MST_CREDITCARD").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1)).ToArray())
    End Sub

    <Fact>
    Public Sub SpecEtc_ByAttending_SavesTheChoice()
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING")
        ' A stored 0 is expected to show as the not-use radio button. Saving with use chosen is
        ' expected to store 1.
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, spec_accnt_new1) VALUES (1, 0)")
        Dim shownNotUse As Boolean
        Using form As New FormSpecEtc, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecEtc)(
                Sub(f)
                    WhenShown(Of DialogSpecEtcByAttending)(
                        Sub(d)
                            shownNotUse = Member(Of RadioButton)(d, "rbtn_not_use").Checked
                            Member(Of RadioButton)(d, "rbtn_use").Checked = True
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_spec_attending")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        Assert.True(shownNotUse)
        Assert.Equal({"1"}, Column("SELECT spec_accnt_new1 FROM MST_SPEC_ACCNT_SETTING"))
    End Sub

    ''' <summary>The point option's licence check stays in force: with no option key in the registry the
    ''' dialog shows its not-licensed message; the use setting itself is still saved.</summary>
    <Fact>
    Public Sub SpecEtc_Point_ShowsNotLicensedAndSavesUse()
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING")
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, point_use) VALUES (1, 0)")
        Dim message As String = Nothing
        ' This starts as True so that the False assertion can only pass if the handler actually
        ' ran and found the panel hidden.
        Dim rewriteShown As Boolean = True
        Using form As New FormSpecEtc, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecEtc)(
                Sub(f)
                    WhenShown(Of DialogSpecEtcPoint)(
                        Sub(d)
                            message = Member(Of Label)(d, "lbl_msg2").Text
                            rewriteShown = Member(Of Panel)(d, "pnl_rewrite").Visible
                            Member(Of RadioButton)(d, "rbtn_use").Checked = True
                            Press(d, "btn_ok")
                        End Sub)
                    Press(f, "btn_pt")
                    f.Close()
                End Sub)
            form.ShowDialog()
        End Using
        CheckErrors()
        ' The expected text is read from the generated My.Resources class through reflection. Both
        ' Public and NonPublic static flags are given because VB's generated resource properties
        ' are Friend by default.
        Dim notLicensed = GetType(FormMain).Assembly.GetType("ValdaVik.My.Resources.Resources").GetProperty("SpecEtcPointNotUse", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public).GetValue(Nothing)
        Assert.Equal(notLicensed, message)
        Assert.False(rewriteShown)
        Assert.True(CBool(Rows("SELECT point_use FROM MST_SPEC_ACCNT_SETTING").Rows(0)(0)))
    End Sub

    ''' <summary>The log sits behind the admin password: the password row's SELECT is hidden text, so
    ''' the handler's own Catch shows the error and neither the password prompt nor the log opens.</summary>
    <Fact>
    Public Sub SpecEtc_Log_StopsAtHiddenPasswordQuery()
        ' This starts as True so that the assertion proves the handler ran and found neither
        ' dialog open right after the press returned.
        Dim opened As Boolean = True
        Using form As New FormSpecEtc, boxes As New MessageBoxAnswerer
            WhenShown(Of FormSpecEtc)(
                Sub(f)
                    Press(f, "btn_log")
                    opened = Application.OpenForms.OfType(Of DialogPasswordInput)().Any() OrElse Application.OpenForms.OfType(Of DialogSpecEtcLog)().Any()
                    f.Close()
                End Sub)
            form.ShowDialog()
            ' The count is checked inside the Using, while the answerer still exists. It shows
            ' that exactly one message box, the handler's error, was shown.
            Assert.Equal(1, boxes.Count)
        End Using
        CheckErrors()
        Assert.False(opened)
    End Sub

    ''' <summary>Screens that stop at hidden text: the tax, receipt-proviso and print-style dialogs in
    ''' InitializeComponent (combo items and resource keys are W.ap text); no row is written.</summary>
    <Fact>
    Public Sub HiddenText_StopsTheirScreens()
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING")
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, tax_type) VALUES (1, 1)")
        ' Each constructor runs inside Assert.Throws, so the ArgumentNullException raised while it
        ' builds its controls is caught and checked rather than failing the test.
        Assert.Throws(Of ArgumentNullException)(Function() New DialogSpecEtcTax)
        Assert.Throws(Of ArgumentNullException)(Function() New DialogSpecPrtRcptProviso)
        Assert.Throws(Of ArgumentNullException)(Function() New DialogSpecPrtStyle)
        ' The seeded tax_type of 1 is read back unchanged, which shows that no dialog wrote to the
        ' settings row.
        Assert.Equal({"1"}, Column("SELECT tax_type FROM MST_SPEC_ACCNT_SETTING"))
    End Sub

    ''' <summary>Fee sets: the two stored sets and the first set's total are shown; a new set is
    ''' first confirmed without a name (refused), then named and given a fee item at its own price;
    ''' the second set is deleted; the confirm button replaces the stored sets and their details.</summary>
    <Fact>
    Public Sub SetRyokin_AddSetWithItem_DeleteSet_AndSave()
        Sql("DELETE FROM MST_SPECSET; DELETE FROM MST_SPECSET_DETAIL; DELETE FROM MST_RYOKIN; DELETE FROM MST_RYOKIN_CATEGORY")
        ' Two categories, two fees (numbers 10 and 20) and two sets are seeded. Set 1 holds fee 10
        ' at 1500 and set 2 holds fee 20 at 6000.
        Sql("INSERT INTO MST_RYOKIN_CATEGORY (TYPE_ID, CATEGORY_NAME) VALUES (1, N'診察'), (2, N'予防')")
        Sql("INSERT INTO MST_RYOKIN (RYOSTA_ID, ryokin_no, ryokin_name, TYPE) VALUES (1, 10, N'初診料', 1), (2, 20, N'混合ワクチン', 2)")
        Sql("INSERT INTO MST_SPECSET (SET_ID, SET_NAME) VALUES (1, N'初診セット'), (2, N'予防セット')")
        Sql("INSERT INTO MST_SPECSET_DETAIL (SET_ID, PRCCLSS_ID, PRCITM_ID, UNITPRICE) VALUES (1, 1, 10, 1500), (2, 2, 20, 6000)")
        Dim listed As String = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormSetRyokin)(Sub(f)
                                       Dim sets = Member(Of C1FlexGrid)(f, "c1fg_specset")
                                       ' Joins the set names in grid order, then the total label,
                                       ' giving the set-name list followed by the first set's
                                       ' total. That total is 1500, shown as 1,500.
                                       listed = String.Join("|", Enumerable.Range(sets.Rows.Fixed, GridRows(sets)).Select(Function(r) CStr(sets(r, "SET_NAME")))) & "|" & Member(Of Label)(f, "lbl_price_total").Text
                                       Press(f, "btn_add")
                                       ' After the add, Fixed + 1 still points at the second
                                       ' seeded set, as the delete confirmation naming set 2
                                       ' shows.
                                       sets.Row = sets.Rows.Fixed + 1
                                       Press(f, "btn_del")
                                       Press(f, "btn_ok")
                                   End Sub)
            d.On(Of DialogSetRyokinAddEdit)(Sub(a)
                                                ' The first OK is pressed while the name is still
                                                ' empty. This produces the first message, and the
                                                ' dialog stays open for the name and fee that
                                                ' follow.
                                                Press(a, "btn_ok")
                                                Member(Of TextBox)(a, "tbx_set_name").Text = "健診セット"
                                                Dim fees = Member(Of C1FlexGrid)(a, "c1fg_ryokin")
                                                ' Fixed + 1 selects the second fee, number 20 in
                                                ' category 2. Its price is then overridden to 5000
                                                ' instead of the 6000 that set 2 used.
                                                fees.Row = fees.Rows.Fixed + 1
                                                Member(Of TextBox)(a, "tbx_price").Text = "5000"
                                                Press(a, "btn_add_item")
                                                Press(a, "btn_ok")
                                            End Sub)
            ' One OK answer is queued for each of the three message boxes the messages assertion
            ' expects, in order: missing name, delete confirmation and save confirmation.
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.OK}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_RyokinUriage2_Click")
            Assert.Empty(d.Errors)
            Assert.Equal({"MessageBoxForm|セット名を入力してください。", "MessageBoxForm|削除の確認|予防セット　<2>を削除します。よろしいですか？",
                          "MessageBoxForm|セット料金の設定|セット料金を保存します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal("初診セット|予防セット|1,500", listed)
        ' The new set takes ID 3, after the highest seeded ID, even though set 2 was deleted. Only
        ' sets 1 and 3 remain after the save.
        Assert.Equal({"1 初診セット", "3 健診セット"}, Column("SELECT SET_ID || ' ' || SET_NAME FROM MST_SPECSET ORDER BY SET_ID"))
        ' The new set's detail records fee 20 of category 2 at the entered price of 5000. Set 2's
        ' detail is gone along with the set.
        Assert.Equal({"1 1 10 1500", "3 2 20 5000"}, Column("SELECT SET_ID || ' ' || PRCCLSS_ID || ' ' || PRCITM_ID || ' ' || UNITPRICE FROM MST_SPECSET_DETAIL ORDER BY SET_ID"))
    End Sub

    ''' <summary>FormMain's fee button: no temporary data is found (its check query is hidden), so the
    ''' fresh fee screen opens, and its Load stops at the blank SELECT of the fee categories.</summary>
    <Fact>
    Public Sub Ryokin_FromFormMain_StopsAtBlankLoadQuery()
        Dim failure As Exception = Nothing
        Using main As New FormMain, boxes As New MessageBoxAnswerer
            WhenShown(Of FormRyokin)(Sub(f) f.Close())
            Try
                ' Invoking the handler through reflection wraps any exception it throws directly
                ' in a TargetInvocationException. The catch below unwraps it so the real cause is
                ' kept.
                main.GetType().GetMethod("btn_RyokinUriage1_Click", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty})
            Catch ex As System.Reflection.TargetInvocationException
                failure = ex.InnerException
            End Try
            ' Checked before main is disposed, this shows that the temporary-data dialog never
            ' opened.
            Assert.False(Application.OpenForms.OfType(Of DialogRyokinTemp)().Any())
        End Using
        ' If the failure did not come back through Invoke, it reached the message loop from inside
        ' the fee screen's modal loop. The first entry in the shared Errors list is then taken
        ' instead.
        If failure Is Nothing AndAlso Errors.Count > 0 Then failure = Errors(0)
        ' The list is cleared before CheckErrors so that the expected failure is not reported as
        ' an unexpected one.
        Errors.Clear()
        CheckErrors()
        Assert.IsAssignableFrom(Of SqlClient.SqlException)(failure)
    End Sub

    ''' <summary>Fee categories: the fee screen opened from FormMain (its Load stops at the blank SELECT)
    ''' still offers its category button, which opens the category editor; the editor's captions are
    ''' hidden text (W.ap), so its Load stops at the first of them and no row is written.</summary>
    <Fact>
    Public Sub RyokinCategory_FromTheFeeScreen_StopsAtItsHiddenCaptions()
        ' The category table is emptied so that the closing count of 0 proves the editor saved
        ' nothing.
        Sql("DELETE FROM MST_RYOKIN_CATEGORY")
        Dim opened As Boolean
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormRyokin)(Sub(f) Press(f, "btn_edit_category"))
            d.On(Of DialogRyokinCategoryEdit)(Sub(a) opened = True)
            ' Neither screen is left by its own buttons here: the time limit closes them.
            d.RunHandler(main, "btn_RyokinUriage1_Click", 5)
            Dim causes = d.Errors.Select(Function(e) ScreenDriver.Cause(e)).ToList()
            ' The fee screen's Load fails before the editor opens, so its SQL error comes first.
            ' The editor's ArgumentNullException follows and must be the only one of that type.
            Assert.IsAssignableFrom(Of SqlClient.SqlException)(causes(0))
            Dim captions = causes.OfType(Of ArgumentNullException)().Single()
            Assert.Contains("DialogRyokinCategoryEdit_Load", captions.StackTrace)
        End Using
        ' This shows that the editor was still reached and registered as shown, even though its
        ' Load failed.
        Assert.True(opened)
        Assert.Equal(0L, Count("MST_RYOKIN_CATEGORY"))
    End Sub

    ''' <summary>A workbook the fee file export writes opens again with the same cells. The
    ''' export button cannot be reached (the dialog's Load selects the category by a hidden column
    ''' name), so the test hands the export's own Excel writer a fee table and reads the file back.</summary>
    <Fact>
    Public Sub RyokinFile_ExcelExport_WorkbookOpensAgainWithSameCells()
        Dim dt As New DataTable
        dt.Columns.Add("code", GetType(Integer))
        dt.Columns.Add("name", GetType(String))
        dt.Columns.Add("price", GetType(Double))
        dt.Rows.Add(1, "初診料", 1500.0)
        ' The comma in the name and the fractional price would show up as changed cells if the
        ' writer split text or rounded numbers.
        dt.Rows.Add(2, "Vaccine, 5-way", 6000.5)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ryokin-" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            Using dlg As New DialogRyokinFile(1, New DataTable, dt)
                ' The private writer is called directly with the target path and the table, and it
                ' returns a Boolean telling whether the file was written.
                Dim written = dlg.GetType().GetMethod("UnderhandWriteSTFileXLS", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(dlg, {file, dt})
                Assert.True(CBool(written))
            End Using
            Dim book As New C1.C1Excel.C1XLBook
            book.Load(file)
            Dim sheet As C1.C1Excel.XLSheet = book.Sheets(0)
            ' Row 0 holds the column names as headers, so the data starts at row 1 and the second
            ' data row is row 2.
            Assert.Equal({"code", "name", "price"}, {sheet(0, 0).Value, sheet(0, 1).Value, sheet(0, 2).Value})
            Assert.Equal("初診料", sheet(1, 1).Value)
            Assert.Equal("Vaccine, 5-way", sheet(2, 1).Value)
            ' The code is compared after CDbl so that the check holds whatever numeric type the
            ' workbook gives back for the cell.
            Assert.Equal(2.0, CDbl(sheet(2, 0).Value))
            Assert.Equal(6000.5, CDbl(sheet(2, 2).Value))
        Finally
            ' Finally removes the temporary workbook even when an assertion fails. File.Delete
            ' does not throw if the file was never created.
            IO.File.Delete(file)
        End Try
    End Sub
End Class
