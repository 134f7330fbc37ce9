' Lets the user set and save two x,y offset pairs, one for each label layout, and preview printing
' test labels at those offsets. On load, the first row of the position table is read, and each of
' its two columns is split into the four up-downs. OK writes both pairs back after a confirmation
' prompt. Each print button passes a TacksealType to PrintTacksealPreview, which loads a report
' definition, stacks its fields, adds a barcode at the current up-down offsets, keeps 10 or 18
' test rows and opens FormPrint with margins for that layout. Enter in an up-down is swallowed and
' replaced by the keystrokes in ap.ciz.
Imports System.IO
Imports W

Public Class FormDmLabel
    ''' <summary>
    ''' Filled once on load from W.GetRegValue_System with ap.cix.
    ''' </summary>
    Private regKey As String

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Chooses the layout: which report and header text are used, which up-down pair gives the
    ''' barcode point, how many test rows are kept (10 or 18), and which margins are used.
    ''' </summary>
    Enum TacksealType As Integer
        TackSeal10 = 0
        TackSeal18 = 1
    End Enum

    Private Sub FormDmLabel_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        regKey = W.GetRegValue_System(ap.cix, "")

        pbx_tackseal10.Image = My.Resources.tackseal_10
        pbx_tackseal18.Image = My.Resources.tackseal_18

        ' Only row 0 is read; with no rows at all, every offset falls back to 0.
        Using da As New SqlClient.SqlDataAdapter(ap.bcw + ClsConst.MST_PRT_POS, ClsConst.CONN_STR_1)
            Dim dt = New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then
                updown_10_x.Value = 0
                updown_10_y.Value = 0
                updown_18_x.Value = 0
                updown_18_y.Value = 0
            Else
                With dt.Rows(0)
                    ' Each column holds one "x,y" pair; for example "12,5" gives x 12 and y 5,
                    ' assigned through the implicit string-to-Decimal conversion.
                    Dim twoDim = CStr(.Item(ap.igc)).Split(",")
                    Dim oneDim = CStr(.Item(ap.igd)).Split(",")
                    updown_10_x.Value = twoDim(0)
                    updown_10_y.Value = twoDim(1)
                    updown_18_x.Value = oneDim(0)
                    updown_18_y.Value = oneDim(1)
                End With
            End If
        End Using

        ' Each of the four up-downs gets the same four handlers; the two Enter handlers run in the
        ' order they are added.
        AddHandler updown_18_y.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler updown_18_y.Enter, AddressOf Me.UpdownSelectAll_Enter
        AddHandler updown_18_y.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler updown_18_y.KeyDown, AddressOf Me.ensureBtnOk_KeyDown

        AddHandler updown_18_x.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler updown_18_x.Enter, AddressOf Me.UpdownSelectAll_Enter
        AddHandler updown_18_x.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler updown_18_x.KeyDown, AddressOf Me.ensureBtnOk_KeyDown

        AddHandler updown_10_y.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler updown_10_y.Enter, AddressOf Me.UpdownSelectAll_Enter
        AddHandler updown_10_y.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler updown_10_y.KeyDown, AddressOf Me.ensureBtnOk_KeyDown

        AddHandler updown_10_x.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler updown_10_x.Enter, AddressOf Me.UpdownSelectAll_Enter
        AddHandler updown_10_x.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler updown_10_x.KeyDown, AddressOf Me.ensureBtnOk_KeyDown

    End Sub

    Private Sub FormDmLabel_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Moving focus to a dummy button keeps the Enter handlers (colour and select-all) from
        ' firing on an up-down as soon as the form opens.
        btn_dummy.Focus()

    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        ' The default button is No, so pressing Enter on the prompt does not save.
        If MessageBox.Show(ap.ifz, ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim valTurple = _
                CStr(updown_10_x.Value) + ap.dys + CStr(updown_10_y.Value)
            Dim valEdge = _
                CStr(updown_18_x.Value) + ap.dys + CStr(updown_18_y.Value)

            Using cnn As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
                cnn.Open()
                Dim cmd = cnn.CreateCommand
                ' The statement is built by concatenation, with each pair joined by ap.dys and
                ' placed between the fixed pieces from ap.
                Dim qry = ap.bgc + ClsConst.MST_PRT_POS + ap.dwy
                qry += ap.iga + valTurple + ap.bcr
                qry += ap.igb + valEdge + ap.bcr
                qry += ap.bcv

                Try
                    cmd.CommandText = qry
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                cnn.Close()
            End Using
            ' Setting DialogResult closes the form when it was opened with ShowDialog.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub UpdownSelectAll_Enter(sender As Object, e As System.EventArgs)
        With CType(sender, NumericUpDown)
            ' Selecting the whole text means that typing replaces the old value instead of
            ' appending to it.
            .Select(0, .Text.Length)
        End With
    End Sub

    Private Sub ensureBtnOk_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the Enter itself from reaching the form; ap.ciz is sent in
            ' its place.
            e.SuppressKeyPress = True
            SendKeys.Send(ap.ciz)
        End If
    End Sub

    Private Sub btn_print_18_Click(sender As System.Object, e As System.EventArgs) Handles btn_print_18.Click
        PrintTacksealPreview(TacksealType.TackSeal18)
    End Sub

    Private Sub btn_print_10_Click(sender As System.Object, e As System.EventArgs) Handles btn_print_10.Click
        PrintTacksealPreview(TacksealType.TackSeal10)
    End Sub

    Private Sub PrintTacksealPreview(param As TacksealType)
        ' The report file path is resolved to a full path first, so that the error message shows
        ' where it was looked for.
        Dim lgo_png = Path.GetFullPath(ad.bx + ap.ifo)
        If Not File.Exists(lgo_png) Then
            MessageBox.Show(ap.fhz + lgo_png + ap.exi, ap.exj, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim C1R As New C1.C1Report.C1Report
        Select Case param
            Case TacksealType.TackSeal10
                ' Load takes the file and the name of one report inside it, so each layout uses
                ' its own report definition from the same file.
                C1R.Load(lgo_png, ap.ifp)
                C1R.Sections(C1.C1Report.SectionTypeEnum.PageHeader).Fields(ap.dvy).Text = ap.ifq
            Case TacksealType.TackSeal18
                C1R.Load(lgo_png, ap.ifr)
                C1R.Sections(C1.C1Report.SectionTypeEnum.PageHeader).Fields(ap.dvy).Text = ap.ifs
        End Select
        C1R.ReportName = ap.fib

        Dim pt As Point
        Select Case param
            Case TacksealType.TackSeal10
                C1R.Sections(C1.C1Report.SectionTypeEnum.PageHeader).Fields(ap.dvy).Text = ap.ifq
                ' Convert.ToInt32 rounds a Decimal to the nearest integer, with halves going to
                ' even; for example, 2.5 becomes 2.
                pt = New Point( _
                    Convert.ToInt32(updown_10_x.Value), _
                    Convert.ToInt32(updown_10_y.Value))
            Case TacksealType.TackSeal18
                C1R.Sections(C1.C1Report.SectionTypeEnum.PageHeader).Fields(ap.dvy).Text = ap.ifs
                pt = New Point( _
                    Convert.ToInt32(updown_18_x.Value), _
                    Convert.ToInt32(updown_18_y.Value))
        End Select

        addBarcode(C1R, pt, param) 'Baris ini harus selalu dipakai duluan
        '...agar koordinat barcode di tengah pada printing A4 sesuai params

        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.dvt).Value = ap.ift
        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibr).Text = ap.ifu

        ' Fields are stacked downward from the bottom of field ibr; for example, with top 100 and
        ' height 200, ibs goes to 300, and with ibs height 150, ibt goes to 450.
        Dim prev_top = C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibr).Top + C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibr).Height

        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibs).Calculated = True
        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibs).Text = ap.ifv
        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibs).Top = prev_top
        prev_top += C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibs).Height

        C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibt).Top = prev_top
        prev_top += C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibt).Height

        ' Only the 10 layout places the extra field ibu below ibt.
        If param = TacksealType.TackSeal10 Then
            C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibu).Calculated = True
            C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibu).Text = ap.ifw
            C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibu).Top = prev_top
            prev_top += C1R.Sections(C1.C1Report.SectionTypeEnum.Detail).Fields(ap.ibu).Height
        End If


        '//------ TEST DATA SESUAI PARAM

        Dim res = New DataTable
        Using da As New SqlClient.SqlDataAdapter(ap.bcw + ClsConst.MST_DM_TEST + ap.ifx, ClsConst.CONN_STR_1)
            Dim dt = New DataTable
            da.Fill(dt)

            ' Clone copies only the schema, so ImportRow can add rows of the same shape to res.
            res = dt.Clone
            Dim idx = 0
            For Each row As DataRow In dt.Rows
                res.ImportRow(dt.Rows(idx))

                idx += 1
                ' idx counts the imported rows, so the loop stops right after the 10th or 18th
                ' row; a shorter table is copied in full, and an empty one leaves res with no
                ' rows.
                If param = TacksealType.TackSeal10 Then
                    If idx >= 10 Then
                        Exit For
                    End If
                Else
                    If param = TacksealType.TackSeal18 Then
                        If idx >= 18 Then
                            Exit For
                        End If
                    End If
                End If
            Next row
        End Using


        C1R.DataSource.Recordset = res
        C1R.Layout.Orientation = C1.C1Report.OrientationEnum.Portrait
        C1R.Layout.PaperSize = Printing.PaperKind.A4

        ' The 10 layout adds 18.5 mm on both sides, while both layouts use a 6 mm top margin.
        Dim QRCodePosition As New FormPrint.MarginSetting
        Select Case param
            Case TacksealType.TackSeal10
                QRCodePosition.Left_mm = 18.5
                QRCodePosition.Right_mm = 18.5
                QRCodePosition.Top_mm = 6
                QRCodePosition.Bottom_mm = 0
            Case TacksealType.TackSeal18
                QRCodePosition.Left_mm = 0
                QRCodePosition.Right_mm = 0
                QRCodePosition.Top_mm = 6
                QRCodePosition.Bottom_mm = 0
        End Select
        Dim FP = New FormPrint(ClsConst.A4PORT, C1R, QRCodePosition)
        ' ShowDialog blocks until FormPrint closes; its is_printed flag is then read before the
        ' form is disposed.
        FP.ShowDialog(Me)

        If FP.is_printed Then
            W.ShowNotice(ap.ify, Me)
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here
        ' explicitly.
        FP.Dispose()

    End Sub

End Class
