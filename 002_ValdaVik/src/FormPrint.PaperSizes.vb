' Handles the print-settings part of the form. The report name picks a paper kind and a registry
' key, and the printer's paper sizes are searched by saved name, by kind, or by dimensions. The
' chosen size, orientation, tray and colour mode are written into m_printdoc.PrinterSettings, and
' paper size and tray changes are also pushed to every report in target_reports. Combo and radio
' changes raise the event handlers below, which update the settings, and they enable btn_save
' whenever a choice differs from the matching saved_* value. setPaperSizeCombo sets
' marker_paper_index, which setPaperSize(String) needs for partial name matching, so the combo
' should be filled before names are looked up.
Imports C1.C1Report
Imports Peaks.Common64.Actions

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

#Region " Fields "

    ''' <summary>
    ''' Reports whose Document.PrinterSettings are replaced whenever the paper size or tray is
    ''' changed through setPaperSize(String) or setPrintCollate; Nothing is allowed and skipped.
    ''' </summary>
    Private target_reports As System.Collections.Generic.List(Of C1Report)    '印刷対象レポート
    Private report_name As String       'レポートファイル名称
    ''' <summary>
    ''' The saved_* values are only compared with the current choices to decide whether btn_save
    ''' becomes enabled; nothing in this file writes them.
    ''' </summary>
    Private saved_printer_name As String       '対象のプリンタ
    Private saved_paper_name As String       '対象プリンタの印字規格名
    Private saved_landscape As Boolean      '横向き印字フラグ
    Private saved_color As Boolean      'カラー印字フラグ

    Private saved_source_name As String       'プリンタのデフォルト印刷用紙供給トレイ名称
    ''' <summary>
    ''' When True, setPaperInfo does not change the paper size on a name or kind match, and
    ''' setPrinterCombo preselects m_printdoc's printer instead of saved_printer_name.
    ''' </summary>
    Private is_option As Boolean      'オプション表示の場合にTrue
    ''' <summary>
    ''' -1 when no paper name contains the dhy() text, otherwise the index of the last such entry;
    ''' set by setPaperSizeCombo and used in setPaperSize(String) to allow partial name matches.
    ''' </summary>
    Private marker_paper_index As Integer      '識別文字列を含む用紙サイズのインデックス

#End Region

#Region " Method "

    ''' <summary>
    ''' レポートファイル名より印刷する用紙サイズ名および用紙サイズ値の設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPaperInfo()
        ' A report name not listed below keeps A4 and an empty display name, so the search then
        ' matches the printer's A4 entry.
        Dim pKind As Integer = System.Drawing.Printing.PaperKind.A4
        Dim printerPaperName As String = ""
        Select Case report_name
            Case W.ClsConst.A4PORT
                pKind = System.Drawing.Printing.PaperKind.A4
                printerPaperName = W.ClsConst.A4PORT
            Case W.ClsConst.A4LAND
                pKind = System.Drawing.Printing.PaperKind.A4Rotated
                printerPaperName = W.ClsConst.A4LAND
            Case W.ClsConst.B5PORT
                pKind = System.Drawing.Printing.PaperKind.B5
                printerPaperName = W.ClsConst.B5PORT
            Case W.ClsConst.B6LAND
                pKind = System.Drawing.Printing.PaperKind.B6JisRotated
                printerPaperName = W.ClsConst.B6LAND
            Case W.ClsConst.POSTCARD
                pKind = System.Drawing.Printing.PaperKind.JapanesePostcard
                printerPaperName = W.ClsConst.POSTCARD
            Case W.ClsConst.HOSPCARD_LAND, W.ClsConst.HOSPCARD_PORT
                pKind = System.Drawing.Printing.PaperKind.Custom
                ' Hospital cards have no fixed PaperKind, so Custom marks the dimension search
                ' below and the name is used only in the warning message.
                printerPaperName = CStr(W.ap.did())
        End Select

        ' Registry.GetValue returns the supplied default (the printer's current paper name) when
        ' the value is missing, but Nothing when the key itself is absent; the check below turns
        ' that Nothing into an empty string.
        Dim printerP_Name As String = CStr(Microsoft.Win32.Registry.GetValue(getRegKeyName(report_name), W.ClsConst.REG_NAME_PAPERNAME, m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName))   '対象印刷規格名(レジストリに保存された印字規格名)

        Dim pSize As System.Drawing.Printing.PaperSize = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize
        Dim isPrinterHavePaperSize As Boolean = False

        If printerP_Name Is Nothing Then
            printerP_Name = ""
        End If

        If pKind = System.Drawing.Printing.PaperKind.Custom Then
            '病院カードにおいては「PaperKind」を用いて印刷用紙を探索することができないので，「PaperKind」を用いない
            isPrinterHavePaperSize = IsPaperHospCard()
        Else
            '規格名またはPaperKindが一致している規格を印刷用紙として定める
            For Each _PaperSize As System.Drawing.Printing.PaperSize In m_printdoc.PrinterSettings.PaperSizes
                ' The first entry in the printer's collection that matches either the saved name
                ' or the kind wins, so collection order decides between a name hit and a kind hit.
                If printerP_Name = _PaperSize.PaperName OrElse pKind = _PaperSize.Kind Then
                    If Me.is_option = False Then
                        setPaperSize(_PaperSize.PaperName)
                    End If
                    pSize = _PaperSize
                    isPrinterHavePaperSize = True
                    ' Orientation follows the printer's current default, not the report name;
                    ' setting Checked raises rbtn_orientation_Click, which writes Landscape back
                    ' and may enable btn_save.
                    If m_printdoc.PrinterSettings.DefaultPageSettings.Landscape = True Then
                        rbtn_landscape.Checked = True
                    Else
                        rbtn_portrait.Checked = True
                    End If
                    Exit For
                End If
            Next    '_PaperSize As System.Drawing.Printing.PaperSize In m_printdoc.PrinterSettings.PaperSizes
        End If

        '対象となる規格の用紙がプリンタで設定されていない場合
        If isPrinterHavePaperSize = False AndAlso Not (pKind = System.Drawing.Printing.PaperKind.B6JisRotated AndAlso IsPaperB6()) Then
            ' Reached when nothing matched; for B6 reports IsPaperB6 is tried first as a fallback
            ' by size (AndAlso keeps it from running for other kinds), and on success it has
            ' already selected the paper.
            lbl_msg_generalsetting.Text = String.Concat(CStr(W.ap.die()), printerPaperName, CStr(W.ap.dif()))
            lbl_msg_papersize.Text = CStr(W.ap.dig())
            '対象となる規格の用紙をデフォルト（A4）に
            setPaperSize(System.Drawing.Printing.PaperKind.A4)
            ' Leaving here skips the mm display, so the dig() text stays in lbl_msg_papersize.
            Exit Sub
        End If

        ' In the hospital-card and B6 fallback cases the size was set by IsPaperHospCard or
        ' IsPaperB6 through setPaperSize, so it is read back from DefaultPageSettings.
        If pKind = System.Drawing.Printing.PaperKind.Custom OrElse isPrinterHavePaperSize = False Then
            pSize = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize
        End If

        '寸法(1/100インチ)
        Dim wid As Integer = pSize.Width
        Dim h As Integer = pSize.Height

        '寸法(mm)
        Dim w_mm As Integer = CInt(wid * (25.4 / 100))
        ' Sizes are in hundredths of an inch; for example 827 x 0.254 = 210.06 rounds to 210 and
        ' 1169 x 0.254 = 296.93 rounds to 297.
        Dim h_mm As Integer = CInt(h * (25.4 / 100))

        '同一規格PaperNameの表示
        printerP_Name = pSize.PaperName
        ' Keeps the name from the first occurrence of the dhy() text onward, the same trimming
        ' setPaperSizeCombo applies, so the label matches the combo entry.
        If printerP_Name.IndexOf(CStr(W.ap.dhy())) <> -1 Then
            printerP_Name = printerP_Name.Substring(printerP_Name.IndexOf(CStr(W.ap.dhy())))
        End If
        lbl_msg_papersize.Text = String.Concat(printerP_Name, CStr(W.ap.dcf()), w_mm, CStr(W.ap.dib()), h_mm, CStr(W.ap.dic()))
        ' A successful match clears any earlier not-found message.
        lbl_msg_generalsetting.Text = ""
    End Sub

    ''' <summary>
    ''' 「B6」鑑定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsPaperB6() As Boolean
        ' Dimensions are in hundredths of an inch: 717 is about 182 mm and 504 to 512 is about 128
        ' to 130 mm. The first fitting entry wins, and the function stays False when none fits.
        For Each _PaperSize As System.Drawing.Printing.PaperSize In m_printdoc.PrinterSettings.PaperSizes
            '縦
            If _PaperSize.Height = 717 AndAlso (_PaperSize.Width >= 504 And _PaperSize.Width <= 512) Then
                setPaperSize(_PaperSize.PaperName)
                IsPaperB6 = True
                Me.rbtn_portrait.Checked = True
                Exit For
            End If
            '横
            If _PaperSize.Width = 717 AndAlso (_PaperSize.Height >= 504 And _PaperSize.Height <= 512) Then
                setPaperSize(_PaperSize.PaperName)
                IsPaperB6 = True
                Me.rbtn_landscape.Checked = True
                Exit For
            End If

        Next
    End Function

    '病院カード鑑定
    Private Function IsPaperHospCard() As Boolean
        IsPaperHospCard = False
        ' Looks for an entry of about 91 x 55 mm (358-359 by 216-217 hundredths of an inch), in
        ' either orientation. For HOSPCARD_PORT a tall entry selects portrait and a wide one
        ' landscape; any other report name gets the reverse.
        For Each _PaperSize As System.Drawing.Printing.PaperSize In m_printdoc.PrinterSettings.PaperSizes
            If _PaperSize.Height >= 358 And _PaperSize.Height <= 359 Then
                If _PaperSize.Width >= 216 AndAlso _PaperSize.Width <= 217 Then
                    setPaperSize(_PaperSize.PaperName)
                    IsPaperHospCard = True
                    If report_name = W.ClsConst.HOSPCARD_PORT Then
                        Me.rbtn_portrait.Checked = True
                    Else
                        Me.rbtn_landscape.Checked = True
                    End If
                    Exit For
                End If
            End If
            If _PaperSize.Width >= 358 AndAlso _PaperSize.Width <= 359 Then
                If _PaperSize.Height >= 216 And _PaperSize.Height <= 217 Then
                    setPaperSize(_PaperSize.PaperName)
                    IsPaperHospCard = True
                    If report_name = W.ClsConst.HOSPCARD_PORT Then
                        Me.rbtn_landscape.Checked = True
                    Else
                        Me.rbtn_portrait.Checked = True
                    End If
                    Exit For
                End If
            End If
        Next
    End Function

    'PageSettingsへの描画
    Private Sub setPaperSize()
        ' Only redraws the size labels from the current DefaultPageSettings; it changes no
        ' settings.
        Dim pSize As System.Drawing.Printing.PaperSize = Me.m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize
        '寸法(1/100インチ)
        Dim wid As Integer = pSize.Width
        Dim h As Integer = pSize.Height

        '寸法(mm)
        Dim w_mm As Integer = CInt(wid * (25.4 / 100))
        Dim h_mm As Integer = CInt(h * (25.4 / 100))
        Dim printerP_Name As String = pSize.PaperName         '用紙サイズ（名称）

        If printerP_Name.IndexOf(CStr(W.ap.dhy())) <> -1 Then
            printerP_Name = printerP_Name.Substring(printerP_Name.IndexOf(CStr(W.ap.dhy())))
        End If

        Me.lbl_msg_papersize.Text = String.Concat(printerP_Name, CStr(W.ap.dcf()), w_mm, CStr(W.ap.dib()), h_mm, CStr(W.ap.dic()))
        Me.lbl_msg_generalsetting.Text = ""

    End Sub

    ''' <summary>
    ''' PaperSize.Kind値を検索してPrintDocumentを更新する
    ''' </summary>
    ''' <param name="sz"></param>
    Private Sub setPaperSize(ByVal sz As Integer)

        Dim pSet As System.Drawing.Printing.PrinterSettings
        pSet = m_printdoc.PrinterSettings
        ' Takes the first entry whose Kind equals sz and leaves the size unchanged when none does;
        ' this overload does not update target_reports.
        For Each selectedPaperSize As System.Drawing.Printing.PaperSize In pSet.PaperSizes
            If selectedPaperSize.Kind = sz Then
                pSet.DefaultPageSettings.PaperSize = selectedPaperSize
                Exit For
            End If
        Next selectedPaperSize

        ' The same PrinterSettings object is assigned back to m_printdoc.
        m_printdoc.PrinterSettings = pSet


    End Sub

    ''' <summary>
    ''' printdocを更新する
    ''' </summary>
    ''' <param name="pName"></param>
    ''' <remarks></remarks>
    Private Sub setPaperSize(ByVal pName As String)

        Dim pSet As System.Drawing.Printing.PrinterSettings
        pSet = m_printdoc.PrinterSettings
        ' An empty name leaves the paper size as it is, but the settings are still pushed to the
        ' reports below.
        If IsEmpty(pName) = False Then
            For Each selectedPaperSize As System.Drawing.Printing.PaperSize In pSet.PaperSizes
                If selectedPaperSize.PaperName.Equals(pName) Then
                    pSet.DefaultPageSettings.PaperSize = selectedPaperSize
                    Exit For
                ElseIf marker_paper_index <> -1 AndAlso selectedPaperSize.PaperName.IndexOf(pName) > -1 Then
                    pSet.DefaultPageSettings.PaperSize = selectedPaperSize
                    Exit For
                End If
            Next selectedPaperSize
        End If

        m_printdoc.PrinterSettings = pSet

        'ReportのPrintDocumentも更新する
        If Me.target_reports IsNot Nothing Then
            For i As Integer = 0 To Me.target_reports.Count - 1
                Dim report As C1Report = Me.target_reports(i)
                ' Every report gets the same PrinterSettings instance as m_printdoc.
                report.Document.PrinterSettings = pSet
                Me.target_reports(i) = report
            Next
        End If

    End Sub

    'プリンタセットの選択肢
    Private Sub setPrinterCombo()

        ' Items are added in InstalledPrinters order, and nothing is selected when the wanted
        ' printer is not installed.
        Dim printerList As System.Drawing.Printing.PrinterSettings.StringCollection = System.Drawing.Printing.PrinterSettings.InstalledPrinters
        For Each prtName As String In printerList
            ' 選択用（プリンタ）コンボボックスにインストール済みプリンタを登録
            Me.cbbx_printers.Items.Add(prtName)
        Next prtName

        Dim selectedprtName As String = ""
        ' When is_option is True the printer already in m_printdoc is preselected, otherwise the one in
        ' saved_printer_name.
        If is_option <> False Then
            selectedprtName = m_printdoc.PrinterSettings.PrinterName
        Else
            selectedprtName = Me.saved_printer_name
        End If

        Try
            For i As Integer = 0 To Me.cbbx_printers.Items.Count - 1
                ' Setting SelectedIndex raises cbbx_printers_SelectedIndexChanged, which switches
                ' m_printdoc to that printer and re-resolves the paper.
                If cbbx_printers.Items(i) = selectedprtName Then
                    ' 起動時に選択されているプリンタを表示する
                    Me.cbbx_printers.SelectedIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' ただエラーが発生しても、呼出元へ投げず、握りつぶすエラーハンドリング（例外的な事項のエラーハンドリング）法
            Call MSG(ex.Message)
        End Try

    End Sub

    'Printer名を表示
    Private Sub showPrinterNameOnLabel()

        Dim p_name1 As String = m_printdoc.PrinterSettings.PrinterName
        Me.lbl_setting_printername.Text = p_name1

        ' Compares with saved_printer_name to tell whether the shown printer is the report's own printer.
        If p_name1 = Me.saved_printer_name Then
            ' The two texts tell whether the current printer equals the saved one.
            lbl_printdest.Text = CStr(W.ap.dhz())
        Else
            lbl_printdest.Text = CStr(W.ap.dia())
        End If

    End Sub

    'プリントサイズをコンボボックスに表示
    Private Sub setPaperSizeCombo()

        '用紙サイズ候補選択肢クリア
        Me.cbbx_papername.Items.Clear()

        ' Items are added in the same order as pSizes, so combo index i stands for pSizes(i); the
        ' selection loop below relies on this.
        Dim pSizes As System.Drawing.Printing.PrinterSettings.PaperSizeCollection = m_printdoc.PrinterSettings.PaperSizes
        '用紙サイズ候補を追加
        marker_paper_index = -1
        Dim i As Integer
        Dim strPrinterType As String
        For i = 0 To pSizes.Count - 1
            strPrinterType = pSizes.Item(i).PaperName
            If strPrinterType.IndexOf(CStr(W.ap.dhy())) <> -1 Then
                'メーカー名削除
                strPrinterType = strPrinterType.Substring(strPrinterType.IndexOf(CStr(W.ap.dhy())))
                ' Later matches overwrite earlier ones, so the index ends on the last name
                ' containing the dhy() text.
                marker_paper_index = i
            End If
            Me.cbbx_papername.Items.Add(strPrinterType)
        Next i
        'コンボボックスの表示（初期状態）
        Dim p_name2 As String = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
        If p_name2.IndexOf(CStr(W.ap.dhy())) <> -1 Then
            p_name2 = p_name2.Substring(p_name2.IndexOf(CStr(W.ap.dhy())))
        End If

        ' Setting SelectedIndex raises cbbx_papername_SelectedIndexChanged, which calls
        ' setPaperSize with the trimmed name; when no entry matches, nothing is selected.
        For i = 0 To pSizes.Count - 1
            If Me.cbbx_papername.Items(i) = p_name2 Then
                Me.cbbx_papername.SelectedIndex = i
                Exit For
            End If
        Next i

        'PageSettingsへの描画
        setPaperSize()

    End Sub

    'orientation向き
    Private Sub setOrientation()
        ' Setting Checked raises rbtn_orientation_Click, which writes the same orientation back
        ' and compares it with saved_landscape.
        If m_printdoc.PrinterSettings.DefaultPageSettings.Landscape = True Then
            Me.lbl_orientation.Text = CStr(W.ap.dhu())
            Me.rbtn_landscape.Checked = True
        Else
            Me.lbl_orientation.Text = CStr(W.ap.dht())
            Me.rbtn_portrait.Checked = True
        End If

    End Sub

    ' ペーパーソースをコンボボックスに表示
    Private Sub setPaperSource()

        ' With no trays the combo is left empty and no selection event is raised.
        Me.cbbx_sourcename.Items.Clear()

        'PaperSourceCollectionの取得
        Dim pSource As System.Drawing.Printing.PrinterSettings.PaperSourceCollection = m_printdoc.PrinterSettings.PaperSources
        'コンボボックスに設定
        If pSource.Count <> 0 Then
            '候補を追加
            Dim i As Integer
            For Each tray As System.Drawing.Printing.PaperSource In pSource
                Me.cbbx_sourcename.Items.Add(tray.SourceName)
            Next tray

            'コンボボックスの表示（初期状態）
            Dim isTraySelected As Boolean = False
            ' When the current tray name is not in the list, the first tray is selected; either
            ' way SelectedIndex raises cbbx_sourcename_SelectedIndexChanged, which calls
            ' setPrintCollate.
            Dim p_source As String = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName
            For i = 0 To pSource.Count - 1
                If Me.cbbx_sourcename.Items(i) = p_source Then
                    Me.cbbx_sourcename.SelectedIndex = i
                    isTraySelected = True
                    Exit For
                End If
            Next i
            If isTraySelected = False Then
                Me.cbbx_sourcename.SelectedIndex = 0
            End If

        End If
    End Sub

    'printermode
    Private Sub setPrinterMode()

        'デフォルト：カラー指定
        Me.rbtn_color.Checked = True

        ' Checking rbtn_mono raises rbtn_mono_Click, which also shows lbl_warning_mono.
        If m_printdoc.PrinterSettings.DefaultPageSettings.Color = True Then
            Me.rbtn_color.Checked = True
        Else
            Me.rbtn_mono.Checked = True
        End If

    End Sub

    ' 印刷用紙の表示
    Private Sub showPaper()
        ' The two hospital-card report names leave the picture box image unchanged.
        Select Case report_name
            Case W.ClsConst.A4PORT
                Me.pbx_sheet.Image = My.Resources.A4Port
            Case W.ClsConst.A4LAND
                Me.pbx_sheet.Image = My.Resources.A4Land
            Case W.ClsConst.B5PORT
                Me.pbx_sheet.Image = My.Resources.B5Port
            Case W.ClsConst.B6LAND
                Me.pbx_sheet.Image = My.Resources.B6Land
            Case W.ClsConst.POSTCARD
                Me.pbx_sheet.Image = My.Resources.PostCard
            Case W.ClsConst.HOSPCARD_PORT
            Case W.ClsConst.HOSPCARD_LAND
        End Select
    End Sub

    ''' <summary>
    ''' レポートファイル名よりレジストリキー名を取得する
    ''' </summary>
    ''' <param name="reportName"></param>
    ''' <returns></returns>
    Private Function getRegKeyName(ByVal reportName As String) As String
        ' Each known report name appends its own suffix to the root key; any other name gets the
        ' root key alone.
        Dim keyName As String = W.ClsConst.REG_KEYNAME_ROOT
        Select Case reportName
            Case W.ClsConst.A4LAND
                keyName = keyName & CStr(W.ap.dhm())
            Case W.ClsConst.A4PORT
                keyName = keyName & CStr(W.ap.dhn())
            Case W.ClsConst.B6LAND
                keyName = keyName & CStr(W.ap.dho())
            Case W.ClsConst.B5PORT
                keyName = keyName & CStr(W.ap.dhp())
            Case W.ClsConst.POSTCARD
                keyName = keyName & CStr(W.ap.dhq())
            Case W.ClsConst.HOSPCARD_PORT
                keyName = keyName & CStr(W.ap.dhr())
            Case W.ClsConst.HOSPCARD_LAND
                keyName = keyName & CStr(W.ap.dhs())
        End Select
        Return keyName
    End Function

#End Region

#Region " Event "

    'プリンタの選択
    Private Sub cbbx_printers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_printers.SelectedIndexChanged
        ' The printer name is changed first so that setPaperInfo searches the new printer's paper
        ' sizes.
        Dim pSizes As System.Drawing.Printing.PrinterSettings = m_printdoc.PrinterSettings
        pSizes.PrinterName = Me.cbbx_printers.SelectedItem.ToString
        m_printdoc.PrinterSettings = pSizes

        setPaperInfo()              ' 用紙の状態表示
        resetPaperCombos()
        ' This handler only ever enables btn_save; it never disables it.
        If Me.saved_printer_name <> cbbx_printers.Items(cbbx_printers.SelectedIndex) Then
            btn_save.Enabled = True ' 保存ボタン使用可不可
        End If

        showPrinterNameOnLabel()

    End Sub
    'ページ情報の表示
    Private Sub cbbx_papername_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_papername.SelectedIndexChanged
        ' SelectedItem is the trimmed name, so setPaperSize may resolve it by partial match.
        setPaperSize(cbbx_papername.SelectedItem.ToString)

        setPageInfo()              ' 用紙の状態表示
        ' saved_paper_name is compared with the trimmed combo text, not the driver's full paper name.
        If Me.saved_paper_name <> Me.cbbx_papername.Items(Me.cbbx_papername.SelectedIndex) Then
            btn_save.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' ページ情報の取得および記述
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPageInfo()
        ' Writes to lbl_setting_papersize, a different label from the one setPaperInfo and
        ' setPaperSize() fill.
        Dim pSize As System.Drawing.Printing.PaperSize = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize
        '寸法(1/100インチ)
        Dim wid As Integer = pSize.Width
        Dim h As Integer = pSize.Height

        '寸法(mm)
        Dim w_mm As Integer = CInt(wid * (25.4 / 100))
        Dim h_mm As Integer = CInt(h * (25.4 / 100))

        Me.lbl_setting_papersize.Text = String.Concat(CStr(W.ap.dhv()), w_mm, CStr(W.ap.dhw()), h_mm, CStr(W.ap.dhx()))

    End Sub

    'ランドスケープチェックイベント
    Private Sub rbtn_orientation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_landscape.CheckedChanged, rbtn_portrait.CheckedChanged
        ' Switching the radios raises CheckedChanged on both buttons; only the one now checked
        ' passes, so the settings are written once.
        Dim ck As System.Windows.Forms.RadioButton = TryCast(sender, RadioButton)
        If ck IsNot Nothing Then
            If ck.Checked = True Then
                Dim pSizes As System.Drawing.Printing.PrinterSettings = m_printdoc.PrinterSettings
                pSizes.DefaultPageSettings.Landscape = rbtn_landscape.Checked
                Me.lbl_orientation.Text = _
                    CStr(If(rbtn_landscape.Checked = True, W.ap.dhu(), W.ap.dht()))

                m_printdoc.PrinterSettings = pSizes

                ' saved_landscape holds the orientation the dialog opened with.
                If Me.saved_landscape <> rbtn_landscape.Checked Then
                    btn_save.Enabled = True
                End If
            End If
        End If
    End Sub

    'PaperSourceを表示
    Private Sub cbbx_sourcename_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_sourcename.SelectedIndexChanged
        ' The combo text is a tray's exact SourceName, taken from the list built in
        ' setPaperSource.
        Call setPrintCollate(cbbx_sourcename.SelectedItem.ToString)
    End Sub

    Private Sub setPrintCollate(ByVal sourceName As String)
        Dim pSetting As System.Drawing.Printing.PrinterSettings = _
                m_printdoc.PrinterSettings

        If IsEmpty(sourceName) = False Then
            For Each tray As System.Drawing.Printing.PaperSource In pSetting.PaperSources
                ' The first tray whose name contains sourceName is chosen, so an earlier tray
                ' whose name includes the selected one takes precedence.
                If tray.SourceName.IndexOf(sourceName) > -1 Then
                    pSetting.DefaultPageSettings.PaperSource = tray
                    Exit For
                End If
            Next tray
        End If
        m_printdoc.PrinterSettings = pSetting
        ' Tray changes reach the reports in the same way as paper-size changes do.
        If Me.target_reports IsNot Nothing Then
            For i As Integer = 0 To Me.target_reports.Count - 1
                Dim report As C1Report = Me.target_reports(i)
                report.Document.PrinterSettings = pSetting
                Me.target_reports(i) = report
            Next
        End If

        ' saved_source_name holds the tray name the dialog opened with.
        If Me.saved_source_name <> cbbx_sourcename.Items(Me.cbbx_sourcename.SelectedIndex) Then
            btn_save.Enabled = True
        End If

    End Sub

    'カラー、グレイスケール
    Private Sub rbtn_mono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_mono.CheckedChanged, rbtn_color.CheckedChanged
        ' As with orientation, only the newly checked button acts, so Color is written once per
        ' switch.
        Dim ck As RadioButton = TryCast(sender, RadioButton)
        If ck IsNot Nothing Then
            If ck.Checked = True Then
                Dim pSizes As System.Drawing.Printing.PrinterSettings = m_printdoc.PrinterSettings
                pSizes.DefaultPageSettings.Color = rbtn_color.Checked
                m_printdoc.PrinterSettings = pSizes
                If saved_color <> rbtn_color.Checked Then
                    btn_save.Enabled = True
                End If

                '黒指定の指定の表示
                If ck.Name = rbtn_mono.Name Then
                    lbl_warning_mono.Visible = True
                Else
                    lbl_warning_mono.Visible = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' setPaperInfo runs first so that the paper it chooses is the one copied into the new settings
    ''' below.
    ''' </summary>
    Private Sub showPrintDlg()
        '初期表示していない情報を表示する処理
        setPaperInfo()          ' 用紙の状態表示

        ' A new PrinterSettings is given m_printdoc's printer; only these five page
        ' settings are carried over: four from its printer settings, the margins from the
        ' document.
        Dim pTokens As System.Drawing.Printing.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        pTokens.PrinterName = m_printdoc.PrinterSettings.PrinterName
        pTokens.DefaultPageSettings.PaperSize = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize
        pTokens.DefaultPageSettings.Landscape = m_printdoc.PrinterSettings.DefaultPageSettings.Landscape
        pTokens.DefaultPageSettings.PaperSource = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource
        pTokens.DefaultPageSettings.Color = m_printdoc.PrinterSettings.DefaultPageSettings.Color
        pTokens.DefaultPageSettings.Margins = m_printdoc.DefaultPageSettings.Margins
        ' The new settings replace the old ones on m_printdoc only; the reports in target_reports
        ' are not given this object here.
        m_printdoc.PrinterSettings = pTokens
    End Sub

#End Region

End Class
