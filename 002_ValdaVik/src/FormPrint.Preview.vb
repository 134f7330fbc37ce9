Imports C1.C1Report
Imports Microsoft.Win32

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

#Region "定数"
    'レジストリの値 (True / False)
    Private Const REG_VALUE_ON As String = "1"
    Private Const REG_VALUE_OFF As String = "0"
    'プリンタの設定を開くコントロールパネル
    Private Const CTRLPANEL_FILENAME As String = "control.exe printers"
    '読込中の表示に付ける点
    Private Const M_Period As String = "."

    ' 文字列
    Private Shared ReadOnly M_PreviewError As String = "プレビューを表示できませんでした。"
    Private Shared ReadOnly M_DefaultTitle As String = "印刷"
    ''' <summary>
    ''' Replaces the blinking text once the preview window has been shown.
    ''' </summary>
    Private Shared ReadOnly M_PreviewLoadMsg As String = "プレビューを作成しています。しばらくお待ちください。"
    Private Shared ReadOnly PreviewLoader As String = "読込中"
#End Region

#Region "初期設定"
    ''' <summary>
    ''' 帳票名と、レジストリに保存された設定を読み込む
    ''' </summary>
    Private Sub loadSavedSettings()
        ' The report name and the registry key both come from m_sheettype, so each sheet type
        ' keeps its own saved printer settings.
        report_name = m_sheettype
        target_reg_path = m_sheettype
        target_reports = m_c1reports
        is_option = False

        Dim reg_path As String = getRegistryPath(target_reg_path)
        With m_printdoc.PrinterSettings.DefaultPageSettings
            ' The default passed to GetValue is Nothing, so a missing key and a missing value both
            ' give Nothing, and If() then falls back to the document's current printer name.
            saved_printer_name = CStr(If(Registry.GetValue(reg_path, W.ClsConst.REG_NAME_PRINTERNAME, Nothing), m_printdoc.PrinterSettings.PrinterName))
            saved_paper_name = CStr(If(Registry.GetValue(reg_path, W.ClsConst.REG_NAME_PAPERNAME, Nothing), .PaperSize.PaperName))
            ' With no key, GetValue returns Nothing and CStr gives "", so only an exact stored "1"
            ' counts as True; any other stored text reads as False.
            saved_landscape = CStr(Registry.GetValue(reg_path, W.ClsConst.REG_NAME_LANDSCAPE, REG_VALUE_OFF)) = REG_VALUE_ON
            saved_color = CStr(Registry.GetValue(reg_path, W.ClsConst.REG_NAME_COLOR, REG_VALUE_OFF)) = REG_VALUE_ON
            saved_source_name = CStr(If(Registry.GetValue(reg_path, W.ClsConst.REG_NAME_SOURCENAME, Nothing), .PaperSource.SourceName))
        End With

        'レジストリの設定でPrintDocumentオブジェクトを設定
        setPrinterSettings(target_reg_path)
    End Sub

    ''' <summary>
    ''' 給紙方法と印刷色
    ''' </summary>
    Private Sub setPaperSourceAndMode()
        setPaperSource()
        setPrinterMode()
    End Sub

    ''' <summary>
    ''' 用紙の絵と、保存されている設定の表示
    ''' </summary>
    Private Sub showSavedSettings()
        showPaper()
        ' isSetted is set by setPrinterSettings, so the printer and page labels are filled only
        ' when a saved key existed.
        If isSetted Then
            showPrintLayout()
        End If
        btn_save.Enabled = False
    End Sub

    ''' <summary>
    ''' プリンタを変えた時: 用紙サイズ・給紙方法・印刷色を選び直す
    ''' </summary>
    Private Sub resetPaperCombos()
        ' The same source and mode steps as setPaperSourceAndMode, preceded by rebuilding the size
        ' list.
        setPaperSizeCombo()
        setPaperSource()
        setPrinterMode()
    End Sub

#End Region

#Region "設定"
    ''' <summary>
    ''' 帳票名に対応するレジストリのキー
    ''' </summary>
    Private Function getRegistryPath(ByVal aRegName As String) As String
        Return getRegKeyName(aRegName)
    End Function

    ''' <summary>
    ''' 保存された設定がない時: 現在のプリンタの設定を表示する
    ''' </summary>
    Private Sub resetPrinterControls()
        ' With nothing saved, the labels are blanked rather than left showing earlier values.
        lbl_setting_printername.Text = ""
        lbl_setting_papersize.Text = ""
    End Sub

    ''' <summary>
    ''' 保存した設定 (印刷先・用紙) を表示する
    ''' </summary>
    Private Sub showPrintLayout()
        showPrinterNameOnLabel()
        setPageInfo()
    End Sub

    ''' <summary>
    ''' 用紙サイズを名前で設定する
    ''' </summary>
    Private Sub setPaperName(ByVal paperName As String)
        setPaperSize(paperName)
    End Sub

    ''' <summary>
    ''' 給紙方法を名前で設定する
    ''' </summary>
    Private Sub setSourceName(ByVal sourceName As String)
        ' A combo with no selection gives Nothing through CStr, and this leaves the current paper
        ' source unchanged.
        If IsEmpty(sourceName) Then
            Exit Sub
        End If
        setPrintCollate(sourceName)
    End Sub

    ''' <summary>
    ''' 現在のプリンタの設定をレジストリに保存する
    ''' </summary>
    Private Sub registrySetting()
        Dim reg_path As String = getRegistryPath(target_reg_path)
        With m_printdoc.PrinterSettings
            Registry.SetValue(reg_path, W.ClsConst.REG_NAME_PRINTERNAME, .PrinterName)
            Registry.SetValue(reg_path, W.ClsConst.REG_NAME_PAPERNAME, .DefaultPageSettings.PaperSize.PaperName)
            ' Booleans are written as "1"/"0" strings, the only form the reads in
            ' loadSavedSettings and setPrinterSettings accept as True.
            Registry.SetValue(reg_path, W.ClsConst.REG_NAME_LANDSCAPE, If(.DefaultPageSettings.Landscape, REG_VALUE_ON, REG_VALUE_OFF))
            Registry.SetValue(reg_path, W.ClsConst.REG_NAME_SOURCENAME, .DefaultPageSettings.PaperSource.SourceName)
            Registry.SetValue(reg_path, W.ClsConst.REG_NAME_COLOR, If(.DefaultPageSettings.Color, REG_VALUE_ON, REG_VALUE_OFF))
        End With
        ' The saved_* fields are refreshed to match exactly what was just written to the registry.
        saved_printer_name = m_printdoc.PrinterSettings.PrinterName
        saved_paper_name = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
        saved_landscape = m_printdoc.PrinterSettings.DefaultPageSettings.Landscape
        saved_color = m_printdoc.PrinterSettings.DefaultPageSettings.Color
        saved_source_name = m_printdoc.PrinterSettings.DefaultPageSettings.PaperSource.SourceName
    End Sub

    ''' <summary>
    ''' 印刷する帳票と余白 (タックシール・一覧表はミリ指定の余白) を決める
    ''' </summary>
    Private Sub getLayoutGridList()
        ' Reports always takes m_c1reports here, so the Reports Is Nothing branches in the print
        ' and preview handlers depend on m_c1reports.
        Reports = m_c1reports

        ' Only these three print types take margins from _tackparam; every other type keeps the
        ' margins already in m_printdoc.
        Select Case _printType
            Case PrintType.TackSeal, PrintType.RyokinList, PrintType.FriendList
                Dim mgn As System.Drawing.Printing.Margins = m_printdoc.DefaultPageSettings.Margins
                ' Left and right margins come from _tackparam only for TackSeal; the two list
                ' types change top and bottom alone.
                If _printType = PrintType.TackSeal Then
                    mgn.Left = MmToHundredthsInch(_tackparam.Left_mm)
                    mgn.Right = MmToHundredthsInch(_tackparam.Right_mm)
                End If
                mgn.Top = MmToHundredthsInch(_tackparam.Top_mm)
                mgn.Bottom = MmToHundredthsInch(_tackparam.Bottom_mm)
                m_printdoc.DefaultPageSettings.Margins = mgn
        End Select
    End Sub

    Private Shared Function MmToHundredthsInch(ByVal mm As Double) As Integer
        ' PrintDocument margins are in hundredths of an inch and one hundredth is 0.254 mm, so 10
        ' mm gives 39.37, which CInt rounds to 39; a negative value is clamped to 0 first.
        Return CInt(Math.Max(0, mm) / 0.254)
    End Function
#End Region

#Region "共通"
    Private Shared Function IsEmpty(ByVal value As String) As Boolean
        Return String.IsNullOrEmpty(value)
    End Function

    Private Sub MSG(ByVal text As String)
        MessageBox.Show(text, M_DefaultTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub DisposeBase(ByVal disposing As Boolean)
        ' The nested DisposeHelper cannot call MyBase.Dispose on the form, so this member exposes
        ' it.
        MyBase.Dispose(disposing)
    End Sub

    Private NotInheritable Class DisposeHelper
        Friend Shared Sub Run(ByVal form As FormPrint, ByVal disposing As Boolean)
            ' Finally makes the base Dispose run even if disposing components throws; components
            ' are disposed only when disposing is True.
            Try
                If disposing AndAlso form.components IsNot Nothing Then
                    form.components.Dispose()
                End If
            Finally
                form.DisposeBase(disposing)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' 画面の表示の補助
    ''' </summary>
    Private NotInheritable Class Util
        Friend Shared Sub SetVisible(ByVal ctrl As Control, ByVal visible As Boolean)
            ctrl.Visible = visible
        End Sub

        Friend Shared Sub SetText(ByVal ctrl As Control, ByVal text As String)
            ctrl.Text = text
        End Sub

        ''' <summary>画面のタイトル</summary>
        Friend Shared Function GetText() As String
            Return "印刷設定"
        End Function

        ''' <summary>
        ''' 呼び出し元のダイアログを、画面の上端を越えない範囲で少し上へ動かす
        ''' </summary>
        Friend Shared Sub FormMoveUp(ByVal frm As Form)
            Dim top As Integer = Screen.FromControl(frm).WorkingArea.Top
            ' Moves the form up by 100 pixels but never above the working area: a top of 300
            ' becomes 200, while a top of 60 on a screen whose area starts at 0 becomes 0.
            frm.Top = Math.Max(top, frm.Top - 100)
        End Sub
    End Class
#End Region

End Class
