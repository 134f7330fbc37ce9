' Sets up an antibody-exam dialog: loading its data, styling its grids, saving, cancelling, and
' redrawing when the pet kind changes. On Load, init fills four DataTables over one connection and
' styles the grids. Only after that does setting the pet-kind index to 0 raise
' SelectedIndexChanged, which fills both grids for the chosen kind and resets their current row.
' OK runs four generated statements in one transaction and returns OK only if all of them succeed.
' Cancel asks before closing only when HasChanges is True.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid


Partial Public Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

#Region "コントロール"
#End Region

#Region "変数定義"
    'PvntAbtで使用するオリジナルのDataTable
    Private DtExmkdOriginal As New DataTable
#Region "Style"
    ''' <summary>
    ''' Each grid gets its own three colour styles, because a CellStyle is added to one grid's
    ''' Styles collection. These three belong to c1fg_vacchk and the cs_abt_mark ones to
    ''' c1fg_abt_result.
    ''' </summary>
    Private cs_vacchk_mark_1 As C1.Win.C1FlexGrid.CellStyle
    Private cs_vacchk_mark_2 As C1.Win.C1FlexGrid.CellStyle
    Private cs_vacchk_mark_3 As C1.Win.C1FlexGrid.CellStyle
    Private cs_abt_mark_1 As C1.Win.C1FlexGrid.CellStyle
    Private cs_abt_mark_2 As C1.Win.C1FlexGrid.CellStyle
    Private cs_abt_mark_3 As C1.Win.C1FlexGrid.CellStyle
#End Region

    '抗体検査マスタで使用するオリジナルのDataTable
    Private AbtMasterOriginal As New DataTable
    'PvntExam(血液検査情報)で使用するオリジナルのDataTable
    Private ExaminfoOriginal As New DataTable
    'Vacchkで使用するオリジナルのDataTable
    Private VacchkOriginal As New DataTable

#End Region

#Region "初期処理"
    ''' <summary>
    ''' Load処理
    ''' </summary>
    ''' <param name="sender">呼出し元のオブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub DialogPvntAntibodyExam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' init must run first, because the index change on the next line displays data from the
        ' tables that init loads.
        Call init()
        ' Setting the index from its starting value to 0 raises
        ' cbbx_pet_kind_SelectedIndexChanged, which produces the first display of both grids.
        cbbx_pet_kind.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub init()
        'マスタ読込
        Try
            Using dc As New SqlConnection(Global.W.ClsConst.CONN_STR_1)
                dc.Open()

                Dim cmd As SqlCommand = dc.CreateCommand
                ' Each command text joins three pieces, and only the middle value from W.ad
                ' differs between the four loads.
                cmd.CommandText = CStr(Global.W.ap.bcw()) & Global.W.ad.ce & CStr(Global.W.ap.bcv())
                ' Load reads each reader to its end before the command text is replaced and run
                ' again on the same open connection.
                DtExmkdOriginal.Load(cmd.ExecuteReader())
                cmd.CommandText = CStr(Global.W.ap.bcw()) & Global.W.ad.a & CStr(Global.W.ap.bcv())
                ExaminfoOriginal.Load(cmd.ExecuteReader())
                cmd.CommandText = CStr(Global.W.ap.bcw()) & Global.W.ad.F & CStr(Global.W.ap.bcv())
                VacchkOriginal.Load(cmd.ExecuteReader())
                cmd.CommandText = CStr(Global.W.ap.bcw()) & Global.W.ad.s & CStr(Global.W.ap.bcv())
                AbtMasterOriginal.Load(cmd.ExecuteReader())
            End Using

        Catch ex As Exception
            ' After Close is called, init keeps running, so the grid setup below still executes on
            ' a load failure.
            MessageBox.Show(ex.Message)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End Try

        'グリッドの基本設定
        Call Global.W.CommonModule.SetC1FlexGridBase(c1fg_abt)
        Call Global.W.CommonModule.SetC1FlexGridBase(c1fg_abt_result)

        Call Global.W.CommonModule.SetC1RowGlyph(c1fg_abt)
        Call Global.W.CommonModule.SetC1RowGlyph(c1fg_abt_result)

        '抗体検査グリッド
        c1fg_abt.ImeMode = Windows.Forms.ImeMode.Disable
        c1fg_abt_result.ImeMode = Windows.Forms.ImeMode.Disable

        'サイズ変更
        c1fg_abt_result.Rows(0).Height = 21       'ヘッダー行
        ' Data rows are twice the 21-pixel header height, which leaves room for two lines of text.
        c1fg_abt_result.Rows.DefaultSize = 42   '標準行

        'スタイル設定
        'オレンジ
        cs_abt_mark_1 = c1fg_abt_result.Styles.Add(GRID_STYLE_ORANGE)
        ' The orange, yellow and blue values here are repeated for c1fg_vacchk below, so both
        ' grids show the same colours.
        cs_abt_mark_1.BackColor = Color.FromArgb(250, 192, 143)

        '黄色
        cs_abt_mark_2 = c1fg_abt_result.Styles.Add(GRID_STYLE_YELLOW)
        cs_abt_mark_2.BackColor = Color.FromArgb(255, 255, 0)

        '青
        cs_abt_mark_3 = c1fg_abt_result.Styles.Add(GRID_STYLE_BLUE)
        cs_abt_mark_3.BackColor = Color.FromArgb(198, 217, 240)

        'テキストボックス色設定(料金番号)
        AddHandler tbx_abt_ryokin_no.Enter, AddressOf Global.W.CommonModule.ChangeControlBackColor_Enter
        ' The same three shared handlers are attached to tbx_vacchk_ryokin_no further down.
        ' Changing one box means changing the other to keep them alike.
        AddHandler tbx_abt_ryokin_no.Leave, AddressOf Global.W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_abt_ryokin_no.KeyPress, AddressOf Global.W.CommonModule.InputControlNumeric
        tbx_abt_ryokin_no.ImeMode = Windows.Forms.ImeMode.Disable
        tbx_abt_ryokin_no.Text = ""

        Call Global.W.CommonModule.SetC1FlexGridBase(c1fg_vacchk)
        Call Global.W.CommonModule.SetC1RowGlyph(c1fg_vacchk)

        '折り返し
        c1fg_vacchk.Styles.Normal.WordWrap = True
        ' Word wrap is set on the Normal, Alternate and Highlight styles so that wrapped text
        ' stays wrapped whether a row is plain, alternate or highlighted. It works together with
        ' the 42-pixel rows.
        c1fg_vacchk.Styles.Alternate.WordWrap = True
        c1fg_vacchk.Styles.Highlight.WordWrap = True

        c1fg_vacchk.ImeMode = Windows.Forms.ImeMode.Disable

        'サイズ変更
        c1fg_vacchk.Rows(0).Height = 21       'ヘッダー行
        c1fg_vacchk.Rows.DefaultSize = 42   '標準行

        'スタイル設定
        'オレンジ
        cs_vacchk_mark_1 = c1fg_vacchk.Styles.Add(GRID_STYLE_ORANGE)
        cs_vacchk_mark_1.BackColor = Color.FromArgb(250, 192, 143)

        '黄色
        cs_vacchk_mark_2 = c1fg_vacchk.Styles.Add(GRID_STYLE_YELLOW)
        cs_vacchk_mark_2.BackColor = Color.FromArgb(255, 255, 0)

        '青
        cs_vacchk_mark_3 = c1fg_vacchk.Styles.Add(GRID_STYLE_BLUE)
        cs_vacchk_mark_3.BackColor = Color.FromArgb(198, 217, 240)

        'テキストボックス色設定(料金番号)
        AddHandler tbx_vacchk_ryokin_no.Enter, AddressOf Global.W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_vacchk_ryokin_no.Leave, AddressOf Global.W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_vacchk_ryokin_no.KeyPress, AddressOf Global.W.CommonModule.InputControlNumeric
        tbx_vacchk_ryokin_no.ImeMode = Windows.Forms.ImeMode.Disable
        tbx_vacchk_ryokin_no.Text = ""
    End Sub

#End Region

#Region "イベント"
    ''' <summary>
    ''' OKボタン押下時の処理
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        'お知らせクリア
        Global.W.CommonModule.EraseNotice()

        ' Button2 (No) is the default, so pressing Enter does not save.
        If MessageBox.Show(APP_UPDATE, APP_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        'DB更新
        Try
            Using dc As New SqlConnection(Global.W.ClsConst.CONN_STR_1)
                dc.Open()

                Dim cmd As SqlCommand = dc.CreateCommand
                ' All four statements share this transaction. If any one throws, Commit is never
                ' reached, and disposing the connection rolls back the uncommitted work.
                cmd.Transaction = dc.BeginTransaction()

                cmd.CommandText = GetVitminString()
                cmd.ExecuteNonQuery()

                cmd.CommandText = GetAbtstring()
                cmd.ExecuteNonQuery()

                cmd.CommandText = GetVacchkAbtstring()
                cmd.ExecuteNonQuery()

                ' getAppend runs last, after the three statements above, within the same
                ' transaction.
                cmd.CommandText = getAppend()
                cmd.ExecuteNonQuery()

                cmd.Transaction.Commit()
            End Using

        Catch ex As Exception
            MessageBox.Show(APP_UPDATE_ERR & ex.ToString, APP_CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' DialogResult stays unset here, so the dialog remains open after the error message.
            Exit Sub
        End Try

        ' Setting DialogResult closes the modal dialog and reports a successful save to the
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時の処理
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        'お知らせクリア
        Global.W.CommonModule.EraseNotice()

        '変更があった場合、確認メッセージを表示する
        If HasChanges = True Then
            ' The confirmation is only shown when HasChanges is True; otherwise Cancel closes at once. Yes
            ' falls through to close, and any other answer keeps the dialog open.
            If MessageBox.Show(CANCEL_CONFIRM, ERR_MSG, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
        End If

        ' Reached straight away when HasChanges is False, or after a Yes answer. It closes the
        ' dialog as Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub cbbx_pet_kind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbx_pet_kind.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen; then both grids keep their current contents.
        If cbbx_pet_kind.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' The combo box's displayed text serves as the filter for both grids and as the middle
        ' part of both caption labels.
        Dim filter As String = cbbx_pet_kind.Text
        Me.lbl_abt_cap.Text = ABT_CAP & filter & ABT_CAP_END
        DispAbtExaminfo(filter)

        ' Rows.Fixed is the index of the first non-header row, so the current row moves to the
        ' first data row.
        c1fg_abt.Row = c1fg_abt.Rows.Fixed
        ' setRyokinName is called with 0 after the first grid is refreshed and with 1 after the
        ' second, each using the same filter.
        setRyokinName(0, filter)

        Me.lbl_vacchk_cap.Text = ABT_VACCHK_CAP & filter & ABT_CAP_END
        DispVacchkInfo(filter)
        c1fg_vacchk.Row = c1fg_vacchk.Rows.Fixed
        setRyokinName(1, filter)

    End Sub

#End Region

End Class
