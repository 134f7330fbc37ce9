' A dialog that reads one row of tax settings from W.ClsConst.MST_SPEC_ACCNT_SETTING into its
' controls and, after the user confirms, writes the edited values back with a single statement.
' The Load handler fills the shared DataTable dt, turns each stored code into a control state, and
' then picks a tax type, which shows or hides the matching panels. The OK handler turns the
' control states back into codes in the same order and builds the statement text from W.ap
' fragments. The form must be loaded before OK is clicked, because both handlers read row 0 of dt.
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class DialogSpecEtcTax

    ''' <summary>
    ''' テーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private dt As New DataTable

    Public Sub New()
        InitializeComponent()
        AddHandler tbx_tax_rate.TextChanged, AddressOf tbx_tax_rate_TextChanged
    End Sub

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogSpecEtcTax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        '同じ大きさのグループボックス
        Me.pnl_outtax.Left = pnl_intax.Left

        'イベントセット
        'Enterにて背景変更
        AddHandler Me.cbbx_taxtype.KeyPress, AddressOf W.CommonModule.txt_KeyPress
        AddHandler Me.tbx_tax_rate.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler Me.tbx_tax_rate.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler Me.tbx_tax_rate.KeyPress, AddressOf W.CommonModule.InputControlNumeric

        W.CommonModule.SetEventTxtSelectAll(Me.tbx_tax_rate)

        'IMEを無効に
        Me.tbx_tax_rate.ImeMode = Windows.Forms.ImeMode.Disable

        'テーブル名・列名セット
        Dim table_name As String = W.ClsConst.MST_SPEC_ACCNT_SETTING
        ' These five column names come from W.ap and pick the fields read from the one settings
        ' row below.
        Dim column_name As String = CStr(W.ap.iph())
        Dim column_name2 As String = CStr(W.ap.ipi())
        Dim column_name3 As String = CStr(W.ap.ipj())
        Dim column_name4 As String = CStr(W.ap.ipk())
        Dim column_name5 As String = CStr(W.ap.ipl())

        'データ取得
        Using ad As New SqlDataAdapter(CStr(W.ap.bcw()) + table_name, W.ClsConst.CONN_STR_1)
            ' The query text is the W.ap.bcw() fragment followed by the table name.
            ad.Fill(Me.dt)
        End Using

        '一行のみ取得、変数に格納
        Dim dr As DataRow = Me.dt.Rows(0)
        Dim tax_type As String = CStr(dr.Item(column_name))

        '課税区分
        Select Case tax_type
            Case CStr(W.ap.dko())
                Me.cbbx_taxtype.SelectedIndex = 0
            Case CStr(W.ap.dkn())
                Me.cbbx_taxtype.SelectedIndex = 1
            Case CStr(W.ap.dkp())
                Me.cbbx_taxtype.SelectedIndex = 2
            Case Else
                ' Any unknown code falls back to index 2, the same as the W.ap.dkp() value.
                Me.cbbx_taxtype.SelectedIndex = 2
        End Select

        '税率
        Me.tbx_tax_rate.Text = CStr(dr.Item(column_name2))

        '外税旧端数処理
        Select Case CInt(dr.Item(column_name3))
            Case 0
                Me.rbtn_outtax_round1.Checked = True
            Case 1
                Me.rbtn_outtax_round2.Checked = True
            Case 2
                Me.rbtn_outtax_round3.Checked = True
            Case 3
                Me.rbtn_outtax_round4.Checked = True
            Case 4
                Me.rbtn_outtax_round5.Checked = True
            Case Else
                ' An unknown code checks round3. Saving then writes it back as 2, so a stored 7
                ' becomes 2.
                Me.rbtn_outtax_round3.Checked = True
        End Select

        '税表示
        Select Case CInt(dr.Item(column_name4))
            Case 0
                Me.rbtn_intax_disp1.Checked = True
            Case 1
                Me.rbtn_intax_disp2.Checked = True
            Case 2
                Me.rbtn_intax_disp3.Checked = True
            Case Else
                Me.rbtn_intax_disp1.Checked = True
        End Select

        '旧内税端数処理
        Me.cbbx_intax_round.SelectedIndex = CInt(dr.Item(column_name5))

    End Sub

    ''' <summary>
    ''' 登録ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        'キー操作初期化
        W.CommonModule.EraseNotice()

        '実行確認
        If MessageBox.Show(CStr(W.ap.ipa()), CStr(W.ap.bck()), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' The OK handler runs only after Load has filled dt.
            Dim dr As DataRow = Me.dt.Rows(0)

            '各値を変数に格納
            Dim intax_outtax As Boolean = True          '内外判定用
            Dim tax_type As String = ""
            ' If nothing is selected (index -1), tax_type stays "" and intax_outtax stays True.
            Select Case CInt(Me.cbbx_taxtype.SelectedIndex)
                Case 0
                    tax_type = CStr(W.ap.dko())
                Case 1
                    tax_type = CStr(W.ap.dkn())
                Case 2
                    intax_outtax = False
                    tax_type = CStr(W.ap.dkp())
            End Select
            Dim tax_rate As Integer
            ' The rate must parse as a whole number: "10" gives 10, while "8.5" or "" moves focus
            ' back to the box and returns without saving.
            If Not Integer.TryParse(Me.tbx_tax_rate.Text, tax_rate) Then
                Me.tbx_tax_rate.Focus()
                Return
            End If
            Dim tax_round As Integer
            ' If no button is checked, tax_round keeps its default of 0. The codes mirror the load
            ' mapping: round1 to round5 give 0 to 4.
            If rbtn_outtax_round1.Checked Then
                tax_round = 0
            ElseIf rbtn_outtax_round2.Checked Then
                tax_round = 1
            ElseIf rbtn_outtax_round3.Checked Then
                tax_round = 2
            ElseIf rbtn_outtax_round4.Checked Then
                tax_round = 3
            ElseIf rbtn_outtax_round5.Checked Then
                tax_round = 4
            End If
            Dim tax_disp_type As Integer
            ' If no button is checked, tax_disp_type keeps its default of 0.
            If rbtn_intax_disp1.Checked Then
                tax_disp_type = 0
            ElseIf rbtn_intax_disp2.Checked Then
                tax_disp_type = 1
            ElseIf rbtn_intax_disp3.Checked Then
                tax_disp_type = 2
            End If
            Dim spec_ex_round As Integer = CInt(Me.cbbx_intax_round.SelectedIndex)

            Using con As New SqlConnection(W.ClsConst.CONN_STR_1)
                con.Open()
                Dim command As SqlCommand = con.CreateCommand
                Dim sql As String
                sql = CStr(W.ap.bgc()) + W.ClsConst.MST_SPEC_ACCNT_SETTING + CStr(W.ap.dwy())
                ' One of two fragments is added here. intax_outtax is False only when index 2 is
                ' selected.
                sql += CStr(W.ap.ipb()) + CStr(If(intax_outtax, W.ap.bhs(), W.ap.bhr()))
                sql += CStr(W.ap.ipc()) + CStr(tax_rate)
                ' tax_type is placed between the ipd and bcr fragments, unlike the numeric values,
                ' which are followed directly by the next fragment.
                sql += CStr(W.ap.ipd()) + tax_type + CStr(W.ap.bcr())
                sql += CStr(W.ap.ipe()) + CStr(tax_round)
                sql += CStr(W.ap.ipf()) + CStr(tax_disp_type)
                sql += CStr(W.ap.ipg()) + CStr(spec_ex_round)
                sql += CStr(W.ap.bcv())

                Try
                    command.CommandText = sql
                    command.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    con.Close()
                    Return
                End Try
                con.Close()
            End Using

            ' Setting DialogResult on a form shown with ShowDialog closes it and hands OK to the
            ' caller.
            Me.DialogResult() = Windows.Forms.DialogResult.OK

        End If
    End Sub

    ''' <summary>
    ''' キャンセルボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult() = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' 課税区分変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_taxtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbx_taxtype.SelectedIndexChanged

        ' The flag is True only while this handler runs. The changing handler below cancels any
        ' index change whenever the flag is False.
        Me.isChangeCBBX = True

        Select Case CInt(Me.cbbx_taxtype.SelectedIndex)
            ' Index 0 shows the rate and out-tax panels, index 1 shows the rate and in-tax panels,
            ' and index 2 hides all three.
            Case 0
                Me.pnl_tax_rate.Visible = True
                Me.pnl_outtax.Visible = True
                Me.pnl_intax.Visible = False
                Exit Select
            Case 1
                Me.pnl_tax_rate.Visible = True
                Me.pnl_outtax.Visible = False
                Me.pnl_intax.Visible = True
                Exit Select
            Case 2
                Me.pnl_tax_rate.Visible = False
                Me.pnl_outtax.Visible = False
                Me.pnl_intax.Visible = False
                Exit Select
        End Select

        Me.isChangeCBBX = False

    End Sub

    ''' <summary>
    ''' キャンセルかの判定処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_taxtype_SelectedIndexChanging(ByVal sender As Object, ByVal e As C1.Win.C1Command.SelectedIndexChangingEventArgs)

        ' Cancels the pending selection change unless isChangeCBBX is True.
        If Me.isChangeCBBX = False Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Starts False. It is set and cleared only in cbbx_taxtype_SelectedIndexChanged.
    ''' </summary>
    Private isChangeCBBX As Boolean = False

    End Class
