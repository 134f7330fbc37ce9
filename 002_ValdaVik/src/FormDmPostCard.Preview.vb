' Builds a print preview of a postcard layout from a saved report file, using one row of sample
' data so that position offsets can be tried before printing. Load checks the layout file and
' reads the settings tables and image files, then calls CreateDummyData and RefreshPreview in that
' order. CreateDummyData writes the clinic details and an extra OnPrint script into _vsrLayout
' once. Each RefreshPreview rebuilds _vsrPreview from that layout and adds the offsets from the
' up-down controls. Because each refresh starts again from the layout, the offsets never pile up
' across refreshes.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports C1.C1Report

Partial Public Class FormDmPostCard
    Inherits System.Windows.Forms.Form

#Region "field"
    Private WithEvents C1PreviewPane1 As C1.Win.C1Preview.C1PreviewPane '@051a

#Region "ポストカード用データ、レイアウトなど"
    'データ保存用
    Private getDataTable As DataTable '＠051a('作成)

    ''' <summary>
    ''' Filled in Load from the MST_PRT_POS table; the code shown here never reads it again.
    ''' </summary>
    Private getDataTableP As DataTable '@054a

    ''' <summary>
    ''' ダミー作成して印字用に
    ''' </summary>
    ''' <remarks></remarks>
    Private dmDataTable As DataTable '@051c

    'レイアウトファイル格納用
    Private _vsrLayout As C1.C1Report.C1Report '＠051a

    'プレビュー用
    Private _vsrPreview As C1.C1Report.C1Report '＠051a
#End Region

    ''' <summary>
    ''' Set by CreateDummyData from the clinic row's logo bytes, and given to the logo field of the
    ''' layout; it stays Nothing when the clinic row has no logo bytes.
    ''' </summary>
    Private clinicLogo As Image
    ''' <summary>
    ''' Becomes the picture of the postpaid field in RefreshPreview, but only when cbx_postpaid is
    ''' checked.
    ''' </summary>
    Private postpaidMark As Bitmap
    ''' <summary>
    ''' Load adds four metafiles from the image folder, in a fixed order.
    ''' </summary>
    Private metafiles As List(Of Metafile)
    Private settingImage As Byte()
    Private settingText As String
    Private imageFolder As String
    ''' <summary>
    ''' RefreshPreview sets this back to False after each rebuild that gets past its busy check,
    ''' even when showing the document failed.
    ''' </summary>
    Private isModified As Boolean

#End Region

    ''' <summary>
    ''' If the layout file is missing, the form shows a warning and closes, and none of the later
    ''' steps run. Otherwise the steps run in order: the settings tables, then the images, then the
    ''' layout, then the sample data, then the first preview, then the event handlers.
    ''' </summary>
    Private Sub FormDmPostCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim layoutFile As String = Defs.LayoutPath & StrRes.LayoutFileName
        If Not File.Exists(layoutFile) Then
            MessageBox.Show(StrRes.NotFoundMessagePrefix & layoutFile & StrRes.NotFoundMessageSuffix, StrRes.WarningCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Return
        End If
        ' An empty default means that, if the registry has no value, the metafile paths below are
        ' just the bare file names.
        imageFolder = Common.GetRegValue_System(StrRes.RegKeyImageFolder, "")
        Using settingAdapter As New SqlDataAdapter(StrRes.SqlSelectAllFrom & Defs.MST_PRT_SETTING, Defs.ConnectionString)
            settingAdapter.Fill(getDataTable)
        End Using
        Using posAdapter As New SqlDataAdapter(StrRes.SqlSelectAllFrom & Defs.MST_PRT_POS, Defs.ConnectionString)
            posAdapter.Fill(getDataTableP)
        End Using
        metafiles.Add(Common.CreateMetafile(imageFolder & StrRes.MetafileName1))
        metafiles.Add(Common.CreateMetafile(imageFolder & StrRes.MetafileName2))
        metafiles.Add(Common.CreateMetafile(imageFolder & StrRes.MetafileName3))
        metafiles.Add(Common.CreateMetafile(imageFolder & StrRes.MetafileName4))
        ' Only row 0 of the settings table is read, so the table needs at least one row.
        ' settingText is read only when the image column holds data; when the image is null,
        ' settingText keeps whatever value it had before.
        If IsDBNull(getDataTable.Rows(0)(StrRes.ColSettingImage)) Then
            settingImage = Nothing
        Else
            settingText = CStr(getDataTable.AsEnumerable().ElementAtOrDefault(0)(StrRes.ColSettingText))
            settingImage = CType(getDataTable.Rows(0)(StrRes.ColSettingImage), Byte())
        End If
        LoadSettings()
        ' The layout must be loaded before CreateDummyData, which writes into its Detail fields.
        ' The copy into _vsrPreview comes after that, so the copy already holds those changes.
        _vsrLayout.Load(layoutFile, StrRes.ReportName)
        CreateDummyData()
        _vsrPreview.CopyFrom(_vsrLayout)
        RefreshPreview()
        AddHandler cbx_line_divide.KeyPress, AddressOf Common.Control_KeyPress
        AddHandler cbx_clinic.KeyPress, AddressOf Common.Control_KeyPress
        ' Handlers are attached only after the first preview is built, so values set earlier in
        ' Load never raise UpDown_SelectAll.
        SetControlEvents()
    End Sub

    ''' <summary>
    ''' Puts the focus on the dummy button each time the form is first shown, so it is not left on
    ''' the first up-down control.
    ''' </summary>
    Private Sub FormDmPostCard_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' Gives each of the eight offset up-down controls the same four handlers: a back-colour change
    ''' on Enter and on Leave, UpDown_SelectAll on ValueChanged, and UpDown_KeyDown on KeyDown. If
    ''' this method ran a second time, every handler would be attached twice, and each event would
    ''' then run twice.
    ''' </summary>
    Private Sub SetControlEvents()
        AddHandler updown_postcode_y.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_postcode_y.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_postcode_y.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_postcode_y.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_postcode_x.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_postcode_x.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_postcode_x.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_postcode_x.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_addr_y.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_addr_y.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_addr_y.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_addr_y.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_addr_x.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_addr_x.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_addr_x.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_addr_x.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_dm_y.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_dm_y.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_dm_y.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_dm_y.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_dm_x.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_dm_x.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_dm_x.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_dm_x.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_clinic_y.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_clinic_y.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_clinic_y.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_clinic_y.KeyDown, AddressOf UpDown_KeyDown
        AddHandler updown_clinic_x.Enter, AddressOf Common.ChangeControlBackColor_Enter
        AddHandler updown_clinic_x.ValueChanged, AddressOf UpDown_SelectAll
        AddHandler updown_clinic_x.Leave, AddressOf Common.ChangeControlBackColor_Leave
        AddHandler updown_clinic_x.KeyDown, AddressOf UpDown_KeyDown
    End Sub

    ''' <summary>
    ''' Reads the first clinic row, builds a one-row sample table for the report's recordset, and
    ''' writes the clinic details and an extra OnPrint script into the layout. It must run only
    ''' once: a second call would add columns whose names already exist, and DataTable throws when
    ''' that happens.
    ''' </summary>
    Private Sub CreateDummyData()
        Dim clinicTable As New DataTable
        Dim postcode, address, tel As String
        Dim row As DataRow
        Dim extra, code, addr As String
        Dim logoBytes As Byte()
        Using clinicAdapter As New SqlDataAdapter(StrRes.SqlSelectAllFrom & Defs.MST_CLINIC, Defs.ConnectionString)
            clinicAdapter.Fill(clinicTable)
        End Using
        ' A null postcode becomes an empty string, and then no postcode mark or separator is
        ' added.
        postcode = If(IsDBNull(clinicTable.Rows(0)(StrRes.ColPostcode)), "", CStr(clinicTable.Rows(0)(StrRes.ColPostcode)))
        If postcode <> "" Then
            ' The postcode is split after its third character; for example "1234567" becomes the
            ' mark, "123", the separator and "4567". A non-empty postcode shorter than three
            ' characters makes Substring throw.
            postcode = StrRes.PostcodeMark & postcode.Substring(0, 3) & StrRes.PostcodeSeparator & postcode.Substring(3)
        End If
        ' DBNull.ToString gives an empty string, so both branches come to the plain text of the
        ' column.
        address = If(clinicTable.Rows(0)(StrRes.ColAddress).ToString = "", "", clinicTable.Rows(0)(StrRes.ColAddress).ToString)
        ' The telephone prefix is added only when there is a number, so an empty number leaves the
        ' field blank and not just the prefix.
        tel = If(clinicTable.Rows(0)(StrRes.ColTel).ToString = "", "", StrRes.TelPrefix & clinicTable.Rows(0)(StrRes.ColTel).ToString)
        ' The fifteen sample columns all get the same type, which Type.GetType looks up from one
        ' type-name string.
        dmDataTable.Columns.Add(StrRes.DmCol01, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol02, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol03, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol04, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol05, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol06, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol07, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol08, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol09, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol10, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol11, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol12, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol13, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol14, Type.GetType(StrRes.TypeNameString))
        dmDataTable.Columns.Add(StrRes.DmCol15, Type.GetType(StrRes.TypeNameString))
        ' The row is built before it is added to the table, so the image column added below can
        ' still be filled before Rows.Add.
        row = dmDataTable.NewRow()
        row(StrRes.DmCol01) = StrRes.DmValue01
        row(StrRes.DmCol02) = StrRes.DmValue02
        row(StrRes.DmCol03) = StrRes.DmValue03
        row(StrRes.DmCol04) = StrRes.DmValue04
        row(StrRes.DmCol05) = StrRes.DmValue05
        row(StrRes.DmCol06) = StrRes.DmValue06
        row(StrRes.DmCol07) = StrRes.DmValue07
        row(StrRes.DmCol08) = StrRes.DmValue08
        row(StrRes.DmCol09) = StrRes.DmValueCommon1
        row(StrRes.DmCol10) = StrRes.DmValue09
        row(StrRes.DmCol11) = StrRes.DmValue10
        row(StrRes.DmCol12) = StrRes.DmValueCommon2
        row(StrRes.DmCol13) = StrRes.DmValueCommon2
        row(StrRes.DmCol14) = StrRes.DmValueCommon2
        row(StrRes.DmCol15) = StrRes.DmValueCommon1
        dmDataTable.Columns.Add(StrRes.DmColImage, GetType(Image))
        extra = ""
        code = CStr(row(StrRes.DmCol01))
        addr = CStr(row(StrRes.DmCol02)) & CStr(row(StrRes.DmCol03))
        ' The barcode image is made from the first column as the code and the second and third
        ' columns joined as the address, with an empty extra part.
        row(StrRes.DmColImage) = Common.CreateBarcodeImage(code, addr, extra)
        dmDataTable.Rows.Add(row)
        logoBytes = Nothing
        ' The switch column picks which of the two logo columns is used; if the chosen column is
        ' null, no logo is loaded. CBool throws if the switch itself is null.
        If CBool(clinicTable.Rows(0)(StrRes.ColLogoSwitch)) Then
            If Not IsDBNull(clinicTable.Rows(0)(StrRes.ColLogoImageA)) Then
                logoBytes = CType(clinicTable.Rows(0)(StrRes.ColLogoImageA), Byte())
            End If
        ElseIf Not IsDBNull(clinicTable.Rows(0)(StrRes.ColLogoImageB)) Then
            logoBytes = CType(clinicTable.Rows(0)(StrRes.ColLogoImageB), Byte())
        End If
        Dim converter As ImageConverter
        If logoBytes IsNot Nothing Then
            converter = New ImageConverter()
            clinicLogo = CType(converter.ConvertFrom(logoBytes), Image)
            ' Save with a bare file name writes the logo into the process's current directory.
            clinicLogo.Save(StrRes.LogoSaveFileName)
        End If
        ' These changes go into _vsrLayout itself, not into the preview, so every later CopyFrom
        ' in RefreshPreview carries them.
        With _vsrLayout.Sections.Detail
            .Fields(StrRes.FldDm1).Value = StrRes.DmSampleText1
            .Fields(StrRes.FldDm5).Value = StrRes.DmSampleText5
            .Fields(StrRes.FldClinicLogo).Picture = clinicLogo
            .Fields(StrRes.FldClinicAddress).Value = postcode & StrRes.AddressSeparator & address
            .Fields(StrRes.FldClinicTel).Value = tel
            .Fields(StrRes.FldDivideLine).Height = 20
            Dim script As String = ""
            script &= StrRes.OnPrintScript1
            script &= StrRes.OnPrintScript2
            script &= StrRes.OnPrintScript3
            script &= StrRes.OnPrintScript4
            script &= StrRes.OnPrintScript5
            ' The new script is added after a line break at the end of the existing OnPrint
            ' script, so the layout's own script still runs.
            .OnPrint &= StrRes.ScriptNewLine & script
        End With
    End Sub

    ''' <summary>
    ''' The guard needs the preview to have a document and neither the report nor the pane to be
    ''' busy; otherwise the call does nothing at all.
    ''' </summary>
    Private Sub RefreshPreview()
        If _vsrPreview.Document IsNot Nothing AndAlso Not _vsrPreview.IsBusy AndAlso Not C1PreviewPane1.Busy Then
            ' Clearing the preview and copying the layout again resets every field to its layout
            ' position. This is why the += offsets below are measured from the layout each time
            ' and do not add up over repeated calls.
            _vsrPreview.Clear()
            _vsrPreview.CopyFrom(_vsrLayout)
            ' Removing the handler before adding it keeps exactly one ReportError subscription,
            ' however many times the report is refreshed.
            RemoveHandler _vsrPreview.ReportError, AddressOf Report_ReportError
            AddHandler _vsrPreview.ReportError, AddressOf Report_ReportError
            ' When the box is unchecked, the postpaid field keeps whatever visibility and picture
            ' it has in the layout copy.
            If cbx_postpaid.Checked Then
                _vsrPreview.Sections.PageHeader.Fields(StrRes.FldPostpaid).Visible = True
                _vsrPreview.Sections.PageHeader.Fields(StrRes.FldPostpaid).Picture = postpaidMark
            End If
            _vsrPreview.Sections.PageHeader.Fields(StrRes.FldPostcodeCap).Visible = cbx_postcode_cap.Checked
            Dim addrTop, addr2Top As Double
            Dim c As Integer
            ' The seven postcode fields are found by the prefix plus 1 to 7, and all of them move
            ' by the same x and y offsets.
            For c = 0 To 6
                _vsrPreview.Sections.PageHeader.Fields(StrRes.FldPostcodePrefix & CStr(c + 1)).Top += Common.MmToTwips(CDbl(updown_postcode_y.Value))
                _vsrPreview.Sections.PageHeader.Fields(StrRes.FldPostcodePrefix & CStr(c + 1)).Left += Common.MmToTwips(CDbl(updown_postcode_x.Value))
            Next
            addrTop = Common.MmToTwips(CDbl(updown_addr_y.Value))
            addr2Top = addrTop
            ' CInt rounds to the nearest whole number, so -3.6 becomes -4 and takes this branch.
            ' In that case the second address field moves 50 report units less upward than the
            ' first one.
            If CInt(updown_addr_y.Value) <= -4 Then
                addr2Top += 50
            End If
            _vsrPreview.Sections.Detail.Fields(StrRes.FldAddress1).Top += addrTop
            _vsrPreview.Sections.Detail.Fields(StrRes.FldAddress2).Top += addr2Top
            _vsrPreview.Sections.Detail.Fields(StrRes.FldAddress2).Left += Common.MmToTwips(CDbl(updown_addr_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldAddress1).Left += Common.MmToTwips(CDbl(updown_addr_x.Value))
            ' The divide line and the five DM fields all share the DM offsets, so they move
            ' together as one block; the logo, clinic address and telephone fields likewise share
            ' the clinic offsets.
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDivideLine).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDivideLine).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm1).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm1).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm2).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm2).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm3).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm3).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm4).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm4).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm5).Top += Common.MmToTwips(CDbl(updown_dm_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDm5).Left += Common.MmToTwips(CDbl(updown_dm_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicLogo).Top += Common.MmToTwips(CDbl(updown_clinic_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicLogo).Left += Common.MmToTwips(CDbl(updown_clinic_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicAddress).Top += Common.MmToTwips(CDbl(updown_clinic_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicAddress).Left += Common.MmToTwips(CDbl(updown_clinic_x.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicTel).Top += Common.MmToTwips(CDbl(updown_clinic_y.Value))
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicTel).Left += Common.MmToTwips(CDbl(updown_clinic_x.Value))
            ' The divide line is shown or hidden by its own check box, while all three clinic
            ' fields follow cbx_clinic together.
            _vsrPreview.Sections.Detail.Fields(StrRes.FldDivideLine).Visible = cbx_line_divide.Checked
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicLogo).Visible = cbx_clinic.Checked
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicAddress).Visible = cbx_clinic.Checked
            _vsrPreview.Sections.Detail.Fields(StrRes.FldClinicTel).Visible = cbx_clinic.Checked
            ' The report's recordset is the one-row sample table from CreateDummyData.
            _vsrPreview.DataSource.Recordset = dmDataTable
            Try
                ' An error while handing the document to the pane is only shown in a message box.
                ' The flag below is still cleared after such an error.
                C1PreviewPane1.Document = _vsrPreview.Document
                C1PreviewPane1.PreviewScrollPosition = New PointF(0, 0)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            isModified = False
        End If
    End Sub

End Class
