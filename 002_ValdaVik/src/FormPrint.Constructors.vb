' Sets up a print dialog form around a C1Report document. Each constructor copies the report
' layout's four margins, converted from twips and passed through CInt, into the document's printer
' page defaults, keeps the document in m_printdoc and fixes _printType, which selects the form's
' later behaviour. Only two constructors take a calling dialog, and for them the Shown handler
' moves that dialog upward. When the form is first shown, init reads the saved settings, fills the
' printer, paper size, orientation and paper source controls, then applies the saved settings to
' them.
Imports C1.C1Report
Imports System.Drawing.Printing

Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets this class handle the document's events with Handles clauses; every
    ''' constructor assigns it.
    ''' </summary>
    Private WithEvents m_printdoc As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' 帳票印刷の制御（改ページ等）に使用する配列
    ''' </summary>
    Private m_c1reports As List(Of C1Report) = Nothing

    ''' <summary>
    ''' Set from the first argument of every constructor.
    ''' </summary>
    Private m_sheettype As String

    ''' <summary>
    ''' 指定されたPC100プリンタを用紙カセット"1段"の設定に変更するための文字
    ''' </summary>
    Private m_pc100_1_src1 As String = ""
    ''' <summary>
    ''' 指定されたPC100プリンタを用紙カセット"2段"の設定に変更するための文字
    ''' </summary>
    Private m_pc100_1_src2 As String = ""
    ''' <summary>
    ''' 指定されたPC100プリンタを用紙カセット"3段"の設定に変更するための文字
    ''' </summary>
    Private m_pc100_1_src3 As String = ""
    ''' <summary>
    ''' 初回起動の為(正常にデフォルト設定が取得できた)の判断フラグ
    ''' </summary>
    Private m_pausedefaultcheck As Boolean = False
    ''' <summary>
    ''' 現在指定中用紙サイズIDのバックアップ
    ''' (ユーザーが選択した結果が、プリンター名の変更によって上書きされるのを防止)
    ''' </summary>
    Private m_papersizeid As Integer = -1
    ''' <summary>
    ''' フォームの位置
    ''' </summary>
    Private m_FormLocation As Point
    ''' <summary>
    ''' 呼び出し元フォーム
    ''' </summary>
    Private parent_dlg As System.Windows.Forms.Form = Nothing

    ''' <summary>
    ''' タックシール印刷時に指定するパラメーターを保持
    ''' </summary>
    Private _tackparam As MarginSetting = New MarginSetting()

    ''' <summary>
    ''' 印刷が成功していればtrue.
    ''' 印刷が失敗している/キャンセルした場合、false(デフォルト値）
    ''' </summary>
    Public is_printed As Boolean = False

    ''' <summary>
    ''' 設定オブジェクト名、動作の分岐に使用するオブジェクト
    ''' </summary>
    Private _printType As PrintType

    ''' <summary>
    ''' The form is opened from another dialog here: dlg_parent must not be Nothing, because its
    ''' Location is read below; the print type ends as PostCard.
    ''' </summary>
    Public Sub New(sheettype As String, c1report As C1Report, dlg_parent As System.Windows.Forms.Form)
        Call InitializeComponent()
        m_sheettype = sheettype

        'C1Report備え付けのパラメーターを計算
        Dim printdoc As PrintDocument = c1report.Document
        With c1report.Layout
            ' Margins takes left, right, top and bottom in hundredths of an inch. CInt rounds half
            ' to even, so converted values of 2.5 and 3.5 become 2 and 4.
            printdoc.PrinterSettings.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(
             CInt(W.CommonModule.TwipsToIn(.MarginLeft)),
             CInt(W.CommonModule.TwipsToIn(.MarginRight)),
             CInt(W.CommonModule.TwipsToIn(.MarginTop)),
             CInt(W.CommonModule.TwipsToIn(.MarginBottom)))
            ' This runs after the margin assignment above, taking the document's default page
            ' settings from the printer's defaults at that point, so the two steps must stay in
            ' this order.
            printdoc.DefaultPageSettings = printdoc.PrinterSettings.DefaultPageSettings
        End With

        'プリントドキュメントに描画する帳票を設定
        m_printdoc = printdoc
        ' Both the parent's position at construction and the parent itself are kept; a non-Nothing
        ' parent_dlg is what makes the Shown handler move it.
        m_FormLocation = dlg_parent.Location
        parent_dlg = dlg_parent

        _printType = PrintType.PostCard
    End Sub
    ''' <summary>
    ''' タックシール印刷の設定を行うコントロールパネル
    ''' </summary>
    Friend Sub New(sheettype As String, c1report As C1Report, printparam As MarginSetting)
        Call InitializeComponent()
        m_sheettype = sheettype
        ' There is no parent dialog here, so the form is centred on its owner instead of moving a
        ' caller.
        Me.StartPosition = FormStartPosition.CenterParent

        'C1Report備え付けのパラメーターを計算
        Dim printdoc As PrintDocument = c1report.Document
        With c1report.Layout
            ''帳票用紙の余白の設定
            printdoc.PrinterSettings.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(
            CInt(W.CommonModule.TwipsToIn(.MarginLeft)),
            CInt(W.CommonModule.TwipsToIn(.MarginRight)),
            CInt(W.CommonModule.TwipsToIn(.MarginTop)),
            CInt(W.CommonModule.TwipsToIn(.MarginBottom)))
            printdoc.DefaultPageSettings = printdoc.PrinterSettings.DefaultPageSettings
        End With

        'プリントドキュメントに描画する帳票を設定
        m_printdoc = printdoc
        ' The caller's object replaces the default MarginSetting created at the field's
        ' declaration, so the caller's values drive the TackSeal path.
        _tackparam = printparam
        _printType = PrintType.TackSeal
    End Sub

    ''' <summary>
    ''' Same as the PostCard constructor, but it also takes top and bottom margins in millimetres
    ''' and selects RyokinList.
    ''' </summary>
    Public Sub New(sheettype As String, c1report As C1Report, dlg_parent As System.Windows.Forms.Form, mgn_top_mm As Double, mgn_bottom_mm As Double)
        Call InitializeComponent()
        m_sheettype = sheettype

        'C1Report備え付けのパラメーターを計算
        Dim printdoc As PrintDocument = c1report.Document
        With c1report.Layout
            printdoc.PrinterSettings.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(
             CInt(W.CommonModule.TwipsToIn(.MarginLeft)),
             CInt(W.CommonModule.TwipsToIn(.MarginRight)),
             CInt(W.CommonModule.TwipsToIn(.MarginTop)),
             CInt(W.CommonModule.TwipsToIn(.MarginBottom)))
            printdoc.DefaultPageSettings = printdoc.PrinterSettings.DefaultPageSettings
        End With

        m_printdoc = printdoc
        m_FormLocation = dlg_parent.Location
        parent_dlg = dlg_parent

        ' _tackparam already holds a new MarginSetting from its declaration, so only its top and
        ' bottom values are overwritten here and it is never Nothing.
        _tackparam.Top_mm = mgn_top_mm
        _tackparam.Bottom_mm = mgn_bottom_mm

        _printType = PrintType.RyokinList
    End Sub

    ''' <summary>
    ''' Like the RyokinList constructor but without a parent dialog, so parent_dlg stays Nothing and
    ''' the form centres itself; it selects FriendList.
    ''' </summary>
    Public Sub New(sheettype As String,
                         c1report As C1Report,
                         mgn_top_mm As Double,
                         mgn_bottom_mm As Double)
        Call InitializeComponent()
        m_sheettype = sheettype
        Me.StartPosition = FormStartPosition.CenterParent

        'C1Report備え付けのパラメーターを計算
        Dim printdoc As PrintDocument = c1report.Document
        With c1report.Layout
            printdoc.PrinterSettings.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(
            CInt(W.CommonModule.TwipsToIn(.MarginLeft)),
            CInt(W.CommonModule.TwipsToIn(.MarginRight)),
            CInt(W.CommonModule.TwipsToIn(.MarginTop)),
            CInt(W.CommonModule.TwipsToIn(.MarginBottom)))
            printdoc.DefaultPageSettings = printdoc.PrinterSettings.DefaultPageSettings
        End With

        'プリントドキュメントに描画する帳票を設定
        m_printdoc = printdoc
        _tackparam.Top_mm = mgn_top_mm
        _tackparam.Bottom_mm = mgn_bottom_mm

        _printType = PrintType.FriendList

    End Sub


    ''' <summary>
    ''' This is the minimal constructor: with no parent and no millimetre margins, _tackparam keeps
    ''' its default values and StartPosition is not changed here.
    ''' </summary>
    Friend Sub New(sheettype As String, c1report As C1Report)
        Call InitializeComponent()
        m_sheettype = sheettype

        'C1Report備え付けのパラメーターを計算
        Dim printdoc As PrintDocument = c1report.Document
        With c1report.Layout
            printdoc.PrinterSettings.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(
             CInt(W.CommonModule.TwipsToIn(.MarginLeft)),
             CInt(W.CommonModule.TwipsToIn(.MarginRight)),
             CInt(W.CommonModule.TwipsToIn(.MarginTop)),
             CInt(W.CommonModule.TwipsToIn(.MarginBottom)))
            printdoc.DefaultPageSettings = printdoc.PrinterSettings.DefaultPageSettings
        End With
        m_printdoc = printdoc
        _printType = PrintType.HospCard
    End Sub


    ''' <summary>
    ''' init runs on Shown rather than in the constructors, so every constructor shares one setup
    ''' path once the form is displayed.
    ''' </summary>
    Private Sub FormPrint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.init()

        'プレビューボタン非表示中 
        Call Util.SetVisible(btn_save, False)

        Call Util.SetText(Me, Util.GetText())

        'リスト用紙印刷用ダイアログから呼んだ場合、一旦ダイアログを微妙に画面上方に退ける。
        If Not (parent_dlg Is Nothing) Then
            Call Util.FormMoveUp(parent_dlg)
        End If
    End Sub

    Private Sub init()
        ' Saved settings are read first, the combos and options are filled next, and
        ' showSavedSettings runs last, so that the stored choices are applied to controls that
        ' already hold their items.
        Call loadSavedSettings()
        Call setPrinterCombo()
        Call setPaperSizeCombo()
        Call setOrientation()
        Call setPaperSourceAndMode()
        Call showSavedSettings()
    End Sub

End Class
