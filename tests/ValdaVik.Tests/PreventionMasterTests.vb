Imports C1.Win.C1FlexGrid
Imports ValdaVik

''' <summary>
''' Issue 14: the prevention masters (vaccines, heartworm, flea and tick, rabies) and the prevention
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
        End Using
        Assert.Equal({"Rabivac", "Nobivac"}, listed)
        Assert.Equal({"Rabivac N", "Nobivac", "Rabisin"}, Names("SELECT ProductName FROM PvntKyoken_ProductName ORDER BY Seq"))

        ' Issue 4: the rows written above are read back by the rabies screen opened again (its own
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

        ' Antibody checks: the SELECTs are hidden, the dialog's catch shows the error, then the pet
        ' kind list (hidden column names) stops.
        met = Run("btn_YoyakuShochi2_Click", GetType(FormPvntVaccine), "btn_vac_check", GetType(DialogPvntAntibodyExam))
        Assert.Contains(met, Function(m) m.StartsWith("MSG MessageBoxForm|ExecuteReader: CommandText property has not been initialized"))
        Assert.Contains(met, Function(m) m.StartsWith("NullReferenceException at ValdaVik.DialogPvntAntibodyExam.cbbx_pet_kind_SelectedIndexChanged"))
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
    Public Sub Rabies_HealthCentresPostponeManufacturers_StopAtHiddenText()
        Dim rows As Integer = -1
        Dim met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_hc", GetType(DialogPvntKyoken),
                      Sub(f) rows = Member(Of DataTable)(f, "mdt_hc_data").Rows.Count)
        ' The SELECT is hidden text: Load's catch leaves the list empty.
        Assert.Empty(met)
        Assert.Equal(0, rows)
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_manufacturer", GetType(DialogPvntKyokenManufacturer),
                  Sub(f) rows = Member(Of DataTable)(f, "dt").Rows.Count)
        Assert.Empty(met)
        Assert.Equal(0, rows)
        met = Run("btn_YoyakuShochi5_Click", GetType(FormPvntKyoken), "btn_postpone_reason", GetType(DialogPvntKyokenPostpone))
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntKyokenPostpone.InitializeComponent"))
    End Sub

    <Fact>
    Public Sub PrtSetting_StyleAndFilariaCatRabiesComments_StopAtHiddenText()
        Sql("DELETE FROM MST_PRT_SETTING; DELETE FROM MST_PRT_POS")
        Sql("INSERT INTO MST_PRT_POS (sLocations) VALUES ('2,-1')")
        ' The style dialog's combo items are hidden text: its InitializeComponent (aaa) stops.
        Dim met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_prt_setting", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtStyle.aaa"))
        met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_fila_co", Nothing)
        Assert.Contains(met, Function(m) m.StartsWith("ArgumentNullException at ValdaVik.DialogPvntPrtFilaKensaCo.InitializeComponent"))
        ' The rabies comments' SELECT is hidden: its catch shows the stand-in's error.
        met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_kyoken_co", GetType(DialogPvntKyokenCo))
        Assert.Contains(met, Function(m) m.StartsWith("MSG MessageBoxForm|near ""MST_PRT_SETTING"": syntax error"))
        ' The cat test comments' table has only hidden column names, so it is not in the schema.
        met = Run("btn_YoyakuShochi6_Click", GetType(FormPvntPrtSetting), "btn_neko_co", GetType(DialogPvntNekoKensaCo))
        Assert.Contains(met, Function(m) m.StartsWith("SqlException at ValdaVik.DialogPvntNekoKensaCo.DialogPvntNeko_Load"))
        Assert.Equal({"2,-1"}, Names("SELECT sLocations FROM MST_PRT_POS"))
        Assert.Empty(Names("SELECT vac_style FROM MST_PRT_SETTING"))
    End Sub
End Class
