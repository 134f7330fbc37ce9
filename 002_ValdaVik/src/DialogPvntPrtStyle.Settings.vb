' Loads the print settings for several form types, plus a print position offset, from two database
' tables into the dialog's controls, and writes them back when the user confirms. On load, key
' handlers are wired, then Init reads the settings row and InitForm reads the position row. Each
' setting column is a string of single digits, split by ConverttoIntArray into the copies index,
' double-sided flag, colour and chip flag. GetsqlUpdateMst_Prt_Setting builds digits in the same
' order from the controls. The owner form is disabled while the dialog is shown and re-enabled on
' close.
Imports System.Data.SqlClient

Partial Public Class DialogPvntPrtStyle
    Inherits Form

    ''' <summary>
    ''' Init runs after the handlers are attached, and its SelectedIndex assignments fire the
    ''' SelectedIndexChanged handlers below. That way the enabled state of each colour group and
    ''' double-sided box follows the loaded values.
    ''' </summary>
    Private Sub DialogPreventPrintStyle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler cbbx_vac_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbbx_filaria_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbbx_fila_kensa_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbbx_kyoken_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbbx_neko_kensa_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_vac_face.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_filaria_face.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_fila_kensa_face.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_kyoken_face.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_neko_kensa_face.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_vac_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_filaria_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_fila_kensa_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_kyoken_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_neko_kensa_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_vac_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_filaria_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_fila_kensa_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_kyoken_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_neko_kensa_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_vac_chip.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_kyoken_chip.KeyDown, AddressOf Control_KeyDown

        ' Enter is also handled by updown_x_updown_y_Enter through its Handles clause, so both the
        ' back-colour change and the select-all run on focus.
        AddHandler updown_x.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler updown_x.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler updown_x.KeyDown, AddressOf updown_x_KeyDown
        AddHandler updown_y.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler updown_y.Leave, AddressOf ChangeControlBackColor_Leave
        ' updown_y shares updown_x's KeyDown handler, so Enter moves on from either box.
        AddHandler updown_y.KeyDown, AddressOf updown_x_KeyDown

        AddHandler cbbx_kyoken_postpone_style.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_kyoken_postpone_face.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_kyoken_postpone_blue.KeyDown, AddressOf Control_KeyDown
        AddHandler rbtn_kyoken_postpone_pink.KeyDown, AddressOf Control_KeyDown
        AddHandler cbx_kyoken_postpone_chip.KeyDown, AddressOf Control_KeyDown

        ' コントロールの初期化
        Init()
        ' フォームの初期化
        InitForm()

    End Sub

    Private Sub DialogPreventPrintStyle_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Pending window messages are processed before the owner is disabled. The dialog must be
        ' shown with an owner, because Owner is dereferenced here and in FormClosing.
        Application.DoEvents()
        Me.Owner.Enabled = False
    End Sub

    Private Sub DialogPreventPrintStyle_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs for every way of closing, whether OK, Cancel or the window box, so the owner is
        ' never left disabled.
        Me.Owner.Enabled = True
    End Sub

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    Private Sub Init()
        ' Any exception here is caught and ignored. Controls assigned before the failure keep
        ' their loaded values, and the rest keep their designer state.
        Try
            '画面上部
            '========================
            '取得SQL
            Dim selectSql As String
            ' Only the first returned row is used, so the table is treated as holding a single
            ' settings record.
            selectSql = SQL.Select(strTable:=ConstDB.MST_PRT_SETTING)

            'データ取得
            Dim tbl As New DataTable
            Using da As New SqlClient.SqlDataAdapter(selectSql, ConstDB.ConnectionString)
                da.Fill(tbl)
            End Using

            'データがない場合、配列設定はしない
            If tbl.Rows.Count = 0 Then
                ' With no row, only the copies boxes are reset to their first entry; check boxes
                ' and radio buttons keep their designer state.
                cbbx_vac_style.SelectedIndex = 0
                cbbx_filaria_style.SelectedIndex = 0
                cbbx_fila_kensa_style.SelectedIndex = 0
                cbbx_kyoken_style.SelectedIndex = 0
                cbbx_neko_kensa_style.SelectedIndex = 0
                cbbx_kyoken_postpone_style.SelectedIndex = 0
                Return
            End If

            'データがある場合配列を取得
            Dim dr As DataRow = tbl.Rows(0)
            'それを配列に分解
            Dim aryVac As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.vac_style)))                 'ワクチン接種済票
            Dim aryFilaria As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.filaria_style)))         'フィラリア
            Dim aryFilaKensa As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.fila_kensa_style)))    'フィラリア検査
            Dim aryKyoken As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.kyoken_style)))           '狂犬病予防注射済票
            Dim aryNekoKensa As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.neko_kensa_style)))    '猫免疫検査用紙

            '画面反映
            cbbx_vac_style.SelectedIndex = aryVac(0)                 '部数選択
            cbbx_filaria_style.SelectedIndex = aryFilaria(0)         '部数選択
            cbbx_fila_kensa_style.SelectedIndex = aryFilaKensa(0)    '部数選択
            cbbx_kyoken_style.SelectedIndex = aryKyoken(0)           '部数選択
            cbbx_neko_kensa_style.SelectedIndex = aryNekoKensa(0)    '部数選択
            cbx_vac_face.Checked = aryVac(1) = 1                  '両面
            cbx_filaria_face.Checked = aryFilaria(1) = 1          '両面
            cbx_fila_kensa_face.Checked = aryFilaKensa(1) = 1     '両面
            cbx_kyoken_face.Checked = aryKyoken(1) = 1            '両面
            cbx_neko_kensa_face.Checked = aryNekoKensa(1) = 1     '両面

            ' Only pink is set from the data. When the digit is 0, blue depends on the radio
            ' button's initial checked state.
            If aryVac(2) = 1 Then rbtn_vac_pink.Checked = True                  '色味(ピンク)
            If aryFilaria(2) = 1 Then rbtn_filaria_pink.Checked = True          '色味(ピンク)
            If aryFilaKensa(2) = 1 Then rbtn_fila_kensa_pink.Checked = True     '色味(ピンク)
            If aryKyoken(2) = 1 Then rbtn_kyoken_pink.Checked = True            '色味(ピンク)
            If aryNekoKensa(2) = 1 Then rbtn_neko_kensa_pink.Checked = True     '色味(ピンク)

            ' Only the vaccine and rabies columns have their fourth digit read. The other three
            ' are indexed only up to element 2.
            cbx_vac_chip.Checked = aryVac(3) = 1               '裁ち合い
            cbx_kyoken_chip.Checked = aryKyoken(3) = 1         '裁ち合い
            '狂犬病予防延期の設定
            Dim column_postpone As Integer() = Me.ConverttoIntArray(CStr(dr(PRT_SETTING_Element.kyoken_postpone_style)))  '狂犬病予防注射延期証明書用紙
            cbbx_kyoken_postpone_style.SelectedIndex = column_postpone(0)   '部数選択
            cbx_kyoken_postpone_face.Checked = column_postpone(1) = 1       '両面
            If column_postpone(2) = 1 Then rbtn_kyoken_postpone_pink.Checked = True '色味(ピンク)
            cbx_kyoken_postpone_chip.Checked = column_postpone(3) = 1       '裁ち合い

            '========================
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 文字列配列変換
    ''' </summary>
    ''' <param name="Str">数字の並んだ文字列</param>
    ''' <returns>1桁ずつの数値の配列</returns>
    Private Function ConverttoIntArray(ByVal Str As String) As Integer()
        ' An empty string gives an empty array, so indexing it in Init throws and is swallowed
        ' there.
        Dim lstInt32 As New List(Of Integer)
        For i As Integer = 0 To Str.Length - 1
            ' Each character becomes its own number through CInt, so a multi-digit value such as
            ' "12" is read as 1 and 2. A non-numeric character throws.
            lstInt32.Add(CInt(Str.Substring(i, 1)))
        Next
        Return lstInt32.ToArray
    End Function

    ''' <summary>
    ''' フォームの初期化
    ''' </summary>
    Private Sub InitForm()
        '取得SQL
        Dim selectSql As String
        ' Unlike Init, there is no Try here, so a query or conversion failure propagates out of
        ' the Load handler.
        selectSql = SQL.Select(strTable:=ConstDB.MST_PRT_POS)

        'データ取得
        Dim tbl As New DataTable
        Using da As New SqlClient.SqlDataAdapter(selectSql, ConstDB.ConnectionString)
            da.Fill(tbl)
        End Using

        'データがない場合
        If tbl.Rows.Count = 0 Then
            updown_x.Value = 0
            updown_y.Value = 0
            Return

        End If


        'データがある場合配列を取得
        Dim dr As DataRow = tbl.Rows(0)
        'コントロール分割（,で分割）
        Dim str() As String = CStr(dr.Item(PRT_POS_Element.sLocations)).Split({","c})

        ' The location is stored as "x,y", so "3,-2" sets x to 3 and y to -2. Fewer than two parts
        ' resets both to zero, and any parts after the second are ignored.
        If str.Length < 2 Then
            updown_x.Value = 0
            updown_y.Value = 0
            Return
        End If

        '数値型に値をセット
        updown_x.Value = CDec(str(0))
        ' Assigning a value outside the up-down's Minimum and Maximum throws
        ' ArgumentOutOfRangeException.
        updown_y.Value = CDec(str(1))

    End Sub

#Region "OKボタン"
    ''' <summary>
    ''' The confirmation defaults to the second button (No), so pressing Enter on the message box
    ''' does not save.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Dim msgRes As DialogResult
        EraseNotice()
        '========================================================
        'DB更新
        '========================================================
        '確認メッセージ表示
        msgRes = MessageBox.Show(Messages.Msg_I013, ConstMSGBOXTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
        If msgRes = Windows.Forms.DialogResult.Yes Then

            '登録処理------------------------------------------------------------------------------------------
            Using cn As New SqlConnection(ConstDB.ConnectionString)
                cn.Open()       '接続
                ' Both updates share one command and one transaction, so either both tables change
                ' or neither does.
                With cn.CreateCommand
                    .Transaction = cn.BeginTransaction
                    Try
                        'Mst_Prt_Setting更新
                        .CommandText = GetsqlUpdateMst_Prt_Setting()
                        .ExecuteNonQuery()

                        'Mst_Prt_Pos更新
                        .CommandText = SQL.Update(.Parameters, ConstDB.MST_PRT_POS, {CStr(updown_x.Value) + "," + CStr(updown_y.Value)}, PRT_POS_Element.sLocations)
                        .ExecuteNonQuery()

                        .Transaction.Commit()
                    Catch ex As Exception
                        .Transaction.Rollback()
                        cn.Close()
                        MessageBox.Show(ex.Message)
                        ' On failure the dialog stays open with no DialogResult set, so the user
                        ' can retry or cancel.
                        Exit Sub
                    End Try
                    cn.Close()
                End With
            End Using
            '--------------------------------------------------------------------------------------------------

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' Answering No leaves the dialog open with its current edits.
            Return
        End If


    End Sub
#End Region

#Region "キャンセルボタン"
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Setting DialogResult closes a modal dialog, which raises FormClosing and re-enables the
        ' owner.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
#End Region

#Region "DB処理 SQL文(コマンド)の取得"
    Private Function GetsqlUpdateMst_Prt_Setting() As String

        ' Digits are appended in the order Init reads them: copies index, double-sided 1/0, colour
        ' (blue 0, pink 1), chip 1/0. Vaccine with index 2, double-sided, pink and no chip gives
        ' 2,1,1,0. Each value must stay a single digit for ConverttoIntArray to read it back
        ' correctly.
        Dim sb As New System.Text.StringBuilder

        'UPDATE
        sb.Append(SQL.Update(ConstDB.MST_PRT_SETTING))

        'SET
        sb.Append(String.Format(SQL.SET_FORMAT_FIRST, PRT_SETTING_Element.vac_style, CInt(cbbx_vac_style.SelectedIndex), If(cbx_vac_face.Checked, 1, 0), If(rbtn_vac_blue.Checked, 0, 1), If(cbx_vac_chip.Checked, 1, 0)))
        ' Filaria, filaria test and cat test pass three values through SET_FORMAT_3, with no chip
        ' value.
        sb.Append(String.Format(SQL.SET_FORMAT_3, PRT_SETTING_Element.filaria_style, CInt(cbbx_filaria_style.SelectedIndex), If(cbx_filaria_face.Checked, 1, 0), If(rbtn_filaria_blue.Checked, 0, 1)))
        sb.Append(String.Format(SQL.SET_FORMAT_3, PRT_SETTING_Element.fila_kensa_style, CInt(cbbx_fila_kensa_style.SelectedIndex), If(cbx_fila_kensa_face.Checked, 1, 0), If(rbtn_fila_kensa_blue.Checked, 0, 1)))
        sb.Append(String.Format(SQL.SET_FORMAT_4, PRT_SETTING_Element.kyoken_style, CInt(cbbx_kyoken_style.SelectedIndex), If(cbx_kyoken_face.Checked, 1, 0), If(rbtn_kyoken_blue.Checked, 0, 1), If(cbx_kyoken_chip.Checked, 1, 0)))
        sb.Append(String.Format(SQL.SET_FORMAT_3, PRT_SETTING_Element.neko_kensa_style, CInt(cbbx_neko_kensa_style.SelectedIndex), If(cbx_neko_kensa_face.Checked, 1, 0), If(rbtn_neko_kensa_blue.Checked, 0, 1)))
        sb.Append(String.Format(SQL.SET_FORMAT_4, PRT_SETTING_Element.kyoken_postpone_style, CInt(cbbx_kyoken_postpone_style.SelectedIndex), If(cbx_kyoken_postpone_face.Checked, 1, 0), If(rbtn_kyoken_postpone_blue.Checked, 0, 1), If(cbx_kyoken_postpone_chip.Checked, 1, 0)))

        'WHERE
        sb.Append(SQL.Where(""))

        Return sb.ToString()

    End Function
#End Region

    Private Sub cbbx_vac_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_vac_style.SelectedIndexChanged
        ' The colour choice is available only for the first copies option; any other index
        ' disables the colour group.
        gbx_vac_color.Enabled = (cbbx_vac_style.SelectedIndex = 0)
    End Sub
    Private Sub cbbx_filaria_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_filaria_style.SelectedIndexChanged
        gbx_filaria_color.Enabled = (cbbx_filaria_style.SelectedIndex = 0)
    End Sub
    Private Sub cbbx_fila_kensa_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_fila_kensa_style.SelectedIndexChanged
        gbx_fila_kensa_color.Enabled = (cbbx_fila_kensa_style.SelectedIndex = 0)
    End Sub
    Private Sub cbbx_kyoken_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_kyoken_style.SelectedIndexChanged
        ' Index 2 also clears and disables the double-sided box, so that setting saves a
        ' double-sided digit of 0. Indices outside 0 to 2, including -1, leave the current enabled
        ' states unchanged.
        Select Case cbbx_kyoken_style.SelectedIndex
            Case 0
                gbx_kyoken_color.Enabled = True
                cbx_kyoken_face.Enabled = True
            Case 1
                gbx_kyoken_color.Enabled = False
                cbx_kyoken_face.Enabled = True
            Case 2
                gbx_kyoken_color.Enabled = False
                cbx_kyoken_face.Enabled = False
                cbx_kyoken_face.Checked = False
        End Select
    End Sub
    Private Sub cbbx_neko_kensa_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_neko_kensa_style.SelectedIndexChanged
        gbx_neko_kensa_color.Enabled = (cbbx_neko_kensa_style.SelectedIndex = 0)
    End Sub

#Region "全選択"
    ''全選択
    Private Sub updown_x_updown_y_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles updown_x.Enter, updown_y.Enter
        ''ActiveControlを取得
        Dim ud As NumericUpDown = DirectCast(sender, NumericUpDown)
        ' Selecting the whole text on entry lets typing replace the value instead of inserting
        ' into it.
        ud.Select(0, ud.Text.Length)
    End Sub
#End Region



    'キー操作等
#Region "上下左右の値"
    ''' <summary>
    ''' Enter is turned into a move to the next control through SendKeys with ConstSendKeysNext.
    ''' SuppressKeyPress keeps the key from reaching the control.
    ''' </summary>
    Private Sub updown_x_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        '数値欄でエンターキーが押されたら
        If e.KeyCode = Keys.Enter Then
            'それ以上エンターキーの処理をされたくない場合
            e.SuppressKeyPress = True
            '次のコントロールへ
            SendKeys.Send(ConstSendKeysNext)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Only indices 0 and 1 are handled here, and neither clears the double-sided box. Any other
    ''' index keeps whatever enabled state the controls already had.
    ''' </summary>
    Private Sub cbbx_kyoken_postpone_style_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_kyoken_postpone_style.SelectedIndexChanged
        Select Case cbbx_kyoken_postpone_style.SelectedIndex
            Case 0
                gbx_kyoken_postpone_color.Enabled = True
                cbx_kyoken_postpone_face.Enabled = True
            Case 1
                gbx_kyoken_postpone_color.Enabled = False
                cbx_kyoken_postpone_face.Enabled = True
        End Select
    End Sub
End Class
