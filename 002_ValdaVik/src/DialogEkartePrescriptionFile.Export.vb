Option Strict Off
Option Explicit On

Partial Class DialogEkartePrescriptionFile
    Inherits System.Windows.Forms.Form

    '===================================================================================================
    ' 所感
    '---------------------------------------------------------------------------------------------------
    ' DialogPrescriptionFileと異なり、ConstructorにEkarte用PSマスターの一覧を受ける.
    ' なぜならインポート機能がそれらの情報を必要とするから
    '===================================================================================================

#Region "コントロール"

#End Region

#Region "メンバ"

    ''' <summary>エクスポート項目数</summary>
    Friend ReadOnly ITEM_COUNT As Integer = 7

    'メインマスターの所定のカラムをエクスポート出力するためのDataTable
    '  → Constract時にConstractした関数元から受け取る
    Friend dtMST_PS_Export As DataTable = Nothing

    ''インポートの場合、既存の登録PS品名との重複をチェックすること
    Friend IsCheckedDuplicated As Boolean = False

    '既存の登録PS品名を確認するためのDataTable(processing_grp(処方分類マスター(内部))にある各データ)
    Friend dtMST_PS_Grp As DataTable = Nothing

    '処方単位マスター(processing_med_type(内部))にある各データのDataTable
    Friend dtMST_PS_Med_Type As DataTable = Nothing

    ''' <summary>エラーメッセージ</summary>
    Private err_msg As String = ""

    ''' <summary>処方分類マスタ</summary>
    Private dicProcessing_Grp As New Dictionary(Of String, String)

    ''' <summary>処方単位マスタ</summary>
    Private dicProcessing_Med_Type As New Dictionary(Of String, String)

#End Region

    ' =============================================================================
    ' Constructor
    ' =============================================================================

    ' -----------------------------------------------------------------------------
    ' 機能：コンストラクタ
    ' 
    ' 戻値：なし
    '	
    ' 機能説明：
    ' 
    ' 備考：なし（Windows フォーム デザイナで生成されたコード)
    ' -----------------------------------------------------------------------------
    Public Sub New(ByVal mst_ps As DataTable, ByVal mst_ps_grp As DataTable, ByVal mst_ps_med_type As DataTable)

        MyBase.New()

        ' The three tables are copied after InitializeComponent, so changes made here never reach
        ' the caller's tables. A Nothing argument makes Copy throw, and the form is not created.
        Me.InitializeComponent()

        'メインマスタの取得
        dtMST_PS_Export = mst_ps.Copy()

        'インポートの場合に既存の品名を確認する為の処方分類マスタ
        dtMST_PS_Grp = mst_ps_grp.Copy()

        'メインマスターにないカラムを取得する処方単位マスター
        dtMST_PS_Med_Type = mst_ps_med_type.Copy()

    End Sub

    ' =============================================================================
    ' Form Load & Form Show
    ' =============================================================================

    Private Sub DialogPrescriptionAuctionFileIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim drMST_PS_Grp As DataRow
            For Each drMST_PS_Grp In dtMST_PS_Grp.Rows
                ' Dictionary.Add throws on a duplicate key, and the Catch below then ends
                ' all loading. The rest of the groups are left out, and the unit dictionary stays
                ' empty because its loop comes after.
                dicProcessing_Grp.Add(drMST_PS_Grp(DivGroup.СBMПoint), drMST_PS_Grp(DivGroup.spread_name))
            Next
            For Each drMST_PS_Med_Type As DataRow In dtMST_PS_Med_Type.Rows
                ' A repeated unit code stops the loop at that row. Units already added stay in the
                ' dictionary.
                dicProcessing_Med_Type.Add(drMST_PS_Med_Type(PsUnit.UnitCode), drMST_PS_Med_Type(PsUnit.UnitName))
            Next
        Catch ex As Exception
            '例外処理
            MessageBox.Show(String.Concat(TextAttribute.edoС1Notification, ex.Message), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub DialogAuctionFileIO_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'フォーカスはvisible falseのbtnに置いておきます。こうすればどのタブから開始してもエンターでイベントが作動します。
        btn_dummy.Focus()
    End Sub


    ' =============================================================================
    ' コントロールイベント
    ' =============================================================================

#Region "閉じる・やめる"

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' Closing here leaves IsCheckedDuplicated False.
        Me.Close()
    End Sub

#End Region

#Region "エクスポート機能"

    Private Sub btn_export_Click(sender As Object, e As EventArgs) Handles btn_export.Click
        ' A cancelled save dialog or a failed export returns False. The dialog then stays open.
        If excute_export() Then
            If err_msg <> "" Then
                ' The message is built around err_msg and then cleared, so a later export does not
                ' show it again. The completion notice and Close still follow it.
                err_msg = String.Concat(TextAttribute.ТoЕmail, err_msg, TextAttribute.ReportLF)
                err_msg += TextAttribute.Аdjust
                err_msg += TextAttribute.ReportLF
                err_msg += TextAttribute.edoВCancelReason
                err_msg += TextAttribute.ЗepairII
                err_msg += TextAttribute.ReportLF
                MessageBox.Show(err_msg, TextAttribute.edoExportError, MessageBoxButtons.OK, MessageBoxIcon.Information)
                err_msg = ""

            End If
            W.ShowNotice(TextAttribute.edoСompletedMesasage, Me.Text)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' エクスポート機能
    ''' </summary>
    ''' <returns>エクスポート成功(True), エクスポート失敗(False)</returns>
    ''' <remarks>エクスポートファイル名の指定をここで行う</remarks>
    Private Function excute_export() As Boolean

        excute_export = False

        'ダイアログの基本設定
        Dim sfd As New SaveFileDialog()
        'タイトルを設定する
        sfd.Title = TextAttribute.СheckДialogTitleXLSX
        '既定のファイル名
        sfd.FileName = TextAttribute.ExportFileName
        '初期表示フィルタ
        sfd.Filter = TextAttribute.ТabЕctetedFiles
        sfd.FilterIndex = 0

        'ダイアログボックスを表示する
        If sfd.ShowDialog() = DialogResult.OK Then

            ' The chosen path goes to ExportMethod unchanged, and its result becomes the export
            ' result.
            excute_export = ExportMethod(sfd.FileName)
        Else
            excute_export = False
        End If

    End Function

    ''' <summary>
    ''' Excelへのエクスポートのメインメソッド
    ''' </summary>
    ''' <param name="SelectedFileName"></param>
    ''' <returns></returns>
    Private Function ExportMethod(ByVal SelectedFileName As String) As Boolean
        ExportMethod = False

        '使用ファイル準備  START -------------------------------

        '処方単位マスタ
        Dim dt_processing_med_type As New DataTable()
        '処方分類マスタ
        Dim dt_processing_grp As New DataTable()

        Try
            ' The Finally block puts the default cursor back on every path, including failures.
            Cursor = Cursors.WaitCursor
            ' All master data is read into DataTables first, so the connection is closed before
            ' the workbook is built and saved.
            Using cn As New SqlClient.SqlConnection(W.DbInfo.ConnectionString)
                cn.Open()
                Dim cm As SqlClient.SqlCommand = cn.CreateCommand()
                '処方単位マスタ作成
                cm.CommandText = "SELECT * FROM " & W.DbInfo.MedTypeDbName & ".dbo.processing_med_type"
                dt_processing_med_type.Load(cm.ExecuteReader())
                '処方分類マスタ作成
                cm.CommandText = "SELECT * FROM " & W.DbInfo.GroupDbName & ".dbo.processing_grp"
                dt_processing_grp.Load(cm.ExecuteReader())
            End Using


            Using mst_xls_book As New C1.C1Excel.C1XLBook()
                ''Excel-File ファイル作成
                CreateMasterSheetEx(mst_xls_book, dt_processing_med_type, dt_processing_grp)
                ' Rows(0) throws when the export table is empty. The Catch then shows the error,
                ' makes the export return False, and the dialog stays open.
                CreateMasterSheet(mst_xls_book, dtMST_PS_Export.Rows(0).Item(PSmaster.Nm))
                '保存パスに保存
                mst_xls_book.Save(SelectedFileName)
            End Using


            ' This is reached only after Save succeeds. A failed query, an empty table or a failed
            ' save all show a message and return False.
            ExportMethod = True
        Catch ex As Exception
            '例外処理
            MessageBox.Show(String.Concat(TextAttribute.edoС1Notification, ex.Message), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ExportMethod = False
        Finally
            ' The Finally block disposes both tables whether or not the export succeeded.
            dt_processing_grp.Dispose()
            dt_processing_med_type.Dispose()
            Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "インポート機能"

    Private Sub btn_import_Click(sender As Object, e As EventArgs) Handles btn_import.Click
        Try
            If execute_import() Then
                W.ShowNotice(TextAttribute.edoІmportCompleted, Me.Text)
                '戻り値による判断へ
                IsCheckedDuplicated = True
                Me.Close()
            End If
        Catch ex As Exception
            '例外処理
            MessageBox.Show(String.Concat(TextAttribute.edoС1Notification, ex.Message), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region

End Class
