Imports C1.Win.C1FlexGrid
Imports ValdaVik

''' <summary>
''' The prevention masters (vaccines, heartworm, flea and tick, rabies) and the prevention
''' print settings, each opened from FormMain's button handler the way a click opens it, against the
''' SQL stand-in. Where a screen's SQL or text is hidden (W.ap) the test checks where it stops.
''' </summary>
Public Class PreventionMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    Public Sub New(server As SqlServerFixture)
    End Sub

    Private Shared Function Names(sql As String) As String()
        Return Rows(sql).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    Private Shared Function GridColumn(grid As C1FlexGrid, col As String) As String()
        Return Enumerable.Range(grid.Rows.Fixed, grid.Rows.Count - grid.Rows.Fixed).Select(Function(r) CStr(grid(r, col))).ToArray()
    End Function

    ''' <summary>Where an error met while driving came from (its first frame in the program).</summary>
    Private Shared Function Origins(d As ScreenDriver) As String()
        Return d.Errors.Select(Function(ex) ex.GetType().Name & " " & ex.ToString().Split({vbLf}, StringSplitOptions.None).Select(Function(l) l.Trim()).FirstOrDefault(Function(l) l.StartsWith("at ValdaVik."))).ToArray()
    End Function

    <Fact>
    Public Sub Rabies_ProductNames_AddEditSave_ThenReadBackWhenOpenedAgain()
        Sql("DELETE FROM PvntKyoken_ProductName")
        Sql("INSERT INTO PvntKyoken_ProductName (ProductName, Seq) VALUES ('Rabivac', 1), ('Nobivac', 2)")
        Dim listed As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            Dim typed As New Queue(Of String)({"Rabisin", "Rabivac N"})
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
                                                     listed = GridColumn(grid, "ProductName")
                                                     Press(p, "btn_add_item")
                                                     grid.Row = grid.Rows.Fixed
                                                     Press(p, "btn_edit_item")
                                                     Press(p, "btn_ok")
                                                 End Sub)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi5_Click")
            Assert.Empty(Origins(d))
            Assert.Equal({"MessageBoxForm|保存の確認|製品名の一覧を保存します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal({"Rabivac", "Nobivac"}, listed)
        Assert.Equal({"Rabivac N", "Nobivac", "Rabisin"}, Names("SELECT ProductName FROM PvntKyoken_ProductName ORDER BY Seq"))

        ' The rows written above are read back by the rabies screen opened again (its own
        ' SELECT, shown in its grid).
        Using main As New FormMain, d As New ScreenDriver
            d.On(Of FormPvntKyoken)(Sub(f)
                                        Press(f, "btn_product_name")
                                        f.Close()
                                    End Sub)
            d.On(Of DialogPvntKyokenProductName)(Sub(p)
                                                     listed = GridColumn(Member(Of C1FlexGrid)(p, "c1fg"), "ProductName")
                                                     Press(p, "btn_cancel")
                                                 End Sub)
            d.RunHandler(main, "btn_YoyakuShochi5_Click")
            Assert.Empty(Origins(d))
        End Using
        Assert.Equal({"Rabivac N", "Nobivac", "Rabisin"}, listed)
    End Sub

    <Fact>
    Public Sub PrtSetting_AntibodyTestComments_AddEditDeleteSave()
        Sql("DELETE FROM MST_PVNT_PRT_ABT_CO")
        Sql("INSERT INTO MST_PVNT_PRT_ABT_CO (abt_lang_code, abotype, abt_nr) VALUES ('FIV', 'ELISA', 1), ('FeLV old', 'PCR', 2)")
        Dim listed As String() = Nothing
        Using main As New FormMain, d As New ScreenDriver
            Dim typed As New Queue(Of String)({"FeLV", "FIV 2"})
            d.On(Of FormPvntPrtSetting)(Sub(f)
                                            Press(f, "btn_abt_co")
                                            f.Close()
                                        End Sub)
            d.On(Of DialogPvntAntibodyTestCoAddEdit)(Sub(a)
                                                         Member(Of TextBox)(a, "tbx_name").Text = typed.Dequeue()
                                                         Member(Of TextBox)(a, "tbx_type").Text = "ELISA"
                                                         Press(a, "btn_ok")
                                                     End Sub)
            d.On(Of DialogPvntPrtAntibodyTestCo)(Sub(p)
                                                     Dim grid = Member(Of C1FlexGrid)(p, "c1fg_abt_co")
                                                     listed = GridColumn(grid, "abt_name")
                                                     Press(p, "btn_add_item")
                                                     grid.Row = grid.Rows.Fixed
                                                     Press(p, "btn_edit_item")
                                                     grid.Row = grid.Rows.Fixed + 1
                                                     Press(p, "btn_delete_item")
                                                     Press(p, "btn_ok")
                                                 End Sub)
            d.Answers.Enqueue(DialogResult.OK)
            d.Answers.Enqueue(DialogResult.Yes)
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            Assert.Empty(Origins(d))
        End Using
        Assert.Equal({"FIV", "FeLV old"}, listed)
        Assert.Equal({"FIV 2", "FeLV"}, Names("SELECT abt_lang_code FROM MST_PVNT_PRT_ABT_CO ORDER BY abt_nr"))
    End Sub

    ''' <summary>Opens a FormMain screen by its handler, presses one of its buttons and closes the dialog
    ''' that opens (after onDialog); returns the message boxes and the errors met.</summary>
    Private Shared Function Run(handler As String, screen As Type, button As String, dialog As Type, Optional onDialog As Action(Of Form) = Nothing) As String()
        Using main As New FormMain, d As New ScreenDriver
            d.Steps(screen) = Sub(f)
                                  If button <> "" Then Press(f, button)
                                  f.Close()
                              End Sub
            If dialog IsNot Nothing Then
                d.Steps(dialog) = Sub(f)
                                      If onDialog IsNot Nothing Then onDialog(f)
                                      f.Close()
                                  End Sub
            End If
            d.RunHandler(main, handler, 20)
            Return d.Messages.Select(Function(m) "MSG " & m).Concat(Origins(d)).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub Vaccines_ReadTheRowsAndStopAtHiddenText_AddEditShowsFee()
        Sql("DELETE FROM MST_PVNT_VACCINE")
        Sql("INSERT INTO MST_PVNT_VACCINE (vaccine_id, vaccine_name, period, use_flg, period_unit, remarks, vactype, sort_no) VALUES (1, 'DHPPi', 12, 1, 'M', '', 1, 1)")
        Dim read As Integer = -1, after As Integer = -1, label As String = Nothing, addError As Exception = Nothing
        Dim met = Run("btn_YoyakuShochi2_Click", GetType(FormPvntVaccine), "btn_vac_pvnt", GetType(DialogPvntVaccine),
                      Sub(f)
                          Dim table = Member(Of DataTable)(f, "n_dt_mst_pvnt_vaccine")
                          read = table.Rows.Count
                          ' The add dialog as the add button opens it, on the list's working table.
                          Using add As New DialogPvntVaccineAddEdit(table, "", Nothing)
                              add.Show(f)
                              Member(Of Label)(add, "lbl_ryokin_name").Text = "stale"
                              Member(Of TextBox)(add, "tbx_ryokin_no").Text = "10001"
                              label = Member(Of Label)(add, "lbl_ryokin_name").Text
                              Member(Of TextBox)(add, "tbx_name").Text = "Rabies"
                              Try
                                  Press(add, "btn_ok")
                              Catch ex As Exception
                                  addError = ex
                              End Try
                          End Using
                          after = table.Rows.Count
                      End Sub)
        ' The grid's style names are hidden text (W.ap), so Load stops after reading the rows.
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntVaccine.DialogPvntVaccine_Load"))
        Assert.Equal(1, read)
        ' tbx_ryokin_no.TextChanged clears the fee labels; the fee lookup's column is hidden text.
        Assert.Equal("", label)
        ' A new row takes the month unit code, which is hidden text, so the add stops there.
        Assert.True(addError IsNot Nothing AndAlso addError.StackTrace.Contains("Save_Data"), String.Join(" || ", met) & " || " & If(addError Is Nothing, "no error", addError.ToString()))
        Assert.Equal(1, after)
        Assert.Equal({"DHPPi"}, Names("SELECT vaccine_name FROM MST_PVNT_VACCINE"))

        ' Antibody checks: the SELECTs are hidden and the dialog's catch shows the error; the first
        ' pet kind (the combo's text) is read and its list, which the hidden SELECT left unfilled,
        ' stops. A fee code that is not in the fee master is refused with its message.
        met = Run("btn_YoyakuShochi2_Click", GetType(FormPvntVaccine), "btn_vac_check", GetType(DialogPvntAntibodyExam),
                  Sub(f)
                      Member(Of TextBox)(f, "tbx_abt_ryokin_no").Text = "123"
                      ScreenDriver.Handler(f, "tbx_abt_ryokin_no_Leave")
                  End Sub)
        Assert.Contains(met, Function(m) m.StartsWith("MSG MessageBoxForm|ExecuteReader: CommandText property has not been initialized"))
        Assert.Contains(met, Function(m) m.StartsWith("MSG MessageBoxForm|エラー|入力された料金コードは料金マスタにありません。"))
        Assert.Contains(met, Function(m) m.Contains("at ValdaVik.DialogPvntAntibodyExam.DispAbtExaminfo"))
        Assert.DoesNotContain(met, Function(m) m.Contains("at ValdaVik.DialogPvntAntibodyExam.cbbx_pet_kind_SelectedIndexChanged"))
    End Sub

    <Fact>
    Public Sub Heartworm_StopsAtHiddenText()
        Dim met = Run("btn_YoyakuShochi3_Click", GetType(FormPvntFilaria), "btn_drug", GetType(DialogPvntFilaria))
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntFilaria.DialogPvntFilaria_Load"))
        met = Run("btn_YoyakuShochi3_Click", GetType(FormPvntFilaria), "btn_recmd_month", GetType(DialogPvntFilaMonth))
        Assert.Contains(met, Function(m) m.StartsWith("SqlException at ValdaVik.DialogPvntFilaMonth.DialogPvntFilaMonth_Load"))
    End Sub

    <Fact>
    Public Sub FleaAndTick_StopsAtHiddenText()
        Dim met = Run("btn_YoyakuShochi4_Click", GetType(FormPvntNomi), "", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.FormPvntNomi.FormPvntNomi_Load"))
    End Sub

    <Fact>
    Public Sub Rabies_HealthCentresPostponeManufacturers_StopAtHiddenText_ManufacturerAddOpens()
        Dim rows As Integer = -1
        Dim met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_hc", GetType(DialogPvntKyoken),
                      Sub(f) rows = Member(Of DataTable)(f, "mdt_hc_data").Rows.Count)
        ' The SELECT is hidden text: Load's catch leaves the list empty.
        Assert.Empty(met)
        Assert.Equal(0, rows)
        ' The manufacturers' list is empty the same way; its add dialog comes up with its captions.
        Dim shown As String = Nothing
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_manufacturer", GetType(DialogPvntKyokenManufacturer),
                  Sub(f)
                      rows = Member(Of DataTable)(f, "dt").Rows.Count
                      WhenShown(Of DialogPvntKyokenManufacturerAddEdit)(Sub(a)
                                                                            shown = String.Join("|", a.Name, a.Text, Member(Of Label)(a, "Label2").Text, Member(Of Button)(a, "btn_ok").Text, Member(Of Button)(a, "btn_cancel").Text)
                                                                            Press(a, "btn_cancel")
                                                                        End Sub)
                      Press(f, "btn_add_item")
                  End Sub)
        CheckErrors()
        Assert.Empty(met)
        Assert.Equal(0, rows)
        Assert.Equal("DialogPvntKyokenManufacturerAddEdit|製造元の新規|製造元|登録|キャンセル", shown)
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_postpone_reason", GetType(DialogPvntKyokenPostpone))
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntKyokenPostpone.InitializeComponent"))
    End Sub

    <Fact>
    Public Sub PrtSetting_StyleAndFilariaComments_StopAtHiddenText()
        Sql("DELETE FROM MST_PRT_SETTING; DELETE FROM MST_PRT_POS")
        Sql("INSERT INTO MST_PRT_POS (sLocations) VALUES ('2,-1')")
        ' The style dialog's combo items are hidden text: its InitializeComponent (aaa) stops.
        Dim met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_prt_setting", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtStyle.aaa"))
        met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_fila_co", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtFilaKensaCo.InitializeComponent"))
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
                                            shown = String.Join("|", Member(Of CheckBox)(k, "cbx_co").Checked, Member(Of TextBox)(k, "tbx_co").Text,
                                                                Member(Of TextBox)(k, "tbx_postpone_title").Text, Member(Of CheckBox)(k, "cbx_postpone_co").Checked,
                                                                Member(Of TextBox)(k, "tbx_postpone_co").Text, Member(Of CheckBox)(k, "cbx_collective").Checked)
                                            Member(Of TextBox)(k, "tbx_co").Text = "O'Neil 様は来院できません"
                                            Member(Of CheckBox)(k, "cbx_collective").Checked = True
                                            Member(Of TextBox)(k, "tbx_collective").Text = "代理入力"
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
        Dim row = Rows("SELECT jissi_type_0, jissi_hosoku_0, jissi_type_1, jissi_hosoku_1, jissi_yobi_1, jissi_type_2, jissi_yobi_2 FROM MST_PRT_SETTING").Rows.Cast(Of DataRow)().Single()
        Assert.Equal({"True", "O’Neil 様は来院できません", "延期のお知らせ", "True", "体調不良", "True", "代理入力"}, row.ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    ''' <summary>The cat test comments: the two stored rows are listed; an edit with no row chosen is
    ''' refused, a row is added and one deleted; saving rewrites the rows by their print order, and the
    ''' update's text quotes are hidden text (W.ap.E), so the save rolls back and shows the error.</summary>
    <Fact>
    Public Sub PrtSetting_CatTestComments_ListAddDelete_SaveStopsAtHiddenQuote()
        Sql("DELETE FROM MST_PVNT_PRT_NEKO_KENSA_CO")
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
                                               grid.Row = -1
                                               Press(c, "btn_edit_item")
                                               Press(c, "btn_add_item")
                                               grid.Row = grid.Rows.Fixed
                                               Press(c, "btn_delete_item")
                                               after = GridColumn(grid, "general_name").Zip(GridColumn(grid, "seq"), Function(n, q) n & q).ToArray()
                                               Press(c, "btn_ok")
                                               Press(c, "btn_cancel")
                                           End Sub)
            For Each answer In {DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes}
                d.Answers.Enqueue(answer)
            Next
            d.RunHandler(main, "btn_YoyakuShochi6_Click")
            Assert.Empty(Origins(d))
            Assert.StartsWith("MessageBoxForm|確認|行を選択してから操作を実行してください。", d.Messages(0))
            Assert.Contains("「FeLV」を削除します。", d.Messages(1))
            Assert.Contains("一般名と検査項目を上書き保存します。", d.Messages(2))
            Assert.Contains("syntax error", d.Messages(3))
        End Using
        Assert.Equal({"FeLV", "FIV"}, listed)
        Assert.Equal({"FIV1", "FIP2"}, after)
        Assert.Equal({"FeLV", "FIV"}, Names("SELECT general_name FROM MST_PVNT_PRT_NEKO_KENSA_CO ORDER BY seq"))
    End Sub
End Class
