''' <summary>
''' The clinic, staff and customer masters FormMain opens (issue 13). Each test opens its screen
''' through FormMain's button handler and works it against the SQL Server stand-in; where the
''' screen's SQL or text is hidden (W.ap) it checks that the screen runs up to there and what its
''' own code does next.
''' </summary>
Public Class ClinicMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub ClinicData_StopsAtItsHiddenImageName()
        Sql("DELETE FROM MST_CLINIC")
        Sql("INSERT INTO MST_CLINIC (id, clinic_name) VALUES (1, N'みなと動物病院')")
        Dim shown As Boolean
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormClinicData)("btn_Master1_Click", "btn_cancel", shown)
        ' InitializeComponent reads the default home image by a resource name that is hidden text.
        Assert.False(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.IsType(Of ArgumentNullException)(ex)
        Assert.Contains("FormClinicData.InitializeComponent", ex.StackTrace)
        Assert.Equal("みなと動物病院", Value("SELECT clinic_name FROM MST_CLINIC"))
    End Sub

    <Fact>
    Public Sub VetStaff_StopsAtItsHiddenVetQuery()
        Dim shown As Boolean
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormVetStaff)("btn_Master2_Click", "btn_cancel", shown)
        ' Load's first query (the vet list) is hidden text; the screen still comes up, empty.
        Assert.True(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.IsType(Of SqlClient.SqlException)(ex)
        Assert.Contains("FormVetStaff.VetRefresh", ex.StackTrace)
    End Sub

    <Fact>
    Public Sub CustNumbering_ReadsTheGeneralRowAndKeepsItWhenTheUpdateFails()
        Sql("DELETE FROM MST_GENERAL")
        Sql("INSERT INTO MST_GENERAL (INTEGER_NO, SYS_INT) VALUES ('CUST', 0)")
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            Dim result As DialogResult = DialogResult.None
            d.On(Of ValdaVik.FormCustNumbering)(Sub(f)
                                                     Member(Of RadioButton)(f, "rbtn_cust_no_auto").Checked = True
                                                     d.Answers.Enqueue(DialogResult.Yes)
                                                     Press(f, "btn_ok")
                                                     result = f.DialogResult
                                                     Press(f, "btn_cancel")
                                                 End Sub)
            d.RunHandler(main, "btn_Master3_Click")
            ' The general row is read, but its column name is hidden text; so is the update's SQL,
            ' which rolls back, shows its error and keeps the screen open.
            Assert.IsType(Of ArgumentNullException)(ScreenDriver.Cause(d.Errors.Single()))
            Assert.Equal(2, d.Messages.Count)
            Assert.Equal(DialogResult.None, result)
        End Using
        Assert.Equal(0L, Value("SELECT SYS_INT FROM MST_GENERAL WHERE INTEGER_NO = 'CUST'"))
    End Sub

    <Fact>
    Public Sub CustSetting_OpensItsEditorsUpToTheirHiddenText()
        Dim opened As New List(Of String)
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormCustSetting)(Sub(f)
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
    Public Sub Input_StopsAtItsHiddenQuery()
        Dim shown As Boolean
        Dim errors = ScreenDriver.OpenAndLeave(Of ValdaVik.FormInput)("btn_Pet3_Click", "btn_cancel", shown)
        Assert.True(shown)
        Dim ex = ScreenDriver.Cause(errors.Single())
        Assert.IsType(Of SqlClient.SqlException)(ex)
        Assert.Contains("FormInput.FormInput_Load", ex.StackTrace)
    End Sub
End Class
