Imports C1.Win.C1FlexGrid
Imports ValdaVik

''' <summary>
''' The prevention masters (vaccines, heartworm, flea and tick, rabies) and the prevention
''' print settings, each opened from FormMain's button handler the way a click opens it, against the
''' SQL stand-in. Where a screen's SQL or text is hidden (W.ap) the test checks where it stops.
''' </summary>
Public Class PreventionMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Taking the fixture makes xUnit create one SqlServerFixture for the whole class and share it
    ''' with every test here; the instance is not kept because the tests reach the database only
    ''' through the Sql, Rows, Value and RowTexts helpers.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
    End Sub

    ''' <summary>
    ''' Returns the first column of each row as text, in the order the query yields them, so callers
    ''' add ORDER BY whenever order is asserted; a query with no rows gives an empty array, which
    ''' the empty-settings check near the print-style test relies on.
    ''' </summary>
    Private Shared Function Names(sql As String) As String()
        Return Rows(sql).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Reads one named column from the grid's data rows only: the range starts after the fixed
    ''' header rows, so with Fixed = 1 and Count = 3 it reads rows 1 and 2. Rows hidden by a filter
    ''' are still read, which is why the category test counts visible rows itself.
    ''' </summary>
    Private Shared Function GridColumn(grid As C1FlexGrid, col As String) As String()
        Return Enumerable.Range(grid.Rows.Fixed, grid.Rows.Count - grid.Rows.Fixed).Select(Function(r) CStr(grid(r, col))).ToArray()
    End Function

    ''' <summary>Where an error met while driving came from (its first frame in the program).</summary>
    Private Shared Function Origins(d As ScreenDriver) As String()
        ' Each driver error becomes its type name plus the first stack line inside the program:
        ' ToString is split on line feeds and trimmed (dropping any carriage return), and the
        ' first line beginning "at ValdaVik." is kept. With no such line FirstOrDefault gives
        ' Nothing and only the type name and a space remain. Tests check this for emptiness or for
        ' a "Type at ValdaVik.Class.Method" prefix.
        Return d.Errors.Select(Function(ex) ex.GetType().Name & " " & ex.ToString().Split({vbLf}, StringSplitOptions.None).Select(Function(l) l.Trim()).FirstOrDefault(Function(l) l.StartsWith("at ValdaVik."))).ToArray()
    End Function

    <Fact>
    Public Sub Rabies_ProductNames_AddEditSave_ThenReadBackWhenOpenedAgain()
        ' The table is emptied first so the read-back below sees only the two seeded names, with
        ' Seq 1 and 2.
        Sql("DELETE FROM PvntKyoken_ProductName")
        Sql("INSERT INTO PvntKyoken_ProductName (ProductName, Seq) VALUES ('Rabivac', 1), ('Nobivac', 2)")
        Dim listed As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            ' Names are dequeued each time the add/edit dialog opens, so the first opening (the
            ' add) gets the first name and the second opening (the edit) gets the second.
            Dim typed As New Queue(Of String)({"Rabisin", "Rabivac N"})
            ' Steps are keyed by form type; pressing the button opens the product-name dialog
            ' modally, so its step runs before f.Close is reached.
            d.On(Of FormPvntKyoken)(Sub(f)
                                        Press(f, "btn_product_name")
                                        f.Close()
                                    End Sub)
            d.On(Of DialogPvntKyokenProductNameAddEdit)(Sub(a)
                                                            Member(Of TextBox)(a, "tbx_product_name").Text = typed.Dequeue()
                                                            Press(a, "btn_ok")
                                                        End Sub)
            d.On(Of DialogPvntKyokenProductName)(Sub(p)
                                                     Dim grid = Member(Of C1FlexGrid)(p, "c1fg")
                                                     ' The grid is read before any change, to prove the
                                                     ' dialog loaded the seeded rows in Seq order.
                                                     listed = GridColumn(grid, "ProductName")
                                                     Press(p, "btn_add_item")
                                                     ' Selecting the first data row makes the edit rename
                                                     ' the first seeded row rather than the row just
                                                     ' added.
                                                     grid.Row = grid.Rows.Fixed
                                                     Press(p, "btn_edit_item")
                                                     Press(p, "btn_ok")
                                                 End Sub)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi5_Click")
            Assert.Empty(Origins(d))
            ' Each recorded message reads "form type|caption|text".
            Assert.Equal({"MessageBoxForm|保存の確認|製品名の一覧を保存します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal({"Rabivac", "Nobivac"}, listed)
        ' Worked result: Seq 1 holds the edited name, Seq 2 is untouched, and the added name is
        ' written as Seq 3 after the existing rows.
        Assert.Equal({"Rabivac N", "Nobivac", "Rabisin"}, Names("SELECT ProductName FROM PvntKyoken_ProductName ORDER BY Seq"))

        ' The rows written above are read back by the rabies screen opened again (its own
        ' SELECT, shown in its grid).
        Using main As New FormMain, d As New ScreenDriver
            ' A fresh FormMain and driver read the table again, so nothing from the first
            ' session's grid can leak into the check.
            d.On(Of FormPvntKyoken)(Sub(f)
                                        Press(f, "btn_product_name")
                                        f.Close()
                                    End Sub)
            d.On(Of DialogPvntKyokenProductName)(Sub(p)
                                                     listed = GridColumn(Member(Of C1FlexGrid)(p, "c1fg"), "ProductName")
                                                     ' Cancel closes the list without a confirmation, so
                                                     ' no answers are queued for this run.
                                                     Press(p, "btn_cancel")
                                                 End Sub)
            d.RunHandler(main, "btn_YoyakuShochi5_Click")
            Assert.Empty(Origins(d))
        End Using
        Assert.Equal({"Rabivac N", "Nobivac", "Rabisin"}, listed)
    End Sub

    <Fact>
    Public Sub PrtSetting_AntibodyTestComments_AddEditDeleteSave()
        ' Seeded with abt_nr 1 and 2; abt_lang_code is the value read back below.
        Sql("DELETE FROM MST_PVNT_PRT_ABT_CO")
        Sql("INSERT INTO MST_PVNT_PRT_ABT_CO (abt_lang_code, abotype, abt_nr) VALUES ('FIV', 'ELISA', 1), ('FeLV old', 'PCR', 2)")
        Dim listed As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            ' As with the product names, the add dialog takes the first text and the edit takes
            ' the second.
            Dim typed As New Queue(Of String)({"FeLV", "FIV 2"})
            d.On(Of FormPvntPrtSetting)(Sub(f)
                                            Press(f, "btn_abt_co")
                                            f.Close()
                                        End Sub)
            d.On(Of DialogPvntAntibodyTestCoAddEdit)(Sub(a)
                                                         Member(Of TextBox)(a, "tbx_name").Text = typed.Dequeue()
                                                         ' The type field gets the same value for both the
                                                         ' add and the edit.
                                                         Member(Of TextBox)(a, "tbx_type").Text = "ELISA"
                                                         Press(a, "btn_ok")
                                                     End Sub)
            d.On(Of DialogPvntPrtAntibodyTestCo)(Sub(p)
                                                     Dim grid = Member(Of C1FlexGrid)(p, "c1fg_abt_co")
                                                     listed = GridColumn(grid, "abt_name")
                                                     Press(p, "btn_add_item")
                                                     ' After the add the grid holds three rows: the two
                                                     ' seeded ones and the new one last. The edit renames
                                                     ' the first row, and Fixed + 1 then selects the
                                                     ' second seeded row for deletion.
                                                     grid.Row = grid.Rows.Fixed
                                                     Press(p, "btn_edit_item")
                                                     grid.Row = grid.Rows.Fixed + 1
                                                     Press(p, "btn_delete_item")
                                                     Press(p, "btn_ok")
                                                 End Sub)
            ' Answers are taken in the order the boxes appear, one per box; this run needs two,
            ' with Yes last for the save confirmation.
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            Assert.Empty(Origins(d))
        End Using
        Assert.Equal({"FIV", "FeLV old"}, listed)
        ' Worked result: the edited first row keeps first place and the added row takes the second
        ' place left by the deleted one, so only two rows remain.
        Assert.Equal({"FIV 2", "FeLV"}, Names("SELECT abt_lang_code FROM MST_PVNT_PRT_ABT_CO ORDER BY abt_nr"))
    End Sub

    ''' <summary>Opens a FormMain screen by its handler, presses one of its buttons and closes the dialog
    ''' that opens (after onDialog); returns the message boxes and the errors met.</summary>
    Private Shared Function Run(handler As String, screen As Type, button As String, dialog As Type, Optional onDialog As Action(Of Form) = Nothing) As String()
        ' Each call builds its own FormMain and driver, so successive Run calls in one test share
        ' no screen state.
        Using main As New FormMain, d As New ScreenDriver
            d.Steps(screen) = Sub(f)
                                  ' An empty button name means the screen is only opened and
                                  ' closed, which exercises its Load alone.
                                  If button <> "" Then Press(f, button)
                                  f.Close()
                              End Sub
            ' With no dialog type, no step is set for whatever the button opens.
            If dialog IsNot Nothing Then
                d.Steps(dialog) = Sub(f)
                                      If onDialog IsNot Nothing Then onDialog(f)
                                      f.Close()
                                  End Sub
            End If
            d.RunHandler(main, handler, 20)
            ' Message boxes are prefixed "MSG " so callers can tell them apart from the error
            ' origins that follow them in the same array.
            Return d.Messages.Select(Function(m) "MSG " & m).Concat(Origins(d)).ToArray()
        End Using
    End Function

    ''' <summary>The pet kinds the vaccine and heartworm lists offer (MST_PET_KIND: 犬, 猫 in use).</summary>
    Private Shared Sub PetKinds()
        Sql("DELETE FROM MST_PET_KIND")
        ' Both kinds have use_flag 1, so the vaccine dialog's kind list is expected to offer both,
        ' in SNO order.
        Sql("INSERT INTO MST_PET_KIND (SNO, pet_kind_id, pet_kind_name, use_flag) VALUES (1, 1, N'犬', 1), (2, 2, N'猫', 1)")
    End Sub

    ''' <summary>The vaccine list reads its two rows and the pet kinds in use; an edit with no row chosen
    ''' is refused; the add dialog refuses an empty name, then adds a vaccine; OK saves the list.</summary>
    <Fact>
    Public Sub Vaccines_ListAddSave()
        PetKinds()
        Sql("DELETE FROM MST_PVNT_VACCINE")
        ' Both vaccines have vactype 1 and sort_no 1 and 2, so both appear under the default
        ' category.
        Sql("INSERT INTO MST_PVNT_VACCINE (vaccine_id, vaccine_name, period, use_flg, period_unit, remarks, vactype, sort_no) VALUES (1, 'DHPPi', 12, 1, 'M', '', 1, 1), (2, 'Lepto', 6, 1, 'M', '', 1, 2)")
        Dim listed As String() = Nothing, kinds As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntVaccine)(Sub(f)
                                         Press(f, "btn_vac_pvnt")
                                         f.Close()
                                     End Sub)
            d.On(Of DialogPvntVaccineAddEdit)(Sub(a)
                                                  ' This first OK runs with the name still empty; the
                                                  ' dialog stays open, and only then are the name and
                                                  ' interval filled in.
                                                  Press(a, "btn_ok")
                                                  Member(Of TextBox)(a, "tbx_name").Text = "Rabies"
                                                  Member(Of ComboBox)(a, "cbbx_interval").SelectedIndex = 1
                                                  Press(a, "btn_ok")
                                              End Sub)
            d.On(Of DialogPvntVaccine)(Sub(v)
                                           Dim grid = Member(Of C1FlexGrid)(v, "c1fg_vac")
                                           listed = GridColumn(grid, "vaccine_name")
                                           kinds = Member(Of ComboBox)(v, "cbbx_kind").Items.Cast(Of String)().ToArray()
                                           ' Row -1 leaves no row selected, so the edit that
                                           ' follows is refused with the select-a-row notice
                                           ' rather than opening the add/edit dialog.
                                           grid.Row = -1
                                           Press(v, "btn_edit_item")
                                           Press(v, "btn_add_item")
                                           Press(v, "btn_ok")
                                       End Sub)
            ' OK answers the select-a-row notice and Yes answers the save confirmation, in the
            ' order the two boxes appear.
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi2_Click")
            Assert.Empty(Origins(d))
            ' Only two boxes are recorded, so the refused empty name in the add dialog raised no
            ' message box.
            Assert.Equal({"MessageBoxForm|お知らせ|行を選択してください。", "MessageBoxForm|確認|ワクチンの設定を登録します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal({"DHPPi", "Lepto"}, listed)
        Assert.Equal({"犬", "猫"}, kinds)
        ' RowTexts joins each row's columns with "|"; the added vaccine is given sort_no 3, after
        ' the two seeded ones.
        Assert.Equal({"DHPPi|12|M|1", "Lepto|6|M|2", "Rabies|1|M|3"}, RowTexts("SELECT vaccine_name, period, period_unit, sort_no FROM MST_PVNT_VACCINE ORDER BY sort_no"))
    End Sub

    ''' <summary>The vaccine list shows the vaccines of the chosen category under the chosen kind.</summary>
    <Fact>
    Public Sub Vaccines_ShowsTheChosenCategorysRows()
        PetKinds()
        Sql("DELETE FROM MST_PVNT_VACCINE")
        ' The second vaccine is vactype 2 here, so it belongs to a different category from the
        ' first.
        Sql("INSERT INTO MST_PVNT_VACCINE (vaccine_id, vaccine_name, period, use_flg, period_unit, remarks, vactype, sort_no) VALUES (1, 'DHPPi', 12, 1, 'M', '', 1, 1), (2, 'Lepto', 6, 1, 'M', '', 2, 2)")
        Dim shown As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntVaccine)(Sub(f)
                                         Press(f, "btn_vac_pvnt")
                                         f.Close()
                                     End Sub)
            d.On(Of DialogPvntVaccine)(Sub(v)
                                           Dim grid = Member(Of C1FlexGrid)(v, "c1fg_vac")
                                           ' Rows of other categories stay in the grid but are
                                           ' hidden, so only visible rows are collected;
                                           ' GridColumn would also return the hidden ones.
                                           shown = Enumerable.Range(grid.Rows.Fixed, grid.Rows.Count - grid.Rows.Fixed).Where(Function(r) grid.Rows(r).Visible).Select(Function(r) CStr(grid(r, "vaccine_name"))).ToArray()
                                           v.Close()
                                       End Sub)
            d.RunHandler(main, "btn_YoyakuShochi2_Click")
            Assert.Empty(Origins(d))
        End Using
        ' With the category left at its default, only the vactype 1 row is visible.
        Assert.Equal({"DHPPi"}, shown)
    End Sub

    ''' <summary>The antibody checks: the SELECTs are hidden and the dialog's catch shows the error; the
    ''' pet kind filter no longer fails on an empty column name, and the list, which the hidden SELECT left
    ''' without columns, stops while the dialog loads.</summary>
    <Fact>
    Public Sub AntibodyChecks_StopAtHiddenSelectWhileLoading()
        Dim met = Run("btn_YoyakuShochi2_Click", GetType(FormPvntVaccine), "btn_vac_check", Nothing)
        ' The message is the ADO.NET error raised when a command runs with no CommandText; the
        ' dialog catches it and shows it in a message box.
        Assert.Contains(met, Function(m) m.StartsWith("MSG MessageBoxForm|ExecuteReader: CommandText property has not been initialized"))
        Assert.Contains(met, Function(m) m.Contains("at ValdaVik.DialogPvntAntibodyExam.DispAbtExaminfo"))
        ' SyntaxErrorException is what a System.Data row filter throws on a bad expression; its
        ' absence shows the pet-kind filter built a valid one.
        Assert.DoesNotContain(met, Function(m) m.StartsWith("SyntaxErrorException"))
    End Sub

    ''' <summary>A repaint of the antibody dialog's guide line draws the line and leaves the dialog's controls as they are.</summary>
    <Fact>
    Public Sub AntibodyChecks_GuideLineRepaintKeepsTheControls()
        ' The dialog is constructed but never shown; the 300 by 50 bitmap gives the paint call a
        ' real Graphics to draw on.
        Using dlg As New DialogPvntAntibodyExam, bmp As New Drawing.Bitmap(300, 50), g = Drawing.Graphics.FromImage(bmp)
            Dim label = Member(Of Label)(dlg, "lbl_guide_line"), count = dlg.Controls.Count
            ' OnPaint is protected on Control, so it is reached by reflection and called with the
            ' label's own client rectangle, as a repaint would pass it.
            GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(label, {New PaintEventArgs(g, label.ClientRectangle)})
            ' The same label instance and the same control count mean painting neither replaced
            ' nor added any control.
            Assert.Same(label, Member(Of Label)(dlg, "lbl_guide_line"))
            Assert.Equal(count, dlg.Controls.Count)
        End Using
    End Sub

    ''' <summary>The heartworm list shows its two drugs with their next-visit kinds; an edit with no row
    ''' chosen is refused; the first drug is deleted and the other moves up; OK saves the list.</summary>
    <Fact>
    Public Sub Heartworm_ListDeleteSave()
        PetKinds()
        Sql("DELETE FROM MST_PVNT_FILARIA")
        Sql("INSERT INTO MST_PVNT_FILARIA (fila_id, fila_name, pet_kind, no_visit_flg, inject_flg, nextday_type, intervals, disp_order) VALUES (1, 'Cardomec', N'犬', 0, 0, 0, -1, 1), (2, 'Milbemycin', N'犬', 0, 1, 3, 6, 2)")
        Dim listed As String() = Nothing, visits As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntFilaria)(Sub(f)
                                         Press(f, "btn_drug")
                                         f.Close()
                                     End Sub)
            d.On(Of DialogPvntFilaria)(Sub(h)
                                           Dim grid = Member(Of C1FlexGrid)(h, "c1fg_fila")
                                           listed = GridColumn(grid, "fila_name")
                                           visits = GridColumn(grid, "nextday_type")
                                           ' Row -1 means no selection, so the edit is refused
                                           ' with the first message checked below.
                                           grid.Row = -1
                                           Press(h, "btn_edit_item")
                                           ' The first data row is selected so the first seeded
                                           ' drug is the one deleted.
                                           grid.Row = grid.Rows.Fixed
                                           Press(h, "btn_delete_item")
                                           Press(h, "btn_ok")
                                       End Sub)
            ' Three answers, used in box order: OK for the select-a-row notice, OK for the delete
            ' confirmation, Yes for the save confirmation; these match Messages(0) to (2).
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.Yes}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_YoyakuShochi3_Click")
            Assert.Empty(Origins(d))
            Assert.Equal("MessageBoxForm|編集|行を選択してください。", d.Messages(0))
            Assert.Contains("フィラリア設定（Cardomec）を削除します。", d.Messages(1))
            Assert.Equal("MessageBoxForm|確認|フィラリアの設定を登録します。よろしいですか？", d.Messages(2))
        End Using
        Assert.Equal({"Cardomec", "Milbemycin"}, listed)
        Assert.Equal({"選択", "6ヶ月後"}, visits)
        ' Worked result: the remaining drug keeps fila_id 2 but its disp_order drops from 2 to 1,
        ' so the order is renumbered on save.
        Assert.Equal({"2|Milbemycin|1"}, RowTexts("SELECT fila_id, fila_name, disp_order FROM MST_PVNT_FILARIA"))
    End Sub

    ''' <summary>The heartworm months: the stored months are checked; two are changed, a first OK is
    ''' answered No (nothing written), the second saves.</summary>
    <Fact>
    Public Sub HeartwormMonths_LoadAndSave()
        Sql("DELETE FROM MST_PVNT_PRT_FILA_MONTH")
        ' Only month_04 and month_05 are set; the snapshot below also reads months 3 and 6 as
        ' unchecked.
        Sql("INSERT INTO MST_PVNT_PRT_FILA_MONTH (month_04, month_05) VALUES (1, 1)")
        Dim shown As String = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntFilaria)(Sub(f)
                                         Press(f, "btn_recmd_month")
                                         f.Close()
                                     End Sub)
            d.On(Of DialogPvntFilaMonth)(Sub(m)
                                             ' The four checkbox states are captured before any
                                             ' change, joined as True/False text.
                                             shown = String.Join("|", Member(Of CheckBox)(m, "cbx_month_3").Checked, Member(Of CheckBox)(m, "cbx_month_4").Checked,
                                                                 Member(Of CheckBox)(m, "cbx_month_5").Checked, Member(Of CheckBox)(m, "cbx_month_6").Checked)
                                             Member(Of CheckBox)(m, "cbx_month_4").Checked = False
                                             Member(Of CheckBox)(m, "cbx_month_6").Checked = True
                                             ' The first OK's confirmation is answered No, which
                                             ' leaves the dialog open and writes nothing; the
                                             ' second OK is answered Yes and saves.
                                             Press(m, "btn_ok")
                                             Press(m, "btn_ok")
                                         End Sub)
            d.Answers.Enqueue(DialogResult.No)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi3_Click")
            Assert.Empty(Origins(d))
            ' The same confirmation text must appear exactly twice, once for each OK.
            Assert.Equal(2, d.Messages.Where(Function(m) m = "MessageBoxForm|確認|フィラリアの推奨月を登録します。よろしいですか？").Count())
        End Using
        Assert.Equal("False|True|True|False", shown)
        ' Worked result: month 4 was cleared and month 6 set, so of months 3 to 6 only 5 and 6 are
        ' stored as set.
        Assert.Equal({"False|False|True|True"}, RowTexts("SELECT month_03, month_04, month_05, month_06 FROM MST_PVNT_PRT_FILA_MONTH"))
    End Sub

    ''' <summary>The flea and tick screen reads its kinds by hidden SQL, so the read fails: Load shows
    ''' the error and the screen closes.</summary>
    <Fact>
    Public Sub FleaAndTick_StopsAtHiddenText()
        ' The empty button name means the screen is only loaded and closed.
        Dim met = Run("btn_YoyakuShochi4_Click", GetType(FormPvntNomi), "", Nothing)
        ' Assert.Single requires exactly one item: the message box Load shows, with no error
        ' escaping to the driver.
        Assert.StartsWith("MSG MessageBoxForm|", Assert.Single(met))
    End Sub

    ''' <summary>The health centres: the two stored centres are listed with their abbreviations; an edit with no row chosen is
    ''' refused; the add dialog refuses an empty name, then adds a centre; OK saves the list in its order.</summary>
    <Fact>
    Public Sub Rabies_HealthCentres_ListAddSave()
        Sql("DELETE FROM MST_PVNT_HEALTH_CENTER")
        Sql("INSERT INTO MST_PVNT_HEALTH_CENTER (hc_id, hc_name, hc_seq, hc_ryaku) VALUES (1, N'中央保健所', 1, N'中央'), (2, N'北保健所', 2, NULL)")
        Dim listed As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntKyoken)(Sub(f)
                                        Press(f, "btn_hc")
                                        f.Close()
                                    End Sub)
            d.On(Of DialogPvntKyokenAddEdit)(Sub(a)
                                                 ' The first OK is pressed with the name empty and is
                                                 ' refused; the dialog stays open for the name typed
                                                 ' next.
                                                 Press(a, "btn_ok")
                                                 Member(Of TextBox)(a, "tbx_name").Text = "南保健所"
                                                 Press(a, "btn_ok")
                                             End Sub)
            d.On(Of DialogPvntKyoken)(Sub(k)
                                          Dim grid = Member(Of C1FlexGrid)(k, "c1fg_hc")
                                          ' Names and abbreviations are concatenated column by
                                          ' column, so the expected array lists both names before
                                          ' both abbreviations.
                                          listed = GridColumn(grid, "hc_name").Concat(GridColumn(grid, "hc_ryaku")).ToArray()
                                          grid.Row = -1
                                          Press(k, "btn_edit_item")
                                          Press(k, "btn_add_item")
                                          Press(k, "btn_ok")
                                      End Sub)
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi5_Click")
            Assert.Empty(Origins(d))
            Assert.Equal({"MessageBoxForm|確認|行を選択してください。", "MessageBoxForm|確認|保健所の一覧を登録します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal({"中央保健所", "北保健所", "中央", ""}, listed)
        ' The added centre is given hc_seq 3, after the two seeded ones.
        Assert.Equal({"中央保健所|1", "北保健所|2", "南保健所|3"}, RowTexts("SELECT hc_name, hc_seq FROM MST_PVNT_HEALTH_CENTER ORDER BY hc_seq"))
    End Sub

    <Fact>
    Public Sub Rabies_PostponeManufacturers_StopAtHiddenText_ManufacturerAddOpens()
        ' Starting at -1 means the later check for 0 can only pass if the dialog step really read
        ' the table.
        Dim rows As Integer = -1
        Dim met As String()
        ' The manufacturers' list is hidden text: its load error is shown and the list is empty; its add dialog comes up with its captions.
        Dim shown As String = Nothing
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_manufacturer", GetType(DialogPvntKyokenManufacturer),
                  Sub(f)
                      ' The dialog's DataTable field is read directly; with its load failing it
                      ' holds no rows.
                      rows = Member(Of DataTable)(f, "dt").Rows.Count
                      ' The handler must be registered before the press, because the add dialog
                      ' opens modally inside the button handler and blocks until closed.
                      WhenShown(Of DialogPvntKyokenManufacturerAddEdit)(Sub(a)
                                                                            shown = String.Join("|", a.Name, a.Text, Member(Of Label)(a, "Label2").Text, Member(Of Button)(a, "btn_ok").Text, Member(Of Button)(a, "btn_cancel").Text)
                                                                            Press(a, "btn_cancel")
                                                                        End Sub)
                      Press(f, "btn_add_item")
                  End Sub)
        CheckErrors()
        ' Exactly one item is met, the message box carrying the CommandText error from the list's
        ' load.
        Assert.Contains("CommandText", Assert.Single(met))
        Assert.Equal(0, rows)
        Assert.Equal("DialogPvntKyokenManufacturerAddEdit|製造元の新規|製造元|登録|キャンセル", shown)
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_postpone_reason", GetType(DialogPvntKyokenPostpone))
        ' The postpone-reason dialog fails while being built, so its error reaches the driver as
        ' an origin rather than a message box.
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntKyokenPostpone.InitializeComponent"))
    End Sub

    <Fact>
    Public Sub PrtSetting_StyleAndFilariaComments_StopAtHiddenText()
        Sql("DELETE FROM MST_PRT_SETTING; DELETE FROM MST_PRT_POS")
        Sql("INSERT INTO MST_PRT_POS (sLocations) VALUES ('2,-1')")
        ' The style dialog's combo items are hidden text: its InitializeComponent stops.
        Dim met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_prt_setting", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtStyle.InitializeComponent"))
        met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_fila_co", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtFilaKensaCo.InitializeComponent"))
        ' Neither failed dialog wrote anything: the position row is as seeded and the settings
        ' table is still empty.
        Assert.Equal({"2,-1"}, Names("SELECT sLocations FROM MST_PRT_POS"))
        Assert.Empty(Names("SELECT vac_style FROM MST_PRT_SETTING"))
    End Sub

    ''' <summary>The rabies notice comments: the settings row is read into the dialog, two notices are
    ''' changed (the text check turns a typed quote into a full-width one), a first OK is answered No,
    ''' the second saves.</summary>
    <Fact>
    Public Sub PrtSetting_RabiesNoticeComments_LoadAndSave()
        Sql("DELETE FROM MST_PRT_SETTING")
        Sql("INSERT INTO MST_PRT_SETTING (jissi_type_0, jissi_hosoku_0, jissi_type_1, jissi_hosoku_1, jissi_yobi_1) VALUES (1, N'来院できません', N'延期のお知らせ', 1, N'体調不良')")
        Dim shown As String = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntPrtSetting)(Sub(f)
                                            Press(f, "btn_kyoken_co")
                                            f.Close()
                                        End Sub)
            d.On(Of DialogPvntKyokenCo)(Sub(k)
                                            ' Captures the six loaded values before anything is
                                            ' edited.
                                            shown = String.Join("|", Member(Of CheckBox)(k, "cbx_co").Checked, Member(Of TextBox)(k, "tbx_co").Text,
                                                                Member(Of TextBox)(k, "tbx_postpone_title").Text, Member(Of CheckBox)(k, "cbx_postpone_co").Checked,
                                                                Member(Of TextBox)(k, "tbx_postpone_co").Text, Member(Of CheckBox)(k, "cbx_collective").Checked)
                                            Member(Of TextBox)(k, "tbx_co").Text = "O'Neil 様は来院できません"
                                            Member(Of CheckBox)(k, "cbx_collective").Checked = True
                                            Member(Of TextBox)(k, "tbx_collective").Text = "代理入力"
                                            ' The first OK is answered No and writes nothing; the
                                            ' second is answered Yes and saves.
                                            Press(k, "btn_ok")
                                            Press(k, "btn_ok")
                                        End Sub)
            d.Answers.Enqueue(DialogResult.No)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            Assert.Empty(Origins(d))
            Assert.Equal(2, d.Messages.Where(Function(m) m.Contains("連絡票のコメントを登録します。よろしいですか？")).Count())
        End Using
        Assert.Equal("True|来院できません|延期のお知らせ|True|体調不良|False", shown)
        ' Single asserts the save updated the one existing row rather than adding another.
        Dim row = Rows("SELECT jissi_type_0, jissi_hosoku_0, jissi_type_1, jissi_hosoku_1, jissi_yobi_1, jissi_type_2, jissi_yobi_2 FROM MST_PRT_SETTING").Rows.Cast(Of DataRow)().Single()
        ' CStr turns the bit columns into "True"; the collective checkbox and its text are saved
        ' into jissi_type_2 and jissi_yobi_2.
        Assert.Equal({"True", "O’Neil 様は来院できません", "延期のお知らせ", "True", "体調不良", "True", "代理入力"}, row.ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    ''' <summary>A postponement title longer than its 50 bytes is cut after the last whole character
    ''' (here 回, whose second byte looks like a first byte) and saved so.</summary>
    <Fact>
    Public Sub PrtSetting_RabiesNoticeComments_LongTitleIsCutOnACharacter()
        Sql("DELETE FROM MST_PRT_SETTING")
        ' The other columns start empty, so only the title is written by this test.
        Sql("INSERT INTO MST_PRT_SETTING (jissi_type_0, jissi_hosoku_0, jissi_type_1, jissi_hosoku_1, jissi_yobi_1) VALUES (1, N'', N'', 1, N'')")
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntPrtSetting)(Sub(f)
                                            Press(f, "btn_kyoken_co")
                                            f.Close()
                                        End Sub)
            d.On(Of DialogPvntKyokenCo)(Sub(k)
                                            Member(Of TextBox)(k, "tbx_postpone_title").Text = "狂犬病予防注射の延期のお知らせ（体調不良のため次回の来院日に接種します）"
                                            Press(k, "btn_ok")
                                        End Sub)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            Assert.Empty(Origins(d))
        End Using
        ' Worked result: the stored title is the first 25 characters, ending at 次回; the next
        ' character, の, is dropped whole.
        Assert.Equal("狂犬病予防注射の延期のお知らせ（体調不良のため次回", CStr(Value("SELECT jissi_type_1 FROM MST_PRT_SETTING")))
    End Sub

    ''' <summary>The cat test comments: the two stored rows are listed; an edit with no row chosen is
    ''' refused, a row is added and one deleted; saving rewrites the rows by their print order, and the
    ''' update's text quotes are hidden text (W.ap.E), so the save rolls back and shows the error.</summary>
    <Fact>
    Public Sub PrtSetting_CatTestComments_ListAddDelete_SaveStopsAtHiddenQuote()
        Sql("DELETE FROM MST_PVNT_PRT_NEKO_KENSA_CO")
        ' Two rows with seq 1 and 2; general_name is the column listed and read back.
        Sql("INSERT INTO MST_PVNT_PRT_NEKO_KENSA_CO (seq, general_name, kensa_item_name) VALUES (1, 'FeLV', N'抗原'), (2, 'FIV', N'抗体')")
        Dim listed As String() = Nothing, after As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntPrtSetting)(Sub(f)
                                            Press(f, "btn_neko_co")
                                            f.Close()
                                        End Sub)
            d.On(Of DialogPvntNekoKensaCoAddEdit)(Sub(a)
                                                      Member(Of TextBox)(a, "tbx_name").Text = "FIP"
                                                      Member(Of TextBox)(a, "tbx_comment").Text = "PCR"
                                                      Press(a, "btn_ok")
                                                  End Sub)
            d.On(Of DialogPvntNekoKensaCo)(Sub(c)
                                               Dim grid = Member(Of C1FlexGrid)(c, "c1fg_neko_kensa_co")
                                               listed = GridColumn(grid, "general_name")
                                               ' With no row selected the edit shows the
                                               ' select-a-row notice (Messages(0)).
                                               grid.Row = -1
                                               Press(c, "btn_edit_item")
                                               Press(c, "btn_add_item")
                                               ' After the add the first data row is still the
                                               ' first seeded row, so it is the one deleted.
                                               grid.Row = grid.Rows.Fixed
                                               Press(c, "btn_delete_item")
                                               ' Pairs each remaining name with its seq: after the
                                               ' delete, the grid's seq values are renumbered so
                                               ' the second seeded row becomes 1 and the added row
                                               ' 2.
                                               after = GridColumn(grid, "general_name").Zip(GridColumn(grid, "seq"), Function(n, q) n & q).ToArray()
                                               ' The save fails and the dialog stays open, so
                                               ' Cancel is pressed to close it.
                                               Press(c, "btn_ok")
                                               Press(c, "btn_cancel")
                                           End Sub)
            ' Answers are consumed in the order the boxes appear; Messages(0) to (3) below are the
            ' first four of those boxes.
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            ' The failed save raises no error to the driver, because the dialog catches it and
            ' shows it as Messages(3).
            Assert.Empty(Origins(d))
            Assert.StartsWith("MessageBoxForm|確認|行を選択してから操作を実行してください。", d.Messages(0))
            Assert.Contains("「FeLV」を削除します。", d.Messages(1))
            Assert.Contains("一般名と検査項目を上書き保存します。", d.Messages(2))
            Assert.Contains("syntax error", d.Messages(3))
        End Using
        Assert.Equal({"FeLV", "FIV"}, listed)
        Assert.Equal({"FIV1", "FIP2"}, after)
        ' The failed save was rolled back, so the table still holds the two seeded rows in their
        ' seeded order.
        Assert.Equal({"FeLV", "FIV"}, Names("SELECT general_name FROM MST_PVNT_PRT_NEKO_KENSA_CO ORDER BY seq"))
    End Sub
End Class
