''' <summary>
''' Lab tests and blood exams, DM, insurance and printing: each screen opened as FormMain's
''' handler opens it, driven through its own buttons against the SQL Server stand-in.
''' </summary>
Public Class LabAndPrintTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Instance members, public and non-public. Used to reach FormPrint's nested MarginSetting
    ''' type, its constructors and the preview control's property.
    ''' </summary>
    Private Const Flags As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public

    Public Sub New(server As SqlServerFixture)
    End Sub

    ''' <summary>Count of dark pixels in a rectangle of a page image.</summary>
    Private Shared Function Ink(page As Drawing.Bitmap, rc As Drawing.Rectangle) As Integer
        ' Counts every pixel whose brightness is below 0.5, on GetBrightness's 0 to 1 scale.
        ' Anti-aliased text edges on either side of that line are counted or not accordingly.
        Dim n As Integer = 0
        ' Right and Bottom are clamped to the page size, so a rectangle reaching past the image
        ' edge is cut off instead of making GetPixel throw. For example, (100,100,300,50) scans x
        ' 100 to 399 and y 100 to 149.
        For x = rc.Left To Math.Min(rc.Right, page.Width) - 1
            For y = rc.Top To Math.Min(rc.Bottom, page.Height) - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub FormPrint_PreviewPaintsTheReportFieldsText()
        ' A tack-seal sheet as FormDmLabel hands it over: a report, its paper and the label margins.
        Dim report As New C1.C1Report.C1Report
        ' C1Report measures in twips, 1440 to the inch. The detail band is therefore one inch high
        ' and the field 4320 by 720 twips, three inches by half an inch.
        report.Sections.Detail.Height = 1440
        report.Sections.Detail.Fields.Add("name", "ValdaVik Clinic", 0, 0, 4320, 720)
        ' MarginSetting is not public, so it is created by reflection. The True lets its
        ' non-public parameterless constructor be used, leaving its fields at their defaults.
        Dim margins = Activator.CreateInstance(GetType(ValdaVik.FormPrint).GetNestedType("MarginSetting", Flags), True)
        ' The constructor is matched by parameter count and by the last parameter's type name,
        ' because the nested type cannot be named in the test's code.
        Dim ctor = GetType(ValdaVik.FormPrint).GetConstructors(Flags).First(Function(c) c.GetParameters().Length = 3 AndAlso c.GetParameters()(2).ParameterType.Name = "MarginSetting")
        Dim print As ValdaVik.FormPrint = DirectCast(ctor.Invoke({"A4PORT", report, margins}), ValdaVik.FormPrint)
        Dim pages As List(Of Drawing.Image) = Nothing
        Dim controlsBefore, controlsAfter As Integer
        ' The preview button previews the report through EvviZo's FormPrintPreview.
        Using driver As New ScreenDriver(20)
            ' Reaches the preview's rendered page images through its C1PrintPreviewControl1
            ' property, the PreviewPane property and the _pages field. The form is then closed so
            ' that the preview call can return.
            driver.On(Of EvviZo.FormPrintPreview)(Sub(f)
                                              Dim ctl = f.GetType().GetProperty("C1PrintPreviewControl1", Flags).GetValue(f)
                                              Dim pane = ctl.GetType().GetProperty("PreviewPane").GetValue(ctl)
                                              pages = DirectCast(Member(Of Object)(pane, "_pages"), List(Of Drawing.Image))
                                              f.Close()
                                          End Sub)
            ' Shown reads the printers' paper names against a maker's name that is hidden text (W.ap): choosing
            ' the printer shows that failure in a message, and the paper list then stops there.
            Dim stop1 = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() CallWith(print, "FormPrint_Shown", print, EventArgs.Empty))
            ' The handler is invoked by reflection, so its ArgumentNullException arrives wrapped
            ' in the TargetInvocationException. The inner exception is what is checked.
            Assert.IsType(Of ArgumentNullException)(stop1.InnerException)
            Assert.Equal(1, driver.Messages.Count)
            ' Counted before and after the preview, so that 484 can compare them.
            controlsBefore = print.Controls.Count
            CallWith(print, "btn_print_preview_Click", print, EventArgs.Empty)
            controlsAfter = print.Controls.Count
            Assert.Empty(driver.Errors)
            ' FormPrintPreview is the only screen the preview opened.
            Assert.Equal({"FormPrintPreview"}, driver.Driven)
        End Using
        Assert.NotNull(pages)
        ' A one-inch detail band with one field fits on a single page.
        Assert.Equal(1, pages.Count)
        ' 100 dots an inch: the field (0,0)-(3",0.5") lies inside the 1" margins, from (100,100) on.
        Dim page = DirectCast(pages(0), Drawing.Bitmap)
        ' The field area, x 100 to 399 and y 100 to 149, must carry more than 50 dark pixels,
        ' showing that the text was painted where the field lies.
        Assert.True(Ink(page, New Drawing.Rectangle(100, 100, 300, 50)) > 50)
        ' The area from y 300 down lies below the one-inch band that ends at y 200, so it must be
        ' blank.
        Assert.Equal(0, Ink(page, New Drawing.Rectangle(100, 300, 300, 300)))
        ' Rendering the pages leaves the print screen's own controls as they were.
        Assert.Equal(controlsBefore, controlsAfter)
        ' A preview alone leaves is_printed false.
        Assert.False(print.is_printed)
    End Sub
    Private Shared Function OpenNotices() As List(Of Form)
        ' Matched by type name, and copied into a list so that the caller can close the forms
        ' while iterating.
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "FormNotice").ToList()
    End Function

    Private Shared Sub CloseNotices()
        ' Iterates the copied list: closing a form removes it from Application.OpenForms, which
        ' could not be enumerated while it changes.
        For Each f In OpenNotices()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub KensaAgeType_SavesTheAgeBoundsFromTheTypicalScreen()
        Sql("DELETE FROM MST_BLOOD_EXAM_GENERAL")
        ' Puppy/kitty bound 1 and geriatric bound 7, passed as @p0 and @p1; the dialog is expected
        ' to show them as "1/7".
        Sql("INSERT INTO MST_BLOOD_EXAM_GENERAL (YEARS_PUPPY_KITTY, YEARS_GERIATRIC) VALUES (@p0, @p1)", 1, 7)
        Dim shown As String = Nothing
        ' FormBloodExamTypical is built directly instead of through FormMain, and its age button
        ' handler is called by reflection.
        Using typical As New ValdaVik.FormBloodExamTypical, driver As New ScreenDriver(20)
            driver.Answers.Enqueue(DialogResult.OK)
            driver.On(Of ValdaVik.DialogKensaAgeType)(Sub(f)
                                                shown = Member(Of TextBox)(f, "tbx_puppykitty").Text & "/" & Member(Of TextBox)(f, "tbx_geriatric").Text
                                                Member(Of TextBox)(f, "tbx_puppykitty").Text = "2"
                                                Member(Of TextBox)(f, "tbx_geriatric").Text = "9"
                                                Member(Of Button)(f, "btn_ok").PerformClick()
                                            End Sub)
            CallWith(typical, "btn_age_Click", typical, EventArgs.Empty)
            Assert.Empty(driver.Errors)
            Assert.Equal(1, driver.Messages.Count)
            ' The save leaves exactly one FormNotice open. CloseNotices removes it so that later
            ' tests do not find it.
            Assert.Single(OpenNotices())
            CloseNotices()
        End Using
        Assert.Equal("1/7", shown)
        ' Converted with CLng so the comparison does not depend on the column type Value returns.
        Assert.Equal(2L, CLng(Value("SELECT YEARS_PUPPY_KITTY FROM MST_BLOOD_EXAM_GENERAL")))
        Assert.Equal(9L, CLng(Value("SELECT YEARS_GERIATRIC FROM MST_BLOOD_EXAM_GENERAL")))
    End Sub

    <Fact>
    Public Sub KensaUser_SavesTheExaminersFromTheTypicalScreen()
        Sql("DELETE FROM MST_BLOOD_EXAM_USER")
        For i = 1 To 4
            ' Four examiner slots, numbered 1 to 4, and only slot 1 in use. This is why slot 2's
            ' name box opens disabled (the "False" in shown).
            Sql("INSERT INTO MST_BLOOD_EXAM_USER (no, name1, kind1, is_use) VALUES (@p0, @p1, @p2, @p3)", i, "user" & i, "", If(i = 1, 1, 0))
        Next
        Dim shown As String = Nothing
        Using typical As New ValdaVik.FormBloodExamTypical, driver As New ScreenDriver(20)
            driver.Answers.Enqueue(DialogResult.Yes)
            driver.On(Of ValdaVik.DialogKensaUser)(Sub(f)
                                             shown = Member(Of TextBox)(f, "tbx_name1").Text & "/" & Member(Of TextBox)(f, "tbx_name2").Enabled.ToString()
                                             Member(Of TextBox)(f, "tbx_name1").Text = "Dr. Berg"
                                             ' Checking slot 3 puts it into use, and the save
                                             ' stores is_use 1 for no 3. Slot 2 stays unused.
                                             Member(Of CheckBox)(f, "cbx_is_use3").Checked = True
                                             Member(Of Button)(f, "btn_ok").PerformClick()
                                         End Sub)
            CallWith(typical, "btn_user_Click", typical, EventArgs.Empty)
            Assert.Empty(driver.Errors)
            Assert.Equal(1, driver.Messages.Count)
            Assert.Single(OpenNotices())
            CloseNotices()
        End Using
        Assert.Equal("user1/False", shown)
        Assert.Equal("Dr. Berg", CStr(Value("SELECT name1 FROM MST_BLOOD_EXAM_USER WHERE no = 1")))
        Assert.True(CBool(Value("SELECT is_use FROM MST_BLOOD_EXAM_USER WHERE no = 3")))
        Assert.False(CBool(Value("SELECT is_use FROM MST_BLOOD_EXAM_USER WHERE no = 2")))
    End Sub

    <Fact>
    Public Sub KensaUser_ShowsAndSavesEachSlotUnderItsOwnNumber_WhateverTheStoredRowOrder()
        Sql("DELETE FROM MST_BLOOD_EXAM_USER")
        ' Rows inserted in reverse, 4 down to 1, so that a dialog relying on stored row order
        ' would show and save the slots under the wrong numbers.
        For Each i In {4, 3, 2, 1}
            Sql("INSERT INTO MST_BLOOD_EXAM_USER (no, name1, kind1, is_use) VALUES (@p0, @p1, @p2, @p3)", i, "user" & i, "", If(i = 1, 1, 0))
        Next
        Dim shown As String = Nothing
        Using typical As New ValdaVik.FormBloodExamTypical, driver As New ScreenDriver(20)
            driver.Answers.Enqueue(DialogResult.Yes)
            driver.On(Of ValdaVik.DialogKensaUser)(Sub(f)
                                             ' Slot 1's name and whether slot 4's box is enabled.
                                             ' Slot 4 is unused, so it should be disabled even
                                             ' though its row was inserted first.
                                             shown = Member(Of TextBox)(f, "tbx_name1").Text & "/" & Member(Of TextBox)(f, "tbx_name4").Enabled.ToString()
                                             Member(Of Button)(f, "btn_ok").PerformClick()
                                         End Sub)
            CallWith(typical, "btn_user_Click", typical, EventArgs.Empty)
            Assert.Empty(driver.Errors)
            CloseNotices()
        End Using
        Assert.Equal("user1/False", shown)
        ' Each number keeps its own name and use flag after the save, with slot 1 alone in use.
        Assert.Equal({"1|user1|True", "2|user2|False", "3|user3|False", "4|user4|False"}, RowTexts("SELECT no, name1, is_use FROM MST_BLOOD_EXAM_USER ORDER BY no"))
    End Sub

    <Fact>
    Public Sub KensaItems_ListsTheItemsAndRanges_AddStopsAtTheEditorsHiddenCategories()
        Sql("DELETE FROM MST_BLOOD_EXAM_USER; DELETE FROM MST_BLOOD_EXAM_ITEM")
        For i = 1 To 4
            ' Slots 1 and 2 in use, 3 and 4 not. This is why user2 appears by name and user3 as
            ' the unused text in the item screen's labels.
            Sql("INSERT INTO MST_BLOOD_EXAM_USER (no, name1, kind1, is_use) VALUES (@p0, @p1, '', @p2)", i, "user" & i, If(i <= 2, 1, 0))
        Next
        ' Two items sharing one exam name, GOT (code 101) and GPT (code 102), each with a plain
        ' dog range.
        Sql("INSERT INTO MST_BLOOD_EXAM_ITEM (ITEM_CODE, DISPLAY_NO, KENSA_ITEM_NAME, KENSA_SUB_ITEM_NAME, UNIT, DISPLAY_DIGIT, DOG_PLAIN_MIN, DOG_PLAIN_MAX) VALUES " &
            "(101, 1, N'肝機能', 'GOT', 'U/L', '0', '17', '44'), (102, 2, N'肝機能', 'GPT', 'U/L', '0', '10', '100')")
        Dim listed As String = Nothing, range As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormBloodExamTypical)(Sub(f)
                                                        Press(f, "btn_item")
                                                        Press(f, "btn_close")
                                                    End Sub)
            d.On(Of ValdaVik.FormKensaItems)(Sub(f)
                                                  Dim grid = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_kensa_items")
                                                  listed = String.Join("|", Enumerable.Range(grid.Rows.Fixed, grid.Rows.Count - grid.Rows.Fixed).Select(Function(r) CStr(grid(r, "KENSA_SUB_ITEM_NAME")))) &
                                                      "|" & Member(Of Label)(f, "lbl_typical_user2").Text & "|" & Member(Of Label)(f, "lbl_typical_user3").Text
                                                  ' Selects GPT, the second item, so the range box
                                                  ' reads its code 102 and its limits 10 and 100.
                                                  grid.Row = grid.Rows.Fixed + 1
                                                  range = Member(Of GroupBox)(f, "gbx_typical").Text & "|" & Member(Of Label)(f, "lbl_dog_p_low").Text & "-" & Member(Of Label)(f, "lbl_dog_p_high").Text
                                                  Press(f, "btn_add_item")
                                              End Sub)
            d.RunHandler(main, "btn_KenshaKekka1_Click")
            ' The editor's category list is hidden text (W.ap): it stops while it is built.
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("DialogKensaItemAddEdit.InitializeComponent", ex.StackTrace)
        End Using
        Assert.Equal("GOT|GPT|user2|（使用しない）", listed)
        Assert.Equal("基準値 (コード 102)|10-100", range)
        ' Still the two seeded items: the failed add wrote nothing.
        Assert.Equal(2L, Count("MST_BLOOD_EXAM_ITEM"))
    End Sub

    <Fact>
    Public Sub KensaFormat_ListsTheFormatsAndItsNewFormatListUnfolds()
        Sql("DELETE FROM MST_BLOOD_EXAM_FORMAT")
        Sql("INSERT INTO MST_BLOOD_EXAM_FORMAT (CRC_KEY, ITEM_KEY, INTERNAL_FORMAT_NUM) VALUES (7, 1, 1)")
        Using format As New ValdaVik.FormKensaFormat
            ' Load reads the formats with their plain join.
            CallWith(format, "FormKensaFormat_Load", format, EventArgs.Empty)
            Assert.Equal(1, DirectCast(Member(Of Object)(format, "_dt"), DataTable).Rows.Count)
            ' The arrow part of the new-format button opens the choice list, which unfolds from 5 px on its timer.
            Dim button = Member(Of Button)(format, "ddbtn_new_format")
            ' X is 5 px from the button's right edge, the arrow part, so the click opens the
            ' choice list instead of starting a new format.
            CallWith(format, "btn_new_format_MouseClick", button, New MouseEventArgs(MouseButtons.Left, 1, button.Width - 5, 5, 0))
            Dim list = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "DropDownItemKensa")
            ' A five-second limit, so a list that never unfolds fails the range assert instead of
            ' hanging the test.
            Dim until = Date.Now.AddSeconds(5)
            Do While list.Height < 42 AndAlso Date.Now < until
                ' DoEvents lets the list's timer ticks run on this thread, and the short sleep
                ' keeps the loop from spinning.
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            Assert.InRange(list.Height, 42, 60)
            ' Two choice rows, each a label 20 px high, inside the unfolded list.
            Assert.Equal(2, list.Controls.OfType(Of Label)().Count(Function(l) l.Height = 20))
            list.Close()
        End Using
    End Sub

    <Fact>
    Public Sub KensaFormat_ListsFormatsAndItems_RefusesSavingWithNoneUsed_ThenSaves()
        Sql("DELETE FROM MST_BLOOD_EXAM_NAME; DELETE FROM MST_BLOOD_EXAM_ITEM; DELETE FROM MST_BLOOD_EXAM_FORMAT")
        Sql("INSERT INTO MST_BLOOD_EXAM_NAME (KENSA_KEY, CRC_KEY, KENSA_NAME) VALUES (1, 11, N'血液一般'), (2, 12, N'尿検査')")
        Sql("INSERT INTO MST_BLOOD_EXAM_ITEM (ITEM_KEY, KENSA_KEY) VALUES (1, 1), (2, 2)")
        Sql("INSERT INTO MST_BLOOD_EXAM_FORMAT (CRC_KEY, ITEM_KEY, INTERNAL_FORMAT_NUM, ROW_NUM_IN_FORMAT, ROW_NUM_IN_LOCAL_FORMAT, KENSA_TXT_DATA_NAME, DSP_DIGIT, MAX_DIGIT, DISPLAY_ORDER, NORMAL_MIN_VAL, NORMAL_MAX_VAL) VALUES " &
            "(11, 1, 1, 1, 1, 'WBC', '1', '3', 1, 0, '10'), (12, 2, 2, 1, 1, 'PH', '1', '2', 1, 5, '8')")
        Dim listed As String = Nothing, items As String = Nothing, messages As Integer
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormBloodExamTypical)(Sub(f)
                                                        Press(f, "btn_format")
                                                        Press(f, "btn_close")
                                                    End Sub)
            d.On(Of ValdaVik.FormKensaFormat)(Sub(f)
                                                   Dim formats = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_format")
                                                   Dim lines = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_format_items")
                                                   listed = String.Join("|", Enumerable.Range(formats.Rows.Fixed, formats.Rows.Count - formats.Rows.Fixed).Select(Function(r) CStr(formats(r, "LOCAL_FORMAT_NAME"))))
                                                   ' Selecting the second format, 尿検査, fills the line
                                                   ' grid with its item, PH.
                                                   formats.Row = formats.Rows.Fixed + 1
                                                   items = CStr(lines(lines.Rows.Fixed, "KENSA_TXT_DATA_NAME"))
                                                   ' No format is marked as used: the save is refused.
                                                   Press(f, "btn_ok")
                                                   ' Only the refusal message so far; the count is 1.
                                                   messages = d.Messages.Count
                                                   ' Marks the first format, 血液一般, as used so that the
                                                   ' second save is accepted.
                                                   formats(formats.Rows.Fixed, "IS_LOCAL_FORMAT") = True
                                                   Press(f, "btn_ok")
                                               End Sub)
            ' OK for the refusal message, then Yes for the save confirmation.
            For Each answer In {DialogResult.OK, DialogResult.Yes}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_KenshaKekka1_Click")
            Assert.Empty(d.Errors)
            Assert.Equal(2, d.Messages.Count)
        End Using
        Assert.Equal("血液一般|尿検査", listed)
        Assert.Equal("PH", items)
        Assert.Equal(1, messages)
        ' The format lines keep their row numbers and normal limits through the save.
        Assert.Equal({"11|1|0|10", "12|1|5|8"}, RowTexts("SELECT CRC_KEY, ROW_NUM_IN_FORMAT, NORMAL_MIN_VAL, NORMAL_MAX_VAL FROM MST_BLOOD_EXAM_FORMAT ORDER BY CRC_KEY"))
        ' Only 血液一般 is stored as used. Both names get their display order, 1 and 2, in grid order.
        Assert.Equal({"11|血液一般|1|1", "12|尿検査|0|2"}, RowTexts("SELECT CRC_KEY, LOCAL_FORMAT_NAME, IS_LOCAL_FORMAT, DSP_SEQ FROM MST_BLOOD_EXAM_NAME ORDER BY CRC_KEY"))
    End Sub

    <Fact>
    Public Sub BloodEval_FromFormMain_StopsAtItsHiddenGridLayoutKey()
        ' FormMain's button builds FormBloodEval: its designer reads the grid layout under a key that is hidden text.
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.RunHandler(main, "btn_KenshaKekka2_Click", 5)
            ' Single asserts that the handler raised exactly one error; Cause unwraps it to the
            ' ArgumentNullException.
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("FormBloodEval.InitializeComponent", ex.StackTrace)
        End Using
    End Sub

    <Fact>
    Public Sub BloodPrtSetting_FromFormMain_StopsAtItsHiddenStyleNames()
        ' The print style choices of FormBloodPrtSetting are hidden text (My.Resources.Resource600).
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.RunHandler(main, "btn_KenshaKekka3_Click", 5)
            ' As with FormBloodEval, one error raised while the screen is built.
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("FormBloodPrtSetting", ex.StackTrace)
        End Using
    End Sub

    <Fact>
    Public Sub DmComment_AddsACommentToTheChosenKind_RefusesDeletingTheLastOne_AndSaves()
        Sql("DELETE FROM MST_DM_COMMENT")
        ' The kind ワクチン has a single comment, which is why its delete is refused later.
        Sql("INSERT INTO MST_DM_COMMENT (ID, TYPE, TITLE, TEXT_HEADER, TEXT_COMMENT) VALUES (1, N'ワクチン', N'ワクチンのお知らせ', N'接種時期です', N'ご来院ください')")
        Dim listed As String = Nothing, after As Integer
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormDmComment)(Sub(f)
                                                Dim grid = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_comment")
                                                ' The first kind in the type grid and the first
                                                ' comment's title, joined with "|".
                                                listed = CStr(Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_type")(1, 0)) & "|" & CStr(grid(grid.Rows.Fixed, "TITLE"))
                                                ' With no comment chosen delete asks for one; the kind's only comment cannot be deleted.
                                                grid.Row = -1
                                                Press(f, "btn_dm_co_delete")
                                                grid.Row = grid.Rows.Fixed
                                                ' This delete is confirmed (the second queued OK)
                                                ' and then refused, because the kind would be left
                                                ' without a comment.
                                                Press(f, "btn_dm_co_delete")
                                                Press(f, "btn_dm_co_add")
                                                ' Counted after the add: the seeded comment plus the
                                                ' new one.
                                                after = grid.Rows.Count - grid.Rows.Fixed
                                                Press(f, "btn_ok")
                                            End Sub)
            d.On(Of ValdaVik.DialogDmCoAddEdit)(Sub(a)
                                                    Member(Of TextBox)(a, "tbx_title").Text = "追加接種"
                                                    Member(Of TextBox)(a, "tbx_header").Text = "2回目"
                                                    Member(Of TextBox)(a, "tbx_comment").Text = "お待ちしております"
                                                    Press(a, "btn_ok")
                                                End Sub)
            ' One answer for each of the four messages asserted below, in the same order.
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_RenrakuKokuchi1_Click")
            Assert.Empty(d.Errors)
            Assert.Equal({"MessageBoxForm|DMコメント|コメントを選択してください。",
                          "MessageBoxForm|削除の確認|「ワクチンのお知らせ」を削除します。よろしいですか？",
                          "MessageBoxForm|DMコメント|コメント種別ごとに1件以上のコメントが必要です。",
                          "MessageBoxForm|保存の確認|DMコメントを保存します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal("ワクチン|ワクチンのお知らせ", listed)
        Assert.Equal(2, after)
        ' The new comment is stored under the next ID, 2, with the same kind, and the seeded row
        ' is unchanged.
        Assert.Equal({"1|ワクチン|ワクチンのお知らせ|接種時期です|ご来院ください", "2|ワクチン|追加接種|2回目|お待ちしております"},
                     RowTexts("SELECT ID, TYPE, TITLE, TEXT_HEADER, TEXT_COMMENT FROM MST_DM_COMMENT ORDER BY ID"))
    End Sub

    <Fact>
    Public Sub DmLabel_FromFormMain_LoadStopsAtItsHiddenPositionSql()
        Dim shown As Boolean
        ' OpenAndLeave opens FormDmLabel through FormMain's handler and leaves with btn_cancel. It
        ' returns the errors raised and sets shown.
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormDmLabel)("btn_RenrakuKokuchi2_Click", "btn_cancel", shown)
        Assert.True(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.IsAssignableFrom(Of SqlClient.SqlException)(ex)
        Assert.Contains("FormDmLabel_Load", ex.StackTrace)
        ' The failed load wrote no print positions.
        Assert.Equal(0L, Count("MST_PRT_POS"))
    End Sub

    <Fact>
    Public Sub DmPostCard_FromFormMain_WarnsAndClosesWithoutItsLayoutFile()
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            Dim card As ValdaVik.FormDmPostCard = Nothing
            ' Keeps the form if its step runs, so it can be checked afterwards.
            d.On(Of ValdaVik.FormDmPostCard)(Sub(f) card = f)
            ' The layout file's name is hidden text, so Load finds no file, warns and closes.
            d.RunHandler(main, "btn_RenrakuKokuchi3_Click", 5)
            Assert.Empty(d.Errors)
            Assert.Equal(1, d.Messages.Count)
            ' Either the form never reached its step or it was hidden after the warning.
            Assert.True(card Is Nothing OrElse Not card.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Ins_FromFormMain_AllInsurersOpenWithoutAnEditionAndTheirDialogStopsAtHiddenSql()
        Dim enabled As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormIns)(Sub(f)
                                           ' No edition in the registry: the edition check leaves all three insurers.
                                           enabled = String.Join("|", {"btn_anicom", "btn_ipet", "btn_pf"}.Select(Function(n) Member(Of Button)(f, n).Enabled))
                                           Press(f, "btn_anicom")
                                           Press(f, "btn_close")
                                       End Sub)
            ' The insurer dialog is closed at once; its load has already failed by then.
            d.On(Of ValdaVik.DialogIns)(Sub(a) a.Close())
            d.RunHandler(main, "btn_Etc1_Click", 10)
            ' First rather than Single: only the DialogIns load failure is checked.
            Dim ex = ScreenDriver.Cause(d.Errors.First())
            Assert.IsAssignableFrom(Of SqlClient.SqlException)(ex)
            Assert.Contains("DialogIns_Load", ex.StackTrace)
        End Using
        Assert.Equal("True|True|True", enabled)
        ' Nothing was written to MST_INS.
        Assert.Equal(0L, Count("MST_INS"))
    End Sub
End Class
