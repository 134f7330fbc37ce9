''' <summary>
''' The clinic, staff and customer masters FormMain opens. Each test opens its screen
''' through FormMain's button handler and works it against the SQL Server stand-in; where the
''' screen's SQL or text is hidden (W.ap) it checks that the screen runs up to there and what its
''' own code does next.
''' </summary>
Public Class ClinicMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' The constructor takes the fixture only so that xUnit shares one SqlServerFixture across this
    ''' class's tests; it keeps no reference to it.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub ClinicData_StopsAtItsHiddenImageName()
        ' Clearing the table leaves the one inserted row as the only clinic, so the final Value
        ' read has a single clinic_name to return.
        Sql("DELETE FROM MST_CLINIC")
        Sql("INSERT INTO MST_CLINIC (id, clinic_name) VALUES (1, N'みなと動物病院')")
        Dim shown As Boolean
        ' The handler is started from FormMain, and btn_cancel is named as the way out; the
        ' asserts below expect shown to stay False and exactly one error to come back.
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormClinicData)("btn_Master1_Click", "btn_cancel", shown)
        ' InitializeComponent reads the default home image by a resource name that is hidden text.
        Assert.False(shown)
        ' Single throws unless exactly one error was recorded, so this line also checks that only
        ' one failure happened.
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.IsType(Of ArgumentNullException)(ex)
        Assert.Contains("FormClinicData.InitializeComponent", ex.StackTrace)
        ' The clinic row reads back unchanged, so the failed open wrote nothing to MST_CLINIC.
        Assert.Equal("みなと動物病院", Value("SELECT clinic_name FROM MST_CLINIC"))
    End Sub

    <Fact>
    Public Sub VetStaff_SavesTheStaffAddedAndEditedAndTheVetDeleted_VetAddStopsAtItsHiddenEncoding()
        Sql("DELETE FROM MST_SPEC_ACCNT_SETTING")
        Sql("INSERT INTO MST_SPEC_ACCNT_SETTING (id, spec_accnt_new1) VALUES (1, 1)")
        Sql("DELETE FROM MST_VET")
        ' Two vets are seeded with seq 1 and 2; later the test selects grid row 2 and expects only
        ' vet '1' to remain, so row 2 is the second vet.
        Sql("INSERT INTO MST_VET (vet_name_eng, vet_name_kana, vet_owner_name, seq) VALUES ('1', N'院長', N'山田太郎', 1), ('2', N'獣医師', N'佐藤花子', 2)")
        Sql("DELETE FROM MST_STAFF")
        ' Two staff are seeded with sort 1 and 2; the staff added later is expected to get sort 3.
        Sql("INSERT INTO MST_STAFF (staff_name_kana, staff_tel_no, sort) VALUES (N'たなか', N'田中一郎', 1), (N'すずき', N'鈴木二郎', 2)")
        Dim attending As String = Nothing
        Dim vetAdd As Exception = Nothing
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            ' One handler serves both uses of the dialog: an empty name means an add, which fills
            ' a nickname and a name, while a filled name means an edit, which changes 田中一郎 to
            ' 田中一朗.
            d.On(Of ValdaVik.DialogStaffAddEdit)(Sub(f)
                                                      Dim name = Member(Of TextBox)(f, "tbx_staffname")
                                                      If name.Text = "" Then
                                                          Member(Of TextBox)(f, "tbx_nickname").Text = "さと"
                                                          name.Text = "佐藤三郎"
                                                      Else
                                                          name.Text = "田中一朗"
                                                      End If
                                                      ' The OK answer is queued before btn_ok is pressed,
                                                      ' so it is ready for the prompt that btn_ok raises.
                                                      d.Answers.Enqueue(DialogResult.OK)
                                                      Press(f, "btn_ok")
                                                  End Sub)
            d.On(Of ValdaVik.FormVetStaff)(Sub(f)
                                                attending = Member(Of Label)(f, "lbl_vet_by_attending").Text
                                                Try
                                                    ' The vet add is expected to throw
                                                    ' TypeInitializationException; catching it here lets
                                                    ' the staff and delete steps still run.
                                                    Press(f, "btn_add_vet")
                                                Catch ex As TypeInitializationException
                                                    vetAdd = ex
                                                End Try
                                                Press(f, "btn_add_staff")
                                                ' Row 1 selects the first staff row (sort 1), which
                                                ' is the row the edit dialog renames.
                                                Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_staff").Row = 1
                                                Press(f, "btn_edit_staff")
                                                Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_vet").Row = 2
                                                ' Cancelled first, then confirmed.
                                                d.Answers.Enqueue(DialogResult.Cancel)
                                                ' The first press gets Cancel and deletes nothing;
                                                ' the second gets OK and deletes. The final check
                                                ' that only vet '1' remains shows a single deletion.
                                                Press(f, "btn_delete_vet")
                                                d.Answers.Enqueue(DialogResult.OK)
                                                Press(f, "btn_delete_vet")
                                                ' Yes answers the save prompt, and result records
                                                ' the form's DialogResult, which is expected to be
                                                ' OK.
                                                d.Answers.Enqueue(DialogResult.Yes)
                                                Press(f, "btn_ok")
                                                result = f.DialogResult
                                            End Sub)
            ' Both On handlers must be registered before this call, because they run as their
            ' forms appear while btn_Master2_Click is running.
            d.RunHandler(main, "btn_Master2_Click")
            ' No recorded errors means the caught TypeInitializationException was the only failure
            ' and it never reached the driver.
            Assert.Empty(d.Errors)
        End Using
        ' With the seeded settings row, the label is expected to show "○".
        Assert.Equal("○", attending)
        ' The vet dialog's text encoding is named by hidden text (DialogVetAddEdit's shared field).
        Assert.Contains("DialogVetAddEdit", vetAdd.Message)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal({"1"}, RowTexts("SELECT vet_name_eng FROM MST_VET"))
        ' Each expected string joins the columns with "|", in sort order: the edited row keeps
        ' sort 1, the untouched row keeps sort 2, and the added row gets sort 3.
        Assert.Equal({"たなか|田中一朗|1", "すずき|鈴木二郎|2", "さと|佐藤三郎|3"},
                     RowTexts("SELECT staff_name_kana, staff_tel_no, sort FROM MST_STAFF ORDER BY sort"))
    End Sub

    <Fact>
    Public Sub CustNumbering_ShowsTheStoredSettingAndSavesAutoNumbering()
        Sql("DELETE FROM MST_GENERAL")
        ' CUST_NO_AUTO = 0 in the HASHI = 1 row is why the screen should open with manual
        ' numbering checked.
        Sql("INSERT INTO MST_GENERAL (HASHI, CUST_NO_AUTO) VALUES (1, 0)")
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            Dim manual As Boolean
            Dim results As New List(Of DialogResult)
            d.On(Of ValdaVik.FormCustNumbering)(Sub(f)
                                                     manual = Member(Of RadioButton)(f, "rbtn_cust_no_manual").Checked
                                                     ' Switching to auto before pressing OK is what
                                                     ' should make the saved value read back True.
                                                     Member(Of RadioButton)(f, "rbtn_cust_no_auto").Checked = True
                                                     ' No keeps the screen open; Yes saves and closes it.
                                                     d.Answers.Enqueue(DialogResult.No)
                                                     Press(f, "btn_ok")
                                                     ' After the No answer, DialogResult is expected to
                                                     ' still be None because the form stays open; after
                                                     ' Yes it becomes OK.
                                                     results.Add(f.DialogResult)
                                                     d.Answers.Enqueue(DialogResult.Yes)
                                                     Press(f, "btn_ok")
                                                     results.Add(f.DialogResult)
                                                 End Sub)
            d.RunHandler(main, "btn_Master3_Click")
            Assert.Empty(d.Errors)
            Assert.True(manual)
            Assert.Equal({DialogResult.None, DialogResult.OK}, results.ToArray())
        End Using
        Assert.Equal(True, Value("SELECT CUST_NO_AUTO FROM MST_GENERAL WHERE HASHI = 1"))
    End Sub

    <Fact>
    Public Sub CustSetting_OpensItsEditorsUpToTheirHiddenText()
        Dim opened As New List(Of String)
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormCustSetting)(Sub(f)
                                                   ' Both editors are pressed in order; only the DM
                                                   ' editor gets an On handler, because the other one
                                                   ' is expected to fail before it shows.
                                                   Press(f, "btn_dm_userdef")
                                                   Press(f, "btn_custtype_nextreason")
                                               End Sub)
            d.On(Of ValdaVik.DialogCustDmUserDef)(Sub(f)
                                                       ' The editor hides its opener while it is up.
                                                       opened.Add(f.GetType().Name & If(f.Owner.Visible, "", "-owner"))
                                                       Press(f, "btn_cancel")
                                                   End Sub)
            d.RunHandler(main, "btn_Master4_Click")
            Assert.Equal({"DialogCustDmUserDef-owner"}, opened)
            ' The DM editor comes up and stops at its hidden query; the customer type editor's
            ' designer code takes its font name from hidden text and stops before it opens.
            Assert.Equal(2, d.Errors.Count)
            Assert.Contains("DialogCustDmUserDef.DialogCustDmUserDef_Load", ScreenDriver.Cause(d.Errors(0)).StackTrace)
            Assert.Contains("DialogCustTypeNextReason.InitializeComponent", ScreenDriver.Cause(d.Errors(1)).StackTrace)
        End Using
    End Sub

    <Fact>
    Public Sub Input_AddsAVisitType_KeepsTheLastCage_AndSaves()
        ' @p0 holds two visit types joined by a tab in one column, and cage_no holds a single '1'.
        Sql("UPDATE MST_INPUT SET visit_type_name = @p0, hosp_type_name = N'入院', cage_no = N'1'", "初診" & vbTab & "再診")
        Dim listed As Integer
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogInputAddEdit)(Sub(f)
                                                      ' The entered text is expected to be added to the
                                                      ' stored column, after the existing types and a tab.
                                                      Member(Of TextBox)(f, "tbx_input").Text = "健診"
                                                      Press(f, "btn_ok")
                                                  End Sub)
            d.On(Of ValdaVik.FormInput)(Sub(f)
                                             Dim visit = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_visit_type")
                                             ' Subtracting Rows.Fixed counts data rows only; the
                                             ' two tab-separated visit types give 2.
                                             listed = visit.Rows.Count - visit.Rows.Fixed
                                             ' The only cage number cannot be deleted: a message, nothing removed.
                                             Dim cage = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_cage_no")
                                             ' Rows.Fixed is the index of the first data row,
                                             ' which selects the only cage.
                                             cage.Row = cage.Rows.Fixed
                                             Press(f, "btn_cage_no_delete")
                                             Press(f, "btn_visit_type_add")
                                             ' Yes answers the save prompt raised by btn_ok.
                                             d.Answers.Enqueue(DialogResult.Yes)
                                             Press(f, "btn_ok")
                                             result = f.DialogResult
                                         End Sub)
            d.RunHandler(main, "btn_Pet3_Click")
            Assert.Empty(d.Errors)
            ' The predicate passes if any recorded message contains the text, so other messages
            ' may also appear.
            Assert.Contains(d.Messages, Function(m) m.Contains("ケージ番号は1件以上必要です。"))
        End Using
        Assert.Equal(2, listed)
        Assert.Equal(DialogResult.OK, result)
        ' The single row keeps its hospitalisation type and cage, and its visit types gain 健診
        ' after a tab.
        Assert.Equal({"初診" & vbTab & "再診" & vbTab & "健診|入院|1"},
                     RowTexts("SELECT visit_type_name, hosp_type_name, cage_no FROM MST_INPUT"))
    End Sub
End Class
