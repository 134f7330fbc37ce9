''' <summary>
''' The general masters FormMain opens: reservations, other settings, image categories,
''' the movie folder, cautions and user flags. Each test opens its screen through FormMain's button
''' handler and works it with its own buttons against the SQL Server stand-in.
''' </summary>
Public Class GeneralMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' The fixture argument is taken only so xUnit builds one SqlServerFixture for the whole class
    ''' and hands it to each test instance. The constructor keeps no reference to it, so every test
    ''' reaches the database through the shared Sql and Value helpers instead.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
    End Sub

    ''' <summary>
    ''' Returns Member(Of T) for the same form and control name, unchanged. It only gives each step
    ''' a shorter name for fetching a control by its field name.
    ''' </summary>
    Private Shared Function Box(Of T)(f As Form, name As String) As T
        Return Member(Of T)(f, name)
    End Function

    <Fact>
    Public Sub Reserve_Labels_AddEditDeleteAndSave()
        ' Clears the table so the ids, sort orders and counts asserted below start from the rows
        ' this test inserts. Leftovers from other tests sharing the database would otherwise
        ' change them.
        Sql("DELETE FROM MST_RESERVE_LABEL")
        ' The fixed row (no 0) an earlier save wrote is neither listed nor written twice.
        Sql("INSERT INTO MST_RESERVE_LABEL (no, name, cl_no, sort_no) VALUES (0, N'', 0, 0)")
        ' Two labels seeded as no 1 and no 2 with sort_no 1 and 2. These two are what the dialog
        ' is expected to list, so listed ends up 2 with the no 0 row left out.
        Sql("INSERT INTO MST_RESERVE_LABEL (kubun, no, name, cl_no, sort_no) VALUES (1, 1, N'初診', 0, 1)")
        Sql("INSERT INTO MST_RESERVE_LABEL (kubun, no, name, cl_no, sort_no) VALUES (1, 2, N'再診', 0, 2)")
        ' Captured inside the dialog's callback and asserted only after the Using block, once both
        ' forms are disposed.
        Dim listed As Integer = 0
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            ' FormReserve is only a way in: it opens the label dialog and then closes itself, so
            ' RunHandler can return.
            d.On(Of ValdaVik.FormReserve)(Sub(f)
                                               Press(f, "btn_reserve_label")
                                               Press(f, "btn_close")
                                           End Sub)
            ' Counts the openings of the add/edit dialog. The add press is the first opening and
            ' the edit press the second; the assert after RunHandler expects exactly 2.
            Dim addEdit As Integer = 0
            d.On(Of ValdaVik.DialogReserveLabel)(Sub(f)
                                                      Dim grid = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_rsvlbl")
                                                      ' Rows.Count includes the grid's fixed header rows,
                                                      ' so subtracting Rows.Fixed leaves only data rows.
                                                      ' This is 2 here, read before the add changes the
                                                      ' grid.
                                                      listed = grid.Rows.Count - grid.Rows.Fixed
                                                      Press(f, "btn_rsvlbl_add")
                                                      ' Selects the first data row, 初診 (no 1), so that the
                                                      ' edit press renames it. This is the second opening
                                                      ' of the add/edit dialog, which types 初診(改).
                                                      grid.Row = grid.Rows.Fixed
                                                      Press(f, "btn_rsvlbl_edit")
                                                      ' After the add, the grid holds 初診, 再診 and the new
                                                      ' 手術. Fixed + 1 is the second data row, 再診, which
                                                      ' the delete removes; the OK queued next is for its
                                                      ' confirmation.
                                                      grid.Row = grid.Rows.Fixed + 1
                                                      d.Answers.Enqueue(DialogResult.OK)
                                                      Press(f, "btn_rsvlbl_delete")
                                                      ' Queued after the delete's answer, because Answers
                                                      ' is a first-in-first-out Queue; Yes is meant for
                                                      ' the save confirmation that btn_ok raises.
                                                      d.Answers.Enqueue(DialogResult.Yes)
                                                      Press(f, "btn_ok")
                                                  End Sub)
            ' Set on Steps by dialog type directly rather than through On. The same action serves
            ' both the add and the edit opening, and addEdit tells them apart.
            d.Steps(GetType(ValdaVik.DialogReserveLabelAddEdit)) = Sub(f)
                                                                       addEdit += 1
                                                                       ' The first opening comes from the add and names the
                                                                       ' new label 手術. The second comes from the edit of
                                                                       ' row 初診 and renames it 初診(改).
                                                                       Box(Of TextBox)(f, "tbx_rsvlbl_name").Text = If(addEdit = 1, "手術", "初診(改)")
                                                                       Press(f, "btn_ok")
                                                                   End Sub
            ' FormMain's click handler is the entry point. Everything above is registered
            ' beforehand so that each screen it opens finds its step waiting.
            d.RunHandler(main, "btn_YoyakuShochi1_Click")
            Assert.Empty(d.Errors)
            Assert.Equal(2, addEdit)
        End Using
        Assert.Equal(2, listed)
        ' The labels are written back in their order, behind the fixed row (no 0) every save writes.
        Assert.Equal(1L, Value("SELECT COUNT(*) FROM MST_RESERVE_LABEL WHERE no = 1 AND name = N'初診(改)' AND sort_no = 1"))
        ' Zero rows for 再診 shows that the delete reached the database through the save, not just
        ' the grid.
        Assert.Equal(0L, Value("SELECT COUNT(*) FROM MST_RESERVE_LABEL WHERE name = N'再診'"))
        ' 手術 is stored as no 3, after the seeded 1 and 2, and as sort_no 2. With 再診 gone it stands
        ' second behind 初診(改).
        Assert.Equal(1L, Value("SELECT COUNT(*) FROM MST_RESERVE_LABEL WHERE no = 3 AND name = N'手術' AND sort_no = 2"))
        ' Exactly one no 0 row: the fixed row already present before the save is not written a
        ' second time.
        Assert.Equal(1L, Value("SELECT COUNT(*) FROM MST_RESERVE_LABEL WHERE no = 0"))
    End Sub

    <Fact>
    Public Sub Reserve_Dates_SavesTheEffectiveMonths()
        ' Removes only this key's row, so other MST_GENERAL settings are left as they are. The
        ' insert below then leaves exactly one row for the SELECT to read.
        Sql("DELETE FROM MST_GENERAL WHERE INTEGER_NO = 'PRLM_EFFECTIVE_MONTHS'")
        Sql("INSERT INTO MST_GENERAL (INTEGER_NO, SYS_INT) VALUES ('PRLM_EFFECTIVE_MONTHS', 6)")
        ' Decimal because NumericUpDown.Value is Decimal; 80 compares it with 6D.
        Dim shown As Decimal = 0
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormReserve)(Sub(f)
                                               Press(f, "btn_reserve_dates")
                                               Press(f, "btn_close")
                                           End Sub)
            d.On(Of ValdaVik.DialogReserveDates)(Sub(f)
                                                      Dim months = Box(Of NumericUpDown)(f, "updown_effective_dates")
                                                      shown = months.Value
                                                      ' Changes the months from the seeded 6 to 12; the
                                                      ' Yes queued next is for the confirmation btn_ok
                                                      ' raises.
                                                      months.Value = 12
                                                      d.Answers.Enqueue(DialogResult.Yes)
                                                      Press(f, "btn_ok")
                                                  End Sub)
            d.RunHandler(main, "btn_YoyakuShochi1_Click")
            Assert.Empty(d.Errors)
        End Using
        Assert.Equal(6D, shown)
        ' 12 read back from SYS_INT shows that the save wrote the value from the up-down control
        ' under the same key it was loaded from.
        Assert.Equal(12L, Value("SELECT SYS_INT FROM MST_GENERAL WHERE INTEGER_NO = 'PRLM_EFFECTIVE_MONTHS'"))
    End Sub

    <Fact>
    Public Sub Etc_DeadLost_EditsTheStoredNames()
        Sql("DELETE FROM MST_DEAD_LOST")
        ' A single row carrying all three names, so the unkeyed SELECTs at the end read this row.
        Sql("INSERT INTO MST_DEAD_LOST (dead, lost, adopt) VALUES (N'死亡', N'紛失', N'譲渡')")
        Dim shown As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormEtc)(Sub(f)
                                           Press(f, "btn_dead_disp")
                                           Press(f, "btn_close")
                                       End Sub)
            d.On(Of ValdaVik.DialogEtcDeadDisp)(Sub(f)
                                                     ' Reads the dead and adopt boxes, joined with "/",
                                                     ' to check that the dialog loads them from the
                                                     ' stored row.
                                                     shown = Box(Of TextBox)(f, "tbx_dead").Text & "/" & Box(Of TextBox)(f, "tbx_adopt").Text
                                                     ' Only the dead name is changed. The lost column is
                                                     ' asserted unchanged afterwards, so the save must
                                                     ' write back the untouched values too.
                                                     Box(Of TextBox)(f, "tbx_dead").Text = "永眠"
                                                     d.Answers.Enqueue(DialogResult.OK)
                                                     Press(f, "btn_ok")
                                                 End Sub)
            d.RunHandler(main, "btn_Etc6_Click")
            Assert.Empty(d.Errors)
        End Using
        Assert.Equal("死亡/譲渡", shown)
        Assert.Equal("永眠", Value("SELECT dead FROM MST_DEAD_LOST"))
        Assert.Equal("紛失", Value("SELECT lost FROM MST_DEAD_LOST"))
    End Sub

    <Fact>
    Public Sub Etc_Option_SavesTheOptionText_AndMakesTheExcelFolder()
        Sql("DELETE FROM MST_SYSTEM")
        Sql("INSERT INTO MST_SYSTEM (etc_option) VALUES (N'[A]')")
        ' A fresh folder name under the temp directory, so the folder cannot exist beforehand.
        ' That makes Directory.Exists at the end show that the save created it, and the test
        ' deletes it afterwards.
        Dim folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "excel-" & Guid.NewGuid().ToString("N"))
        ' The option text contains an apostrophe in B=it's. It also has an [IP_FORMAT_CHECK]
        ' section naming EXCEL_FORMAT with no EXCEL_PARAM, which is the case the first OK refuses.
        Dim text As String = "[A]" & vbCrLf & "B=it's" & vbCrLf & "[IP_FORMAT_CHECK]" & vbCrLf & "EXCEL_FORMAT=bemfrightpick" & vbCrLf
        Dim shown As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            Dim result As DialogResult = DialogResult.None
            d.On(Of ValdaVik.FormEtc)(Sub(f)
                                           Press(f, "btn_option")
                                           Press(f, "btn_close")
                                       End Sub)
            d.On(Of ValdaVik.DialogEtcOption)(Sub(f)
                                                   ' Captures the loaded option text, the form's Name,
                                                   ' its caption and both button labels, joined with
                                                   ' "|". An empty caption shows up as two adjacent
                                                   ' bars.
                                                   shown = String.Join("|", Box(Of TextBox)(f, "tbx_ini").Text, f.Name, f.Text, Box(Of Button)(f, "btn_ok").Text, Box(Of Button)(f, "btn_cancel").Text)
                                                   ' The check section names the analysis but not its folder: refused.
                                                   Box(Of TextBox)(f, "tbx_ini").Text = text
                                                   Press(f, "btn_ok")
                                                   ' The second text adds a quoted EXCEL_PARAM to the
                                                   ' check section and an [IP_FORMAT] section whose
                                                   ' EXCEL_PARAM is the bare folder path. This version
                                                   ' passes the check.
                                                   Box(Of TextBox)(f, "tbx_ini").Text = text & "EXCEL_PARAM=""" & folder & """" & vbCrLf & "[IP_FORMAT]" & vbCrLf & "EXCEL_FORMAT=bemfrightpick" & vbCrLf & "EXCEL_PARAM=" & folder
                                                   ' Queued only now, because the refused first OK
                                                   ' raises its own message, which is asserted as
                                                   ' Messages(0).
                                                   d.Answers.Enqueue(DialogResult.OK)
                                                   Press(f, "btn_ok")
                                                   ' Read right after the accepted OK, while the
                                                   ' callback still holds the form.
                                                   result = f.DialogResult
                                               End Sub)
            d.RunHandler(main, "btn_Etc6_Click")
            Assert.Empty(d.Errors)
            ' Messages entries are compared as "form type|caption|text". StartsWith is used, so
            ' only the start of the refusal text is checked.
            Assert.StartsWith("MessageBoxForm|EXCEL解析処理|EXCEL解析処理のパラメータが設定されていません。", d.Messages(0))
            Assert.Equal(DialogResult.OK, result)
        End Using
        ' The dialog has no title bar: no caption and no control box.
        Assert.Equal("[A]|DialogEtcOption||OK|キャンセル", shown)
        ' Only the start of the stored text is compared: the two first lines, apostrophe included,
        ' come back exactly as typed.
        Assert.StartsWith("[A]" & vbCrLf & "B=it's" & vbCrLf, CStr(Value("SELECT etc_option FROM MST_SYSTEM")))
        Assert.True(System.IO.Directory.Exists(folder))
        System.IO.Directory.Delete(folder)
    End Sub

    <Fact>
    Public Sub Etc_Era_TakesTheCalendarDayAndSaves()
        ' Removes every FLAG 11 row, so the NAME and NUM_1 read at the end come from the row this
        ' save writes.
        Sql("DELETE FROM MST_GENERAL WHERE FLAG = 11")
        Dim picked As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormEtc)(Sub(f)
                                           ' The era button is hidden in the designer; its handler is run as a click would.
                                           ScreenDriver.Handler(f, "btn_era_Click")
                                           Press(f, "btn_close")
                                       End Sub)
            d.On(Of ValdaVik.DialogEtcEra)(Sub(f)
                                                Box(Of TextBox)(f, "tbx_era_name").Text = "令和"
                                                Press(f, "btn_calendar")
                                                ' Single also asserts that exactly one
                                                ' FormCalendarEra is open, the one btn_calendar just
                                                ' opened.
                                                Dim calendar = Application.OpenForms.OfType(Of ValdaVik.FormCalendarEra)().Single()
                                                ' SelectedDay is set as the "yyyy/MM/dd" text that
                                                ' is later expected in tbx_era_date and in NUM_1.
                                                Box(Of Calender.Peaks_Calendar7)(calendar, "pkscal").SelectedDay = "2019/05/01"
                                                Press(calendar, "btn_ok")
                                                ' The calendar hides itself and closes when it loses activation. Xvfb has no
                                                ' window manager to deactivate it, so its Deactivate handler is run as Windows does.
                                                Assert.True(Member(Of Boolean)(calendar, "DialogOK"))
                                                ' Only after this call is tbx_era_date read. The
                                                ' picked day reaches the era dialog once the
                                                ' calendar's close path has run.
                                                ScreenDriver.Handler(calendar, "FormSelectTimePeriod_Deactivate")
                                                picked = Box(Of TextBox)(f, "tbx_era_date").Text
                                                ' OK for the save confirmation that btn_ok raises;
                                                ' the name and date typed above are what it stores.
                                                d.Answers.Enqueue(DialogResult.OK)
                                                Press(f, "btn_ok")
                                            End Sub)
            d.RunHandler(main, "btn_Etc6_Click")
            Assert.Empty(d.Errors)
        End Using
        Assert.Equal("2019/05/01", picked)
        Assert.Equal("令和", Value("SELECT NAME FROM MST_GENERAL WHERE FLAG = 11"))
        ' NUM_1 holds the date as the same text that was picked, not a converted value.
        Assert.Equal("2019/05/01", Value("SELECT NUM_1 FROM MST_GENERAL WHERE FLAG = 11"))
    End Sub

    <Fact>
    Public Sub MoviePath_RefusesAReservedName_ThenMakesTheFolderAndSaves()
        Sql("DELETE FROM MST_MOVIE")
        ' The seeded path is what tbx_movie_path must show on opening (asserted as shown).
        Sql("INSERT INTO MST_MOVIE (MOVIE_PATH) VALUES (N'C:\video')")
        ' Made unique so the folder cannot exist beforehand. The save must then create it, and the
        ' test deletes it at the end.
        Dim folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "video-" & Guid.NewGuid().ToString("N"))
        Dim shown As String = Nothing, warned As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            Dim result As DialogResult = DialogResult.None
            d.On(Of ValdaVik.FormMoviePath)(Sub(f)
                                                 shown = Box(Of TextBox)(f, "tbx_movie_path").Text
                                                 ' A reserved folder name in the path is warned about and OK saves nothing.
                                                 Box(Of TextBox)(f, "tbx_movie_path").Text = System.IO.Path.Combine(folder, "tmpl")
                                                 ' Read right after the text changes and before any
                                                 ' OK. The warning label is therefore updated as the
                                                 ' path is typed, not when OK is pressed.
                                                 warned = Box(Of Label)(f, "lbl_warn").Text
                                                 ' This OK shows no message box: Messages ends with
                                                 ' only the later confirmation, and the path saved is
                                                 ' the second one typed.
                                                 Press(f, "btn_ok")
                                                 Box(Of TextBox)(f, "tbx_movie_path").Text = folder
                                                 ' The only answer queued, for the single
                                                 ' confirmation the valid path raises.
                                                 d.Answers.Enqueue(DialogResult.OK)
                                                 Press(f, "btn_ok")
                                                 result = f.DialogResult
                                             End Sub)
            d.RunHandler(main, "btn_Etc3_Click")
            Assert.Empty(d.Errors)
            Assert.Equal({"MessageBoxForm|システム管理|動画の保存先を変更します。よろしいですか？"}, d.Messages)
            Assert.Equal(DialogResult.OK, result)
        End Using
        Assert.Equal("C:\video", shown)
        Assert.Equal("予約済みのフォルダ名「tmpl」は使用できません", warned)
        Assert.True(System.IO.Directory.Exists(folder))
        System.IO.Directory.Delete(folder)
        ' The stored path is the folder exactly as typed, with no trailing separator added.
        Assert.Equal(folder, Value("SELECT MOVIE_PATH FROM MST_MOVIE"))
    End Sub

    <Fact>
    Public Sub ImgCategory_AddsLargeAndSmallGroupsAfterRefusingATakenName_SaveStopsAtItsHiddenSql()
        ' All four image tables are emptied in one batch so only the rows seeded below exist.
        Sql("DELETE FROM MST_IMG_CATEGORY; DELETE FROM MST_IMG_LARGE_GRP; DELETE FROM MST_IMG_SMALL_GRP; DELETE FROM MST_IMG_OTHER_GRP")
        ' Two categories. Below, each gets one large group, and both small groups belong to large
        ' group 2 (腹部) with codes 1 and 2.
        Sql("INSERT INTO MST_IMG_CATEGORY (img_category_id, img_category, disp_order) VALUES (1, N'レントゲン', 1), (2, N'エコー', 2)")
        Sql("INSERT INTO MST_IMG_LARGE_GRP (img_large_grp_id, img_category_id, img_large_grp, disp_order, delete_flag) VALUES (1, 1, N'胸部', 1, 0), (2, 2, N'腹部', 1, 0)")
        Sql("INSERT INTO MST_IMG_SMALL_GRP (img_small_grp_id, img_large_grp_id, img_small_grp, disp_order, delete_flag) VALUES (1, 2, N'肝臓', 2, 0), (2, 2, N'腎臓', 1, 0)")
        Dim listed As String = Nothing, larges As String = Nothing, smalls As String = Nothing, newSmall As Integer, addedSmall As Integer
        Dim stopped As Exception = Nothing, smallStop As Exception = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormImgCategory)(Sub(f)
                                                   Dim categories = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_category")
                                                   Dim large = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_large_grp")
                                                   ' Reads the grp_name column of each data row of the
                                                   ' category grid, in display order.
                                                   listed = String.Join("|", Enumerable.Range(categories.Rows.Fixed, categories.Rows.Count - categories.Rows.Fixed).Select(Function(r) CStr(categories(r, "grp_name"))))
                                                   ' Selects レントゲン, so the large group added next
                                                   ' belongs to category 1.
                                                   categories.Row = categories.Rows.Fixed
                                                   ' The new large group gets its first small group, whose grid reads its code column
                                                   ' by a hidden name (W.ap): its SelChange stops there.
                                                   stopped = ScreenDriver.Cause(Assert.ThrowsAny(Of Exception)(Sub() Press(f, "btn_large_grp_add")))
                                                   ' Read from the DataTable after the exception, so
                                                   ' the empty-named small group was already added when
                                                   ' the grid failed. Its id is asserted as 3.
                                                   newSmall = CInt(Box(Of DataTable)(f, "dt_small_grp").Select("img_small_grp = ''")(0)("img_small_grp_id"))
                                                   ' Read after the failed add: the large grid already
                                                   ' shows the new 四肢 behind 胸部.
                                                   larges = String.Join("|", Enumerable.Range(large.Rows.Fixed, large.Rows.Count - large.Rows.Fixed).Select(Function(r) CStr(large(r, "img_large_grp"))))
                                                   ' A small group under the first large group: its dialog adds it, and the grid stops
                                                   ' at the same hidden code column.
                                                   large.Row = large.Rows.Fixed
                                                   ' Cause unwraps the thrown exception to the one
                                                   ' asserted as InvalidCastException below.
                                                   smallStop = ScreenDriver.Cause(Assert.ThrowsAny(Of Exception)(Sub() Press(f, "btn_small_grp_add")))
                                                   Dim small = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_small_grp")
                                                   ' With 胸部 selected, the small grid shows only the 肺野
                                                   ' just added. The empty-named group belongs to 四肢,
                                                   ' and 腹部's groups belong to another category.
                                                   smalls = String.Join("|", Enumerable.Range(small.Rows.Fixed, small.Rows.Count - small.Rows.Fixed).Select(Function(r) CStr(small(r, "img_small_grp"))))
                                                   ' 肺野 gets id 4. Ids 1 and 2 are held by 腹部's small
                                                   ' groups and 3 by 四肢's new one, across large groups.
                                                   addedSmall = CInt(Box(Of DataTable)(f, "dt_small_grp").Select("img_small_grp = '肺野'")(0)("img_small_grp_id"))
                                                   ' The save fails and shows its error; Cancel then
                                                   ' closes the screen.
                                                   Press(f, "btn_ok")
                                                   Press(f, "btn_cancel")
                                               End Sub)
            d.On(Of ValdaVik.DialogImgLargeGrpAddEdit)(Sub(a)
                                                            ' The first name is taken in this category: the dialog refuses it and stays open.
                                                            Box(Of TextBox)(a, "tbx_large_grp").Text = "胸部"
                                                            ' 胸部 already exists in category 1, so this OK raises
                                                            ' the registration error that becomes Messages(0)
                                                            ' and leaves the dialog open.
                                                            Press(a, "btn_ok")
                                                            Box(Of TextBox)(a, "tbx_large_grp").Text = "四肢"
                                                            Press(a, "btn_ok")
                                                        End Sub)
            d.On(Of ValdaVik.DialogImgSmallGrpAddEdit)(Sub(a)
                                                            Box(Of TextBox)(a, "tbx_small_grp").Text = "肺野"
                                                            Press(a, "btn_ok")
                                                        End Sub)
            ' Queued in the order the prompts are expected: OK for the duplicate-name error, Yes
            ' for the save confirmation, OK for the save's error message. Three answers for three
            ' Messages.
            For Each answer In {DialogResult.OK, DialogResult.Yes, DialogResult.OK}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_Etc2_Click")
            Assert.Empty(d.Errors)
            ' The save's statements are hidden text (W.ap): the stand-in refuses what is left, the save
            ' shows that error and rolls back, and the screen is left with Cancel (the add stopped before it
            ' marked the change, so Cancel does not ask).
            Assert.Equal(3, d.Messages.Count)
            ' Large-group duplicates quote the name in 「」. The small-group edit test below expects
            ' the name followed by a space instead.
            Assert.Equal("MessageBoxForm|登録エラー|「胸部」は既に登録されています。", d.Messages(0))
            Assert.Equal("MessageBoxForm|画像カテゴリ設定|画像カテゴリを保存します。よろしいですか？", d.Messages(1))
        End Using
        Assert.Equal("レントゲン|エコー", listed)
        ' 腹部 is absent because it belongs to category 2; only 胸部 and the new 四肢 show for レントゲン.
        Assert.Equal("胸部|四肢", larges)
        ' Its first small group takes the next free code, above the highest code in use.
        Assert.Equal(3, newSmall)
        Assert.IsType(Of InvalidCastException)(stopped)
        ' The stack trace ties the InvalidCastException to the small grid's SelChange handler
        ' rather than to the add itself.
        Assert.Contains("c1fg_small_grp_SelChange", stopped.StackTrace)
        Assert.Equal("肺野", smalls)
        ' The dialog's small group also takes a free code, not one another large group's small group holds.
        Assert.Equal(4, addedSmall)
        ' The small group dialog's add fails with the same exception type as the large group add.
        Assert.IsType(Of InvalidCastException)(smallStop)
        ' The database still holds only the two seeded large groups, so 四肢 was not kept by the
        ' failed save.
        Assert.Equal({"1|1|胸部", "2|2|腹部"}, RowTexts("SELECT img_large_grp_id, img_category_id, img_large_grp FROM MST_IMG_LARGE_GRP ORDER BY img_large_grp_id"))
    End Sub

    ''' <summary>Deleting a category with two large groups takes both groups with it.</summary>
    <Fact>
    Public Sub ImgCategory_DeletesACategoryWithItsLargeGroups()
        Sql("DELETE FROM MST_IMG_CATEGORY; DELETE FROM MST_IMG_LARGE_GRP; DELETE FROM MST_IMG_SMALL_GRP; DELETE FROM MST_IMG_OTHER_GRP")
        Sql("INSERT INTO MST_IMG_CATEGORY (img_category_id, img_category, disp_order) VALUES (1, N'レントゲン', 1), (2, N'エコー', 2)")
        ' Category 1 has two large groups, 胸部 and 腹部; category 2 has one, 心臓. This makes both the
        ' cascade and what survives visible.
        Sql("INSERT INTO MST_IMG_LARGE_GRP (img_large_grp_id, img_category_id, img_large_grp, disp_order, delete_flag) VALUES (1, 1, N'胸部', 1, 0), (2, 1, N'腹部', 2, 0), (3, 2, N'心臓', 3, 0)")
        Dim left As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormImgCategory)(Sub(f)
                                                   Dim categories = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_category")
                                                   categories.Row = categories.Rows.Fixed
                                                   Press(f, "btn_category_delete")
                                                   ' Joins the remaining category names, then the
                                                   ' remaining large group names, into one string. The
                                                   ' result shows the category and both its groups gone
                                                   ' from the screen's tables.
                                                   left = String.Join("|", Box(Of DataTable)(f, "dt_category").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("img_category")))) & "|" &
                                                       String.Join("|", Box(Of DataTable)(f, "dt_large_grp").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("img_large_grp"))))
                                                   f.Close()
                                               End Sub)
            ' Two answers queued in first-in-first-out order, OK then Yes, for the prompts raised
            ' from the delete through the close.
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_Etc2_Click")
            Assert.Empty(d.Errors)
        End Using
        ' Only エコー and its 心臓 are left; both of レントゲン's large groups went with it.
        Assert.Equal("エコー|心臓", left)
    End Sub

    ''' <summary>Editing a small group keeps its own name, and refuses a name taken by another one.</summary>
    <Fact>
    Public Sub ImgCategory_EditsASmallGroupRefusingATakenName()
        Sql("DELETE FROM MST_IMG_CATEGORY; DELETE FROM MST_IMG_LARGE_GRP; DELETE FROM MST_IMG_SMALL_GRP; DELETE FROM MST_IMG_OTHER_GRP")
        Sql("INSERT INTO MST_IMG_CATEGORY (img_category_id, img_category, disp_order) VALUES (1, N'レントゲン', 1)")
        Sql("INSERT INTO MST_IMG_LARGE_GRP (img_large_grp_id, img_category_id, img_large_grp, disp_order, delete_flag) VALUES (1, 1, N'胸部', 1, 0)")
        ' Two small groups under one large group, 肺野 (1) and 心陰影 (2). This gives the edited row
        ' both its own name and a taken one to try.
        Sql("INSERT INTO MST_IMG_SMALL_GRP (img_small_grp_id, img_large_grp_id, img_small_grp, disp_order, delete_flag) VALUES (1, 1, N'肺野', 1, 0), (2, 1, N'心陰影', 2, 0)")
        Dim names As String = Nothing, results As New List(Of DialogResult)
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            ' One queue serves both dialog openings. The first edit takes 肺野, its own name, which
            ' is accepted. The second takes 心陰影, which is refused, and then 肺門, which is accepted.
            Dim typed As New Queue(Of String)({"肺野", "心陰影", "肺門"})
            d.On(Of ValdaVik.FormImgCategory)(Sub(f)
                                                   ' Each edit closes with OK, and the small grid then stops at its hidden code column (W.ap).
                                                   Assert.ThrowsAny(Of InvalidCastException)(Sub() Press(f, "btn_small_grp_edit"))
                                                   Assert.ThrowsAny(Of InvalidCastException)(Sub() Press(f, "btn_small_grp_edit"))
                                                   names = String.Join("|", Box(Of DataTable)(f, "dt_small_grp").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("img_small_grp"))))
                                                   f.Close()
                                               End Sub)
            d.On(Of ValdaVik.DialogImgSmallGrpAddEdit)(Sub(a)
                                                            ' Keeps typing while names remain and the dialog is
                                                            ' still undecided. A refused name leaves
                                                            ' DialogResult at None, so the next name is tried;
                                                            ' an accepted one ends the loop.
                                                            Do While typed.Count > 0 AndAlso a.DialogResult = DialogResult.None
                                                                Box(Of TextBox)(a, "tbx_small_grp").Text = typed.Dequeue()
                                                                Press(a, "btn_ok")
                                                            Loop
                                                            ' One entry per opening. Both are OK, because each
                                                            ' opening ends on an accepted name.
                                                            results.Add(a.DialogResult)
                                                        End Sub)
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_Etc2_Click")
            ' Only the first message is checked: the refusal of 心陰影, with the name followed by a
            ' space and no brackets.
            Assert.Equal({"MessageBoxForm|登録エラー|心陰影 は既に登録されています。"}, d.Messages.Take(1))
        End Using
        Assert.Equal("OK|OK", String.Join("|", results))
        ' The first row went from 肺野 to 肺門, and 心陰影 is unchanged. Editing a row to its own name is
        ' therefore accepted without complaint.
        Assert.Equal("肺門|心陰影", names)
    End Sub

    ''' <summary>Editing a large group refuses a name another large group of its category holds.</summary>
    <Fact>
    Public Sub ImgCategory_EditsALargeGroupRefusingATakenName()
        Sql("DELETE FROM MST_IMG_CATEGORY; DELETE FROM MST_IMG_LARGE_GRP; DELETE FROM MST_IMG_SMALL_GRP; DELETE FROM MST_IMG_OTHER_GRP")
        Sql("INSERT INTO MST_IMG_CATEGORY (img_category_id, img_category, disp_order) VALUES (1, N'レントゲン', 1)")
        Sql("INSERT INTO MST_IMG_LARGE_GRP (img_large_grp_id, img_category_id, img_large_grp, disp_order, delete_flag) VALUES (1, 1, N'胸部', 1, 0), (2, 1, N'腹部', 2, 0)")
        Dim names As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            ' 腹部 is held by the other large group of the same category and is refused; 頭部 is then
            ' accepted.
            Dim typed As New Queue(Of String)({"腹部", "頭部"})
            d.On(Of ValdaVik.FormImgCategory)(Sub(f)
                                                   ' No row is chosen, so the edit works on the grid's
                                                   ' current row, the first one, 胸部. Unlike the
                                                   ' small-group edit, this press is expected to return
                                                   ' normally.
                                                   Press(f, "btn_large_grp_edit")
                                                   names = String.Join("|", Box(Of DataTable)(f, "dt_large_grp").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("img_large_grp"))))
                                                   f.Close()
                                               End Sub)
            d.On(Of ValdaVik.DialogImgLargeGrpAddEdit)(Sub(a)
                                                            Do While typed.Count > 0 AndAlso a.DialogResult = DialogResult.None
                                                                Box(Of TextBox)(a, "tbx_large_grp").Text = typed.Dequeue()
                                                                Press(a, "btn_ok")
                                                            Loop
                                                        End Sub)
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_Etc2_Click")
            Assert.Equal({"MessageBoxForm|登録エラー|「腹部」は既に登録されています。"}, d.Messages.Take(1))
        End Using
        ' 胸部 was renamed to 頭部, and 腹部 kept its place after it.
        Assert.Equal("頭部|腹部", names)
    End Sub

    <Fact>
    Public Sub Taboo_AddsASet_RefusesATakenNumber_SaveStopsAtItsHiddenInsert()
        Sql("DELETE FROM MST_TABOO")
        ' Set codes 1, 2 and A are taken, so the dialog opens proposing 3 (asserted as proposed).
        Sql("INSERT INTO MST_TABOO (set_code, name_char) VALUES ('1', N'ア'), ('2', N'イ'), ('A', N'ン')")
        Dim proposed As String = Nothing
        Dim listed As Integer
        ' Starts at Abort, so the None asserted later must have been set by the form after its OK.
        Dim afterSave As DialogResult = DialogResult.Abort
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogTabooAddEdit)(Sub(f)
                                                      Dim code = Box(Of TextBox)(f, "tbx_set_code")
                                                      proposed = code.Text
                                                      ' A number already taken is refused and the dialog stays open.
                                                      code.Text = "1"
                                                      Box(Of TextBox)(f, "tbx_name_char").Text = "ウ"
                                                      ' Code 1 is refused with the message asserted below,
                                                      ' and the dialog stays open.
                                                      Press(f, "btn_ok")
                                                      ' Puts back the proposed code, so the second OK is
                                                      ' accepted with ウ.
                                                      code.Text = proposed
                                                      Press(f, "btn_ok")
                                                  End Sub)
            d.On(Of ValdaVik.FormTaboo)(Sub(f)
                                             Press(f, "btn_add")
                                             Dim user = Box(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_user")
                                             ' Data rows of the user grid counted after the add;
                                             ' the test expects 3.
                                             listed = user.Rows.Count - user.Rows.Fixed
                                             ' OK for the confirmation of the save that btn_ok
                                             ' starts.
                                             d.Answers.Enqueue(DialogResult.OK)
                                             Press(f, "btn_ok")
                                             ' None here means the failed save left the screen
                                             ' open; Cancel then closes it.
                                             afterSave = f.DialogResult
                                             Press(f, "btn_cancel")
                                         End Sub)
            ' FormMain keeps the button hidden; its handler still opens the screen.
            d.RunHandler(main, "btn_Etc4_Click")
            Assert.Empty(d.Errors)
            ' Contains rather than equality, since the save's own error also lands in Messages.
            Assert.Contains(d.Messages, Function(m) m.Contains("セット番号 1 は登録済みです。"))
        End Using
        Assert.Equal("3", proposed)
        Assert.Equal(3, listed)
        ' The insert's column list is hidden text: the database refuses it, the screen rolls the
        ' delete back, shows the error and stays open.
        Assert.Equal(DialogResult.None, afterSave)
        ' Still exactly the three seeded rows, so the failed save left nothing behind.
        Assert.Equal({"1|ア", "2|イ", "A|ン"}, RowTexts("SELECT set_code, name_char FROM MST_TABOO ORDER BY set_code"))
    End Sub

    <Fact>
    Public Sub UserFlag_ShowsAndSavesBothFlags()
        Sql("DELETE FROM MST_USER_FLAG")
        ' Flag 1 is in use with a name and flag 2 is unused. Flag 2's panel should therefore open
        ' disabled (the last part of shown).
        Sql("INSERT INTO MST_USER_FLAG (is_use1, is_use2, name1, name2) VALUES (1, 0, N'要注意', N'')")
        Dim shown As String = Nothing
        Dim results As New List(Of DialogResult)
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormUserFlag)(Sub(f)
                                                ' Joins the loaded state of flag 1 (checked and
                                                ' name) and whether flag 2's panel is enabled, for
                                                ' example "True|要注意|False".
                                                shown = Box(Of CheckBox)(f, "cbx_is_use1").Checked & "|" & Box(Of TextBox)(f, "tbx_name1").Text & "|" & Box(Of Panel)(f, "pnl_userflag2").Enabled
                                                Box(Of CheckBox)(f, "cbx_is_use2").Checked = True
                                                Box(Of TextBox)(f, "tbx_name2").Text = "DM不要"
                                                ' Cancel keeps the screen open; OK saves and closes it.
                                                d.Answers.Enqueue(DialogResult.Cancel)
                                                Press(f, "btn_ok")
                                                ' Still None after the Cancel answer, because the
                                                ' form stays open.
                                                results.Add(f.DialogResult)
                                                d.Answers.Enqueue(DialogResult.OK)
                                                Press(f, "btn_ok")
                                                results.Add(f.DialogResult)
                                            End Sub)
            d.RunHandler(main, "btn_Etc5_Click")
            Assert.Empty(d.Errors)
        End Using
        Assert.Equal("True|要注意|False", shown)
        Assert.Equal({DialogResult.None, DialogResult.OK}, results.ToArray())
        ' Both flags come back as True with both names, so the second OK saved flag 2's new state
        ' too.
        Assert.Equal({"True|True|要注意|DM不要"}, RowTexts("SELECT is_use1, is_use2, name1, name2 FROM MST_USER_FLAG"))
    End Sub
End Class
