''' <summary>
''' The number (call) display with its port and friend buttons, hospital card, system
''' passwords and the e-chart masters, each opened as FormMain's handler opens it, against the SQL
''' Server stand-in. The registration, licence, product and password checks stay in force.
''' </summary>
Public Class SystemMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub NumberDisplay_ProductGateKeepsUdpOff_AndSaveStopsAtHiddenSql()
        Dim udpEditable As Boolean = True, afterOk As DialogResult = DialogResult.Abort
        ' Answers: the load message, DialogNumDispUpdWarn, Yes to DialogNumDispConfirm, the save's
        ' error message.
        Using main As New ValdaVik.FormMain, d As New ModalDriver(DialogResult.OK, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            d.On(Of ValdaVik.FormNumberDisplay)(
                Sub(f)
                    udpEditable = Member(Of Boolean)(f, "cantChange")
                    Member(Of RadioButton)(f, "rbtn_UDP_not_send").Checked = True
                    Member(Of RadioButton)(f, "rbtn_UDP_send").Checked = True
                    Member(Of Button)(f, "btn_ok").PerformClick()
                    afterOk = f.DialogResult
                    Member(Of Button)(f, "btn_cancel").PerformClick()
                End Sub)
            Assert.Null(FormEvents.Click(main, "btn_Etc7_Click"))
            ' Load reads MST_ND with hidden SQL (W.ap) and shows its message; after the confirm
            ' dialog the update's SQL is hidden too, so the save shows its error and stays open.
            Assert.Equal({"FormNumberDisplay", "MessageBoxForm", "DialogNumDispUpdWarn", "DialogNumDispConfirm", "MessageBoxForm"}, d.Seen.ToArray())
        End Using
        ' No licence is registered, so the product type is Trial and the UDP settings stay locked.
        Assert.False(udpEditable)
        Assert.Equal(DialogResult.None, afterOk)
        Assert.Equal(0L, Count("MST_ND"))
    End Sub

    <Fact>
    Public Sub NumberDisplay_PortButtons_OpenThePortDialogForTheirOwnLabel()
        Dim asked As New List(Of String)
        Using form As New ValdaVik.FormNumberDisplay, d As New ModalDriver
            d.On(Of ValdaVik.DialogPortNoSetting)(
                Sub(dlg)
                    Dim current As String = Member(Of String)(dlg, "_current_port_no")
                    asked.Add(current)
                    ' COM1 to COM15 are listed. The row of the current port is chosen: a port in
                    ' use (this machine has no COM ports) is refused with a message and the dialog
                    ' stays open until Cancel; a free one is taken.
                    Dim grid = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(dlg, "c1fg")
                    asked.Add(CStr(grid.Rows.Count))
                    grid.Row = CInt(current.Substring(3)) - 1
                    Dim free As Boolean = CBool(grid(grid.Row, "enable_tag"))
                    Member(Of Button)(dlg, "btn_ok").PerformClick()
                    asked.Add(CStr(free = (dlg.DialogResult = DialogResult.OK)))
                    If dlg.DialogResult = DialogResult.None Then
                        Member(Of Button)(dlg, "btn_cancel").PerformClick()
                    End If
                End Sub)
            form.Show()
            Member(Of Label)(form, "lbl_port_no1").Text = "COM3"
            Member(Of Label)(form, "lbl_aloha_port_no2").Text = "COM7"
            ' The aloha panel is hidden until an adapter is chosen, so the handler is called as the
            ' button's click would call it.
            Assert.Null(FormEvents.Click(form, "btn_port_no_Click", Member(Of Button)(form, "btn_port_no")))
            Assert.Null(FormEvents.Click(form, "btn_port_no_Click", Member(Of Button)(form, "btn_aloha_port2")))
            Assert.Equal({"COM3", "15", "True", "COM7", "15", "True"}, asked.ToArray())
            Assert.Equal("COM3", Member(Of Label)(form, "lbl_port_no1").Text)
            Assert.Equal("COM7", Member(Of Label)(form, "lbl_aloha_port_no2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FriendList_OpensFromNumberDisplay_AndStopsAtItsHiddenFilterNames()
        Sql("INSERT INTO TBL_FRIEND (no, name1, yakuwari, jika1, jika2, rev, email1, email2, team, tel, tel_naisen) VALUES (1, 'A', '', '', '', '', '', '', '0', '', '')")
        Using form As New ValdaVik.FormNumberDisplay, d As New ModalDriver
            form.Show()
            ' FormFriend's designer fills its filter list with hidden texts (W.ap msg243-247), so
            ' the list screen stops while it is built; the stored rows stay as they were.
            Dim ex = FormEvents.Click(form, "btn_friend_db_Click")
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("FormFriend.InitializeComponent", ex.StackTrace)
        End Using
        Assert.Equal(1L, Count("TBL_FRIEND"))
    End Sub

    <Fact>
    Public Sub HospCard_LoadStopsWithoutTheDefaultRowItsHiddenSqlWouldWrite()
        Using form As New ValdaVik.FormHospCard, d As New ModalDriver
            ' The settings row is added through the readable SQL; the card's default row is
            ' written by hidden SQL (W.ap), whose failure stops the load.
            Dim ex = FormEvents.Load(form)
            Assert.IsType(Of SqlClient.SqlException)(ex)
            Assert.Contains("ReadDefault", ex.StackTrace)
            ' The print looks for its layout file in the program's folder; with none there it says
            ' so and prints nothing.
            ex = FormEvents.Click(form, "btn_print_front_Click")
            Assert.Null(ex)
            Assert.Single(d.Seen)
        End Using
        Assert.Equal(1L, Count("MST_ID_HOSP_SETTING"))
        Assert.Equal(0L, Count("MST_ID_HOSP_CARD"))
    End Sub

    <Fact>
    Public Sub HospCard_OkAsksToOverwriteTheDefault_TheTabSwitchAsksNothing()
        Using form As New ValdaVik.FormHospCard, d As New ModalDriver
            FormEvents.Load(form)
            Dim tab = Member(Of C1.Win.C1Command.C1DockingTab)(form, "C1DockingTab1")
            Dim handle = tab.Handle
            ' The second tab is refused, without a question.
            tab.SelectedIndex = 1
            Assert.Equal(0, tab.SelectedIndex)
            Assert.Empty(d.Seen)
            ' The front turned landscape lays its preview out landscape.
            Member(Of RadioButton)(form, "rbtn_landscape_front").Checked = True
            Assert.Equal(New Drawing.Size(364, 222), Member(Of Panel)(form, "pnl_preview_front").Size)
            ' OK asks whether to overwrite the default; answered Cancel, the dialog stays open.
            ' Answered Yes, the save's hidden SQL (W.ap) fails: its error is shown and the dialog
            ' stays open.
            Dim ok = Member(Of Button)(form, "btn_ok")
            Dim ex As Exception = Nothing
            For Each answer In {DialogResult.Cancel, DialogResult.Yes}
                d.DefaultAnswer = answer
                Try
                    GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ok, {EventArgs.Empty})
                Catch e As Reflection.TargetInvocationException
                    ex = e.InnerException
                End Try
            Next
            Assert.Null(ex)
            Assert.Equal({"MessageBoxForm", "MessageBoxForm", "MessageBoxForm"}, d.Seen.ToArray())
            Assert.Equal(DialogResult.None, form.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub Passwords_SetsTheAdminPassword_LockMenuStopsAtThePasswordCheckHiddenColumn()
        Sql("DELETE FROM MST_PW")
        Sql("INSERT INTO MST_PW (code, comment, admin, lock_menu_pw) VALUES ('', '', '', '')")
        Dim before As String = Nothing
        Dim saved As DialogResult = DialogResult.None
        Dim reread As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogPassWordAddEdit)(Sub(f)
                                                         ' A repeat that differs is refused first.
                                                         Member(Of TextBox)(f, "tbx_pw").Text = "abcd1"
                                                         Member(Of TextBox)(f, "tbx_pw_again").Text = "abcd2"
                                                         Press(f, "btn_set")
                                                         Member(Of TextBox)(f, "tbx_pw_again").Text = "abcd1"
                                                         Press(f, "btn_set")
                                                     End Sub)
            d.On(Of ValdaVik.DialogGeneralPwSetting)(Sub(f)
                                                          before = Member(Of Label)(f, "lbl_pw_state_admin").Text
                                                          Press(f, "btn_pw_admin")
                                                          d.Answers.Enqueue(DialogResult.Yes)
                                                          Press(f, "btn_ok")
                                                          saved = f.DialogResult
                                                      End Sub)
            d.On(Of ValdaVik.DialogPasswordInput)(Sub(f)
                                                       Member(Of TextBox)(f, "tbx_input").Text = "abcd1"
                                                       Press(f, "btn_ok")
                                                   End Sub)
            d.On(Of ValdaVik.FormGeneralPw)(Sub(f)
                                                 ' With no administrator password the lock menu only says so.
                                                 Press(f, "btn_lock_menu")
                                                 Press(f, "btn_pw")
                                                 ' The screen reads the saved password back, decrypted.
                                                 reread = CStr(Member(Of DataTable)(f, "dtPwInfo").Rows(0)("admin"))
                                                 Press(f, "btn_lock_menu")
                                                 Press(f, "btn_close")
                                             End Sub)
            d.RunHandler(main, "btn_general_pw_Click")
            ' The password check reads the stored password by a column name that is hidden text.
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("DialogPasswordInput.btn_ok_Click", ex.StackTrace)
            Assert.Contains(d.Messages, Function(m) m.Contains("管理者パスワードが設定されていません。"))
            Assert.Contains(d.Messages, Function(m) m.Contains("エラー：パスワードが一致しません"))
        End Using
        Assert.Equal("未設定", before)
        Assert.Equal(DialogResult.OK, saved)
        Assert.Equal("abcd1", reread)
        Assert.NotEqual("abcd1", Value("SELECT admin FROM MST_PW"))
        Assert.Equal("", Value("SELECT lock_menu_pw FROM MST_PW"))
    End Sub

    <Fact>
    Public Sub EkarteMedicalTerm_StopsWhileBuiltAtItsHiddenGridLayout()
        Using main As New ValdaVik.FormMain, d As New ModalDriver
            Dim ex = FormEvents.Click(main, "btn_etc9_Click")
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("FormEkarteMedicalTerm.InitializeComponent", ex.StackTrace)
            Assert.Empty(d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub EkartePrescription_ListStopsAtItsHiddenTables_AddDialogTakesTwoEntries()
        Using list As New ValdaVik.FormEkartePrescription, d As New ModalDriver
            ' GetInitData reads hidden tables (W.ad.T/Z/h) and shows the failure, so Shown
            ' finds no columns to sort the list by. (Load and Shown are raised as ShowDialog
            ' raises them; an exception out of Mono's modal loop would upset the later tests.)
            Assert.Null(FormEvents.Load(list))
            Assert.Equal({"MessageBoxForm"}, d.Seen)
            Dim ex = FormEvents.Raise(list, "OnShown")
            Assert.IsType(Of IndexOutOfRangeException)(ex)
            Assert.Contains("AddGridRow", ex.StackTrace)
            ' The file in/out dialog opens on the (empty) lists; closed unchanged, nothing is taken over.
            d.On(Of ValdaVik.DialogEkartePrescriptionFile)(Sub(f) f.DialogResult = DialogResult.Cancel)
            Assert.Null(FormEvents.Click(list, "btn_file_io_Click"))
            Assert.Contains("DialogEkartePrescriptionFile", d.Seen)
        End Using
        ' The add dialog on lists with the prescription master's columns (the ones the hidden
        ' table would hold): the group and medicine type combos make the number's prefix.
        Dim prescriptions As New DataTable
        For Each name In {"ps_no", "medicine_code", "juchumeisai_number", "medicine_name", "medicine_type", "efficacy_type", "treat_method", "treat_part", "treat_effect", "admin_amount", "db_no", "url", "tokurei_ryoukin_no"}
            prescriptions.Columns.Add(name)
        Next
        Dim groups As New DataTable
        For Each name In {"bunrui_code", "bunrui_name", "bunruikomoku_bunrui_kubun", "disp_range"}
            groups.Columns.Add(name)
        Next
        Dim types As DataTable = groups.Clone()
        groups.Rows.Add("01", "内服", "01", "1")
        types.Rows.Add("02", "錠剤", "02", "1")
        For Each entry In {"アモキシシリン", "セファレキシン"}
            Using dlg As New ValdaVik.DialogEkartePrescriptionAddEdit(prescriptions, groups, types), d As New ModalDriver
                dlg.Show()
                Assert.Equal("0102", Member(Of Label)(dlg, "lbl_ps_no_prefix").Text)
                Member(Of TextBox)(dlg, "tbx_ps_no_suffix").Text = "001"
                Member(Of TextBox)(dlg, "tbx_medicine_name").Text = entry
                Member(Of TextBox)(dlg, "tbx_ryokin_no").Text = "12"
                If entry = "アモキシシリン" Then
                    ' The group names dialog lists the group codes and writes an edited name back.
                    d.On(Of ValdaVik.DialogEkartePsGrpTypeEdit)(Sub(f)
                                                                    Dim grid = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg")
                                                                    Assert.Equal("01", CStr(grid(grid.Rows.Fixed, "code")))
                                                                    grid(grid.Rows.Fixed, "name") = "内服薬"
                                                                    Press(f, "btn_ok")
                                                                End Sub)
                    Press(dlg, "btn_ps_grp")
                    Assert.Equal("内服薬", CStr(Member(Of DataTable)(dlg, "ps_grp_master").Rows(0)("bunrui_name")))
                End If
                Assert.Null(FormEvents.Click(dlg, "btn_ok_Click"))
                If entry = "セファレキシン" Then
                    ' The second entry first took the number of the first: the warning shows and nothing is added.
                    Assert.True(Member(Of Label)(dlg, "lbl_warn_dupe").Visible)
                    Assert.Equal(DialogResult.None, dlg.DialogResult)
                    Member(Of TextBox)(dlg, "tbx_ps_no_suffix").Text = "002"
                    Assert.Null(FormEvents.Click(dlg, "btn_ok_Click"))
                End If
                Assert.Equal(DialogResult.OK, dlg.DialogResult)
            End Using
        Next
        Assert.Equal({"0102001|アモキシシリン|12", "0102002|セファレキシン|12"}, prescriptions.Rows.Cast(Of DataRow)().Select(Function(r) r("ps_no") & "|" & r("medicine_name") & "|" & r("tokurei_ryoukin_no")).ToArray())
    End Sub

    <Fact>
    Public Sub EkarteInquiryTemplates_AddEditDeleteAndSave()
        Sql("DELETE FROM MST_INQUIRY_TPL")
        Sql("INSERT INTO MST_INQUIRY_TPL (INQUIRY_TITLE, INIT_TEXT, INQUIRY_NO) VALUES (N'食欲', N'食欲はありますか', 1)")
        Sql("INSERT INTO MST_INQUIRY_TPL (INQUIRY_TITLE, INIT_TEXT, INQUIRY_NO) VALUES (N'嘔吐', N'吐きましたか', 2)")
        Dim listed As Integer = 0, shownText As String = Nothing
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogEkarteInquiryTpl)(Sub(f)
                                                          Dim grid = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_title")
                                                          listed = grid.Rows.Count - grid.Rows.Fixed
                                                          shownText = Member(Of TextBox)(f, "tbx_tpl").Text
                                                          Press(f, "btn_add_item")
                                                          grid.Row = grid.Rows.Fixed
                                                          Press(f, "btn_edit_item")
                                                          ' Cancel at the first delete question keeps the row; OK at the second deletes it.
                                                          grid.Row = grid.Rows.Fixed + 1
                                                          d.Answers.Enqueue(DialogResult.Cancel)
                                                          Press(f, "btn_delete_item")
                                                          d.Answers.Enqueue(DialogResult.OK)
                                                          Press(f, "btn_delete_item")
                                                          d.Answers.Enqueue(DialogResult.Yes)
                                                          Press(f, "btn_ok")
                                                      End Sub)
            Dim addEdit As Integer = 0
            d.Steps(GetType(ValdaVik.DialogEkarteInquiryAddEdit)) = Sub(f)
                                                                        addEdit += 1
                                                                        Member(Of TextBox)(f, "tbx_title").Text = If(addEdit = 1, "下痢", "食欲(改)")
                                                                        If addEdit = 1 Then Member(Of TextBox)(f, "tbx_tpl").Text = "便の様子は"
                                                                        Press(f, "btn_ok")
                                                                    End Sub
            d.RunHandler(main, "btn_etc11_Click")
            Assert.Empty(d.Errors)
            Assert.Equal(2, addEdit)
            Assert.Equal(3, d.Messages.Count)
        End Using
        Assert.Equal(2, listed)
        Assert.Equal("食欲はありますか", shownText)
        ' The templates are written back with their order renumbered from 1.
        Assert.Equal({"食欲(改)|食欲はありますか|1", "下痢|便の様子は|2"}, RowTexts("SELECT INQUIRY_TITLE, INIT_TEXT, INQUIRY_NO FROM MST_INQUIRY_TPL ORDER BY INQUIRY_NO"))
    End Sub
End Class
