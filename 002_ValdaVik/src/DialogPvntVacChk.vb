''' <summary>
''' Shows the rows loaded into VacDt in a grid next to a numeric text box, lets the user edit one
''' row at a time in DialogPvntVacChkEdit, and writes everything back as one SQL batch. Load fills
''' VacDt, creates three cell styles, fills the grid through DispList, and then reads the text box
''' value in LoadTextBoxData. The edit dialog is given the matching VacDt row itself. After it
''' returns OK, DispList rebuilds the grid from VacDt, so the table holds the working data and the
''' grid only displays it. DoSaveValue turns every VacDt row, plus the text box value, into
''' statements that run in a single command.
''' </summary>
Public Class DialogPvntVacChk
    ''' <summary>
    ''' Filled once at Load. It is the source for both the grid contents and the saved values.
    ''' </summary>
    Dim VacDt As New DataTable
    Private Csty_input As C1.Win.C1FlexGrid.CellStyle = Nothing             '入力
    Private Csty_output As C1.Win.C1FlexGrid.CellStyle = Nothing            '出力
    Private Csty_output_sankoi As C1.Win.C1FlexGrid.CellStyle = Nothing     '参考
    ''' <summary>
    ''' Set after any edit that is confirmed with OK. Cancel uses it to decide whether to ask before
    ''' closing.
    ''' </summary>
    Private edited_flg As Boolean = False

    Public Sub New()

        InitializeComponent()

        ' This is attached in the constructor, before Load. The text that LoadTextBoxData assigns
        ' to the box therefore also raises this handler.
        AddHandler tbx_ryokin_no.TextChanged, AddressOf tbx_ryokin_no_TextChanged
    End Sub
    '******************************************************************************
    '　機能：フォームLoad時処理
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub DialogPvntVacChk_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            'バキューム保管台帳データの取得
            Using Da As New SqlClient.SqlDataAdapter(SQL_SELECT_1 & DB_PCKPROC & SQL_UPDATE_11, DB_APP)
                ' Fill appends to VacDt, which is still empty here because the table is created
                ' with the form.
                Da.Fill(VacDt)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Try

        'スタイルの設定
        Call SetC1FlexGridBase(c1fg_vacchk)
        Call SetC1RowGlyph(c1fg_vacchk)
        c1fg_vacchk.Styles.Normal.WordWrap = True
        c1fg_vacchk.Styles.Alternate.WordWrap = True
        c1fg_vacchk.Styles.Highlight.WordWrap = True
        ' Data rows are twice the header height, so that wrapped text in the word-wrapping styles
        ' above can show on two lines.
        c1fg_vacchk.Rows(0).Height = 21
        c1fg_vacchk.Rows.DefaultSize = 42

        '計算項目用のスタイル作成
        Csty_input = c1fg_vacchk.Styles.Add("edit_input")
        Csty_input.BackColor = Color.FromArgb(250, 192, 143)
        Csty_output = c1fg_vacchk.Styles.Add("edit_gaikei")
        Csty_output.BackColor = Color.FromArgb(255, 255, 0)
        Csty_output_sankoi = c1fg_vacchk.Styles.Add("edit_gaikei_sankoi")
        Csty_output_sankoi.BackColor = Color.FromArgb(198, 217, 240)
        Call DispList()

        ' DispList leaves Row at -1. This selects the first data row, so the edit button works at
        ' once when there is data.
        c1fg_vacchk.Row = c1fg_vacchk.Rows.Fixed

        'テキストボックスデータ設定・イベントの追加
        Call LoadTextBoxData()

    End Sub
    '******************************************************************************
    '　機能：一覧から調整項目が選択された際に発生するイベント
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub btn_edit_item_Click(sender As Object, e As EventArgs) Handles btn_edit_item.Click

        ' If Row is outside the data rows, for example -1 when the grid is empty, the user sees
        ' M0001 and nothing is edited.
        If c1fg_vacchk.Row < c1fg_vacchk.Rows.Fixed OrElse c1fg_vacchk.Row > c1fg_vacchk.Rows.Count - 1 Then
            MessageBox.Show(M0001, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        Dim lng_VacCd As Integer
        lng_VacCd = CInt(c1fg_vacchk(c1fg_vacchk.Row, c1fg_vacchk.Cols.IndexOf(C_CLM_NAME_VACCD)))

        ' The filter is built from an integer, so no quoting is needed. VacDr(0) takes the first
        ' row with that code.
        Dim VacDr As DataRow() = VacDt.Select(C_CLM_NAME_VACCD & " = " & lng_VacCd)

        If New DialogPvntVacChkEdit(VacDr(0)).ShowDialog(Me) = DialogResult.OK Then
            ' DispList resets Row to -1, so the selected index is saved here and restored
            ' afterwards. It stays on the same row because the rows are re-added in VacDt order.
            Dim row As Integer = c1fg_vacchk.Row
            'グリッドの表示
            Call DispList()
            c1fg_vacchk.Row = row

            edited_flg = True

        End If

    End Sub
    '******************************************************************************
    '　機能：OKボタン押下時処理
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Call OkProcess()
    End Sub
    '******************************************************************************
    '　機能：キャンセルボタン押下時処理
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Call EraseNotice()
        ' With no confirmed edits the dialog cancels at once. Otherwise a Yes/No prompt appears
        ' with No as the default, and only Yes cancels.
        If Not edited_flg OrElse MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub
    '******************************************************************************
    '　機能：一覧ダブルクリック時、調整項目の編集を行う
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub c1fg_vacchk_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_vacchk.DoubleClick
        ' Double-clicking goes through the same row checks and edit path as the button.
        Call btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub
    '******************************************************************************
    '　機能：セルのスタイルを設定
    '　引数：（Input） sender : 呼び元コントロール
    '　　　：（Input） e      : イベント
    '　戻値：なし
    '******************************************************************************
    Private Sub c1fg_vacchk_OwnerDrawCell(sender As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_vacchk.OwnerDrawCell

        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Header rows and columns keep their normal drawing.
        If e.Row < fg.Rows.Fixed Or e.Col < fg.Cols.Fixed Then
            Exit Sub
        End If

        If fg.Cols(e.Col).Name <> C_CLM_NAME_VAC_CHK_STATUS Then
            Exit Sub
        End If

        ' Only the status column is coloured. A kind of 1 gets the input style, 2 the output
        ' style, and 3 the reference style. Any other value keeps the grid's default style.
        Select Case CInt(fg(e.Row, fg.Cols.IndexOf(C_CLM_NAME_VAC_KB)))
            Case 1
                e.Style = Csty_input
            Case 2
                e.Style = Csty_output
            Case 3  '参考
                e.Style = Csty_output_sankoi
            Case Else
        End Select

    End Sub
    '******************************************************************************
    '　機能：一覧再描画を行う
    '　戻値：なし
    '******************************************************************************
    Private Sub DispList()
        ' BeginUpdate and EndUpdate stop the grid from repainting while it is cleared and
        ' refilled.
        c1fg_vacchk.BeginUpdate()

        '選択行無し
        c1fg_vacchk.Row = -1

        'データ行削除
        For i As Integer = c1fg_vacchk.Rows.Count - 1 To c1fg_vacchk.Rows.Fixed Step -1
            c1fg_vacchk.RemoveItem()
        Next

        For Each Dr As DataRow In VacDt.Rows
            Dim d_vac_cd As Integer = CInt(Dr.Item(C_CLM_NAME_VACCD))
            Dim d_vac_nm As Integer = CInt(Dr.Item(C_CLM_NAME_VAC_NM))
            Dim d_yokogate As Integer = CInt(Dr.Item(C_CLM_NAME_VAC_YOKO_GATE))
            Dim d_tategate As String = CStr(Dr.Item(C_CLM_NAME_VAC_TATE_GATE))
            Dim d_vac_status As String = CStr(Dr.Item(C_CLM_NAME_VAC_STATUS))

            ' The values go into the new row in array order, so this order must match the grid's
            ' column order.
            Dim itmTbl As Object() = {d_vac_cd, d_vac_nm, d_yokogate, d_tategate, d_vac_status}
            '一覧行追加
            c1fg_vacchk.AddItem(itmTbl)
        Next

        c1fg_vacchk.EndUpdate()

    End Sub
    '******************************************************************************
    '　機能：TextBoxデータ設定
    '　戻値：なし
    '******************************************************************************
    Private Sub LoadTextBoxData()

        Try
            '単一現金箱データ取得
            Using cn As New SqlClient.SqlConnection(DB_APP)
                cn.Open()
                ' ExecuteScalar returns the first column of the first row. A missing row or a DB
                ' null is not numeric, so the box is cleared.
                Dim data = New SqlClient.SqlCommand(SQL_SELECT_2 & DB_PCKMST & SQL_UPDATE_11, cn).ExecuteScalar
                If IsNumeric(data) Then
                    tbx_ryokin_no.Text = CStr(data)
                Else
                    tbx_ryokin_no.Text = ""
                End If
            End Using
        Catch ex As Exception
            ' A read failure is shown and the dialog closes without saving.
            tbx_ryokin_no.Text = ""
            MessageBox.Show(ex.Message)
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Try

        '使用する単一現金箱（tbx_ryokin_no）を指定
        AddHandler tbx_ryokin_no.Enter, AddressOf ChangeControlBackColor_Enter        'GotFocus --> Enter       にする場合
        AddHandler tbx_ryokin_no.Leave, AddressOf ChangeControlBackColor_Leave        'LostFocus --> Leave     にする場合

        '半角数字のみ
        AddHandler tbx_ryokin_no.KeyPress, AddressOf InputControlNumeric
        tbx_ryokin_no.ImeMode = ImeMode.Disable

    End Sub
    '******************************************************************************
    '　機能：現金の料金を読み込む前の初期化処理
    '　戻値：なし
    '******************************************************************************
    Private Sub reset_ryokin_val()

        ' Clears both labels.
        lbl_ryokin_name.Text = ""
        lbl_ryokin_price.Text = ""

    End Sub
    '******************************************************************************
    '　機能：現金機用設定を保存する
    '　戻値：処理結果（True:成功, :False：失敗）
    '******************************************************************************
    Private Function DoSaveValue() As Boolean
        ' The result stays False unless ExecuteNonQuery finishes without throwing.
        Dim ret As Boolean = False
        Try

            Dim cmdsql As New Text.StringBuilder

            ' One statement is appended for every VacDt row, whether it was edited or not. Each
            ' statement ends with SQL_UPDATE_11, a line break.
            For Each Dr As DataRow In VacDt.Rows
                cmdsql.Append(SQL_UPDATE_1 & DB_PCKPROC & SQL_UPDATE_2)
                ' The text fields have their single quotes doubled so they fit inside quoted SQL
                ' literals. The numeric fields pass through CInt, so only integer text is
                ' inserted.
                cmdsql.Append(SQL_UPDATE_3 & Replace(CStr(Dr.Item(C_CLM_NAME_VAC_TATE_GATE)), "'", "''") & SQL_UPDATE_8)
                cmdsql.Append(SQL_UPDATE_4 & CStr(CInt(Dr.Item(C_CLM_NAME_VAC_NM))))
                cmdsql.Append(SQL_UPDATE_5 & Replace(CStr(Dr.Item(C_CLM_NAME_VAC_STATUS)), "'", "''") & SQL_UPDATE_8)
                cmdsql.Append(SQL_UPDATE_6 & CStr(CInt(Dr.Item(C_CLM_NAME_VACCD))))
                cmdsql.Append(SQL_UPDATE_11)
            Next

            Dim ryokin_no As String = ""
            ' An empty box writes SQL_NULL. Otherwise CLng normalises the text, so "007" becomes
            ' "7". Text that is not numeric throws here, the outer Catch shows the message, and
            ' the method returns False before connecting.
            If tbx_ryokin_no.Text = "" Then
                ryokin_no = SQL_NULL
            Else
                ryokin_no = CStr(CLng(tbx_ryokin_no.Text))
            End If

            'データ更新
            cmdsql.Append(SQL_UPDATE_1 & DB_PCKMST & SQL_UPDATE_7 & ryokin_no & SQL_UPDATE_11)

            ' The whole batch runs as one command. A failure anywhere shows the error and returns
            ' False.
            Using cn As New SqlClient.SqlConnection(DB_APP)
                Try
                    cn.Open()
                    Dim cm As SqlClient.SqlCommand = cn.CreateCommand
                    cm.CommandText = cmdsql.ToString()
                    cm.ExecuteNonQuery()
                    ret = True
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    ret = False
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ret = False
        End Try
        Return ret

    End Function

#Region "定数宣言"
    '選択
    Private Const SQL_SELECT_1 As String = "SELECT"
    Private Const SQL_SELECT_2 As String = ""

    '更新
    Private Const SQL_UPDATE_1 As String = ""
    Private Const SQL_UPDATE_2 As String = ""
    Private Const SQL_UPDATE_3 As String = ""
    Private Const SQL_UPDATE_4 As String = ""
    Private Const SQL_UPDATE_5 As String = ""
    Private Const SQL_UPDATE_6 As String = ""
    Private Const SQL_UPDATE_7 As String = "SET"
    Private Const SQL_UPDATE_8 As String = ""
    ''' <summary>
    ''' Used as the separator that ends each statement in the batch.
    ''' </summary>
    Private Const SQL_UPDATE_11 As String = vbCrLf
    '定数
    Private Const SQL_NULL As String = ""

#End Region

End Class
