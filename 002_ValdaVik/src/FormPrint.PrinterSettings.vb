' Applies printer settings stored in the registry to the form's PrintDocument, and saves the
' user's choices back, then prints, previews or shows a layout. setPrinterSettings reads a
' registry key and picks a matching installed printer, paper size and paper source; it keeps the
' document's own margins. The save and test-print buttons push the combo box selections through
' setPaperName and setSourceName, then write them with registrySetting. Printing uses either the
' PrintDocument or, when Reports is set, the rendered page images of every report. Timer1 animates
' a loading label while output is prepared.
Imports Microsoft.Win32
Imports ValdaVik.Common
Imports C1.C1Preview

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    '印刷対象レポート
    Private Reports As List(Of C1.C1Report.C1Report)

    '対象となるレジストリの物理パス
    Private target_reg_path As String

    '設定前のプリンターの設定情報
    Private before_papername As String          '用紙サイズの名称
    Private before_landscape As Boolean         '用紙の向き（横（左回転）：True　縦：False）
    Private before_sourcename As String         '給紙元
    Private before_color As Boolean             '印刷色(カラー（True)：白黒（False）)

    Private isSetted As Boolean                 '設定済み(保存完了後はTrue)

    'レジストリの設定でPrintDocumentオブジェクトを設定
    Private Sub setPrinterSettings(ByVal aRegName As String)

        ' Registry.GetValue returns Nothing only when the key itself is missing; a missing value
        ' under an existing key yields the supplied default, here the document's current printer.
        Dim reg_path As String = getRegistryPath(aRegName)

        'プリンター名の設定
        Dim printer_name As String = CStr(Registry.GetValue(reg_path, REG_NAME_PRINTERNAME, m_printdoc.DefaultPageSettings.PrinterSettings.PrinterName))
        ' A missing key leaves the form unconfigured, so the save button is disabled and the
        ' printer controls are reset before anything is applied.
        If printer_name Is Nothing Then
            'ない場合は処理終了
            isSetted = False
            'ボタン無効
            btn_save.Enabled = False
            resetPrinterControls()
            Exit Sub
        End If

        isSetted = True
        Dim PS As Printing.PrinterSettings          'プリンターについての設定
        PS = m_printdoc.PrinterSettings

        'プリンターの設定
        If isPrintersName(printer_name) Then    '実在している場合、入力置換
            PS.PrinterName = printer_name
        Else                               '実在しない場合、現在の設定から取得
            ' A stored printer that is no longer installed is replaced by the document's current
            ' printer rather than failing.
            PS.PrinterName = m_printdoc.DefaultPageSettings.PrinterSettings.PrinterName
        End If


        '用紙サイズの設定
        Dim sPaperName As String = CStr(Registry.GetValue(reg_path, REG_NAME_PAPERNAME, m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName))
        If Not String.IsNullOrEmpty(sPaperName) Then

            ' Exact name match wins; only if none is found does the second loop accept the first
            ' paper whose name contains the stored one, e.g. stored "A4" would match "A4 210 x 297
            ' mm".
            Dim bFlg As Boolean = False
            '用紙サイズの設定（各サイズと比較）
            For Each PK As Printing.PaperSize In PS.PaperSizes
                If PK.PaperName = sPaperName Then
                    PS.DefaultPageSettings.PaperSize = PK
                    bFlg = True
                    Exit For
                End If
            Next
            If bFlg = False Then
                '印刷用紙が設定されたものと異なっていた場合に、部分一致で検索し適用する
                For Each PK As Printing.PaperSize In PS.PaperSizes
                    If PK.PaperName.IndexOf(sPaperName) > -1 Then
                        PS.DefaultPageSettings.PaperSize = PK
                        Exit For
                    End If
                Next
            End If

        End If

        '用紙の向き（横（左回転）：True　縦：False）
        Dim landscape As Boolean = Registry.GetValue(reg_path, REG_NAME_LANDSCAPE, REG_VALUE_OFF) = REG_VALUE_ON
        PS.DefaultPageSettings.Landscape = landscape

        '給紙元（断裁用紙）
        Dim sSouceName As String = CStr(Registry.GetValue(reg_path, REG_NAME_SOURCENAME, m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName))
        If Not String.IsNullOrEmpty(sSouceName) Then

            ' Sources are matched by substring only, taking the first source whose name contains
            ' the stored name; no match keeps the current source.
            For Each rawKind As Printing.PaperSource In PS.PaperSources
                If rawKind.SourceName.IndexOf(sSouceName) > -1 Then
                    PS.DefaultPageSettings.PaperSource = rawKind
                    Exit For
                End If
            Next

        End If

        '印刷色(カラー（True)：白黒（False）)
        Dim color As Boolean = Registry.GetValue(reg_path, REG_NAME_COLOR, REG_VALUE_OFF) = REG_VALUE_ON
        PS.DefaultPageSettings.Color = color

        ' The document's own margins are copied over so that applying stored printer settings does
        ' not change the margins.
        Dim margins As Printing.Margins = m_printdoc.DefaultPageSettings.Margins
        PS.DefaultPageSettings.Margins = margins

        m_printdoc.PrinterSettings = PS

    End Sub

    '保存して印刷押下時の処理
    Private Sub btn_save_save_and_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        '入力されているプリンターの設定でPrintDocumentオブジェクトを設定
        setPaperName(CStr(cbbx_papername.SelectedItem))
        setSourceName(CStr(cbbx_sourcename.SelectedItem))

        '全ての設定をレジストリに保存
        registrySetting()
        ' Marking the form as set and disabling save means save stays off until something
        ' re-enables it.
        isSetted = True
        btn_save.Enabled = False

        'プリンターの設定を更新
        before_papername = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
        before_landscape = m_printdoc.PrinterSettings.DefaultPageSettings.Landscape
        before_sourcename = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName
        before_color = m_printdoc.PrinterSettings.DefaultPageSettings.Color

        setPrinterSettings(target_reg_path)

        showPrintLayout()

    End Sub

    ''' <summary>
    ''' Holds four per-side margins in millimetres, each starting at zero.
    ''' </summary>
    Friend Class MarginSetting
        Public Left_mm As Double = CDbl(0)          '左マージン　…　プラス：余白をとる　マイナス：上下左右にとられる
        Public Right_mm As Double = CDbl(0)         '右マージン　…　プラス：余白をとる　マイナス：上下左右にとられる
        Public Top_mm As Double = CDbl(0)           '上マージン　…　プラス：余白をとる　マイナス：上下左右にとられる
        Public Bottom_mm As Double = CDbl(0)        '下マージン　…　プラス：余白をとる　マイナス：上下左右にとられる
    End Class

    '保存せずに終了押下時の処理
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_open_ctrlpanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_open_ctrlpanel.Click
        ' Shell launches the CTRLPANEL_FILENAME program without waiting for it to finish.
        Shell(CTRLPANEL_FILENAME)
    End Sub

    'テストページを印刷押下時の処理
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        ' The timer starts before the settings are saved and the pages are rendered, so the
        ' loading label animates during that work.
        Timer1.Enabled = True

        'プリンタの設定を保存
        setPaperName(CStr(cbbx_papername.SelectedItem))
        setSourceName(CStr(cbbx_sourcename.SelectedItem))
        registrySetting()

        getLayoutGridList()

        Try
            If Reports Is Nothing Then
                m_printdoc.Print()
            Else
                ' Each report is rendered and its page images are appended in report order, so the
                ' combined job prints every page of report 0, then report 1, and so on. It uses
                ' the printer settings of the first report; an empty list throws at Reports(0) and
                ' ends in the Catch.
                Dim metaDocuments = New List(Of System.Drawing.Imaging.Metafile)()
                For i As Integer = 0 To Reports.Count - 1
                    Reports.Item(i).Render()
                    metaDocuments.AddRange(Reports.Item(i).GetPageImages())
                Next

                Dim p As C1PrintManager = New C1PrintManager()
                p.Document = metaDocuments
                p.Print(Reports(0).Document.PrinterSettings)
            End If

            'ラベルを消す
            lbl_msg.Visible = False
            Timer1.Enabled = False
            is_printed = True
            Me.Close()

        Catch ex As Exception
            lbl_msg.Visible = False
            Timer1.Enabled = False
            '印刷失敗時、メッセージダイアログ表示
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(M_PreviewError, M_DefaultTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End Try
    End Sub

    'プレビュー押下時の処理
    Private Sub btn_print_preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_preview.Click
        Timer1.Enabled = True
        getLayoutGridList()
        If Reports Is Nothing Then
            m_frmpreview = New FormPrintPreview(m_printdoc)
        Else
            m_frmpreview = New FormPrintPreview(Reports)

        End If

        ' ShowDialog blocks until the preview closes; only a print made from the preview closes
        ' this form.
        m_frmpreview.ShowDialog()

        If m_frmpreview.is_print Then
            is_printed = True
            Me.Close()
        End If

    End Sub

    Private WithEvents m_frmpreview As FormPrintPreview

    'プレビューを開いたとき
    Private Sub m_frmpreview_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_frmpreview.Shown
        ' The loading animation stops once the preview window appears.
        Timer1.Enabled = False
        lbl_msg.Text = M_PreviewLoadMsg
    End Sub

    Private Sub m_printdoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_printdoc.PrintPage
        ' With OriginAtMargins off, drawing coordinates start at the printable area of the page
        ' rather than at the margin.
        m_printdoc.OriginAtMargins = False
    End Sub

    'ラベルの表示処理
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The static count persists across ticks. Ticks 1 and 2 leave the label hidden and build
        ' zero and then one period. From tick 3 the label is visible and the periods cycle 2, 3,
        ' 1, 2, 3, because count resets to 1 once it reaches 4.
        Static count As Int32 = 0
        Dim dispvalue As String

        If count > 1 Then
            lbl_msg.Visible = True
        End If

        If count >= 4 Then
            count = 1
        End If

        dispvalue = PreviewLoader         '表示用文字列
        For i As Integer = 0 To count - 1
            dispvalue = dispvalue & M_Period
        Next

        count = count + 1
        lbl_msg.Text = dispvalue

        lbl_msg.Refresh()

    End Sub

    ''' <summary>
    ''' プリンタチェック
    ''' </summary>
    ''' <param name="printer_name"></param>
    ''' <returns>存在する場合は True</returns>
    ''' <remarks></remarks>
    Private Function isPrintersName(ByVal printer_name As String) As Boolean
        Dim r As Boolean = False
        ' Only an exact string equality with an installed printer name counts as present.
        For Each installedName As String In Printing.PrinterSettings.InstalledPrinters
            If installedName = printer_name Then
                r = True
                Exit For
            End If
        Next
        Return r
    End Function

End Class
