' Edits the evaluation settings held in one DataRow supplied by the caller. Load copies the row's
' usage flag and evaluation text into the radio buttons and text box, and OK writes them back into
' the same row, while Cancel leaves the row as it was. The selected radio button decides whether
' the evaluation panel is enabled.
Imports System.Data
Imports System.Data.SqlClient
Imports Peaks.Common64.StringUtility
Imports System.Windows.Forms

Public Class DialogBloodEvalDefSetting

    ''' <summary>
    ''' Holds the caller's own row rather than a copy, so values written on OK are seen by the
    ''' caller directly.
    ''' </summary>
    Private row As DataRow = Nothing
    Public Sub New(row As DataRow)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.row = row
    End Sub
    ''' <summary>
    ''' ロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DialogBloodEvalDefSetting_Load(sender As Object, e As EventArgs) Handles Me.Load

        '評価（入力欄）
        AddHandler tbx_eval.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_eval.Validating, AddressOf ChangeControlBackColor_Validating_check
        AddHandler tbx_eval.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_eval.KeyPress, AddressOf ChangeControlBackColor_KeyPress
        AddHandler tbx_eval.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_eval.ImeMode = ImeMode.Hiragana

        '評価・評価使用
        If row(ColName.is_eval_used) Then
            ' Setting Checked here raises CheckedChanged, so the panel is enabled or disabled to
            ' match the stored flag before the form is shown.
            rbtn_use.Checked = True
        Else
            rbtn_not_use.Checked = True
        End If
        '評価
        tbx_eval.Text = CType(row(ColName.evaluation), String)

    End Sub

    ''' <summary>
    ''' オッケーボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        '評価,評価使用
        row(ColName.is_eval_used) = If(rbtn_use.Checked, 1, 0)
        row(ColName.evaluation) = tbx_eval.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' キャンセルボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' 評価使用：使用チェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbtn_use_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_use.CheckedChanged
        ' Each button reacts only to its own checked state, because CheckedChanged fires on both
        ' buttons when the selection moves.
        If rbtn_use.Checked Then
            '評価＞使用
            Me.pnl_eval_def.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' 評価使用：不使用チェック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub rbtn_not_use_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_not_use.CheckedChanged
        If rbtn_not_use.Checked Then
            '評価＞使用しない
            Me.pnl_eval_def.Enabled = False
        End If
    End Sub

End Class
