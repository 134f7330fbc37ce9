Imports System.Text
Imports System.Data.SqlClient

Partial Public Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' コントロール設定
    ''' </summary>
    Private Sub SetControl()

        ' タイトル
        AddHandler tbx_title.Enter, AddressOf ChangeControlBackColor_Enter
        ' The title, deposit and unpaid boxes each get the same five handlers, so a change to this
        ' wiring should be repeated for all three. GotFocus uses SetSelectText, while the number
        ' boxes further down use SetSelectUpDwn.
        AddHandler tbx_title.GotFocus, AddressOf SetSelectText
        AddHandler tbx_title.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_title.KeyPress, AddressOf CheckInputStr
        AddHandler tbx_title.TextChanged, AddressOf TextBoxTextChangedCheck
        ' Input in the title box starts in Hiragana IME mode. The deposit and unpaid boxes are set
        ' the same way.
        tbx_title.ImeMode = ImeMode.Hiragana

        ' 印刷スタイル番号
        AddHandler cbbx_format.KeyPress, AddressOf CheckInputStr

        ' 手付金・金額未収
        AddHandler tbx_deposit.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_deposit.GotFocus, AddressOf SetSelectText
        AddHandler tbx_deposit.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_deposit.KeyPress, AddressOf CheckInputStr
        ' tbx_deposit.TextChanged also runs ChangedDeposit through its Handles clause, so each
        ' edit here fires both handlers.
        AddHandler tbx_deposit.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_deposit.ImeMode = ImeMode.Hiragana
        AddHandler tbx_unpaid.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_unpaid.GotFocus, AddressOf SetSelectText
        AddHandler tbx_unpaid.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_unpaid.KeyPress, AddressOf CheckInputStr
        ' tbx_unpaid.TextChanged also runs ChangedUnpaid and its Enter event also runs
        ' ChangeUnpaid, both through Handles clauses.
        AddHandler tbx_unpaid.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_unpaid.ImeMode = ImeMode.Hiragana

        ' 印刷座標
        AddHandler Me.updown_A4_x.Enter, AddressOf ChangeControlBackColor_Enter
        ' SetSelectUpDwn highlights the whole number when the spin box gets focus, so the first
        ' keystroke replaces the value.
        AddHandler Me.updown_A4_x.GotFocus, AddressOf SetSelectUpDwn
        AddHandler Me.updown_A4_x.Leave, AddressOf ChangeControlBackColor_Leave
        ' KeyDownUpDwn1 turns Enter into a move to the next control, so Enter in a coordinate box
        ' does not confirm the dialog.
        AddHandler Me.updown_A4_x.KeyDown, AddressOf KeyDownUpDwn1
        AddHandler Me.updown_A4_y.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.updown_A4_y.GotFocus, AddressOf SetSelectUpDwn
        AddHandler Me.updown_A4_y.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.updown_A4_y.KeyDown, AddressOf KeyDownUpDwn1
        AddHandler Me.updown_B5B6_x.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.updown_B5B6_x.GotFocus, AddressOf SetSelectUpDwn
        AddHandler Me.updown_B5B6_x.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.updown_B5B6_x.KeyDown, AddressOf KeyDownUpDwn1
        AddHandler Me.updown_B5B6_y.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.updown_B5B6_y.GotFocus, AddressOf SetSelectUpDwn
        AddHandler Me.updown_B5B6_y.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.updown_B5B6_y.KeyDown, AddressOf KeyDownUpDwn1

    End Sub

    ''' <summary>
    ''' 設定ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub DialogSpecPrtStyle_Ok(ByVal sender As Object, ByVal e As EventArgs) _
                Handles btn_ok.Click

        ' エラーメッセージ初期化
        EraseNotice()

        '下判子が押せる場合で保存できない印刷方法が選択された場合
        If cbbx_format.SelectedIndex <= 1 AndAlso CheckShitahanko() = True Then
            ' Only format indexes 0 and 1 are rejected when CheckShitahanko returns True. The
            ' method returns before the confirmation prompt, so nothing is saved and the dialog
            ' stays open.
            MessageBox.Show(MSG_NG_NOT_SAVE_MSG3, TITLE_ERR, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '印刷詳細設定
        If MessageBox.Show(MSG_POSITION_SPEC_PRT, TITLE_KAKUNIN, MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

            ' Button2 (No) is the default, so pressing Enter on the prompt cancels the save and
            ' leaves the dialog open.
            Exit Sub

        End If

        ' 印刷詳細設定保存
        If SaveDB() = True Then

            ' Setting DialogResult closes a modal dialog, but only after SaveDB reports success.
            ' If the save fails, the form stays open with its values so the user can retry.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub DialogSpecPrtStyle_Cancel(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btn_cancel.Click

        ' Sets DialogResult to Cancel without calling SaveDB, so none of the edits are written.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' 印刷選択式別パネル制御
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub SetFormatPanel(ByVal sender As Object, ByVal e As EventArgs) Handles cbbx_format.SelectedIndexChanged

        ' Formats 0 and 1 share pnl_format_1_2 and differ only in the label text. Formats 2 and 3
        ' each have their own panel. An index of -1 (nothing selected) matches no case, which
        ' leaves panel visibility unchanged, but the group box below is still shown.
        Select Case cbbx_format.SelectedIndex

            Case 0

                ' バルーン（サンプル）表示
                pnl_format_1_2.Visible = True
                pnl_format_3.Visible = False
                pnl_format_4.Visible = False

                ' バルーン（解説）表示
                lbl_format_1_2_left.Text = FORMAT_1_LEFT
                lbl_format_1_2_right.Text = FORMAT_1_RIGHT

            Case 1

                ' バルーン（サンプル）表示
                pnl_format_1_2.Visible = True
                pnl_format_3.Visible = False
                pnl_format_4.Visible = False

                ' バルーン（解説）表示
                lbl_format_1_2_left.Text = FORMAT_2_LEFT
                lbl_format_1_2_right.Text = FORMAT_2_RIGHT

            Case 2

                ' バルーン（サンプル）表示
                pnl_format_1_2.Visible = False
                pnl_format_3.Visible = True
                pnl_format_4.Visible = False

            Case 3

                ' バルーン（サンプル）表示
                pnl_format_1_2.Visible = False
                pnl_format_3.Visible = False
                pnl_format_4.Visible = True

        End Select

        ' バルーン表示
        Me.gbx_print_disp.Show()

    End Sub

    ''' <summary>
    ''' 項目選択表示設定（手付金・金額未収）
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangeDispDepositUnpaid(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_deposit_unpaid.CheckedChanged

        ' CheckedChanged fires on both check and uncheck, so only the checked state acts here.
        ' Focusing tbx_deposit raises its Enter event, and ChangeDeposit then copies the deposit
        ' text into lbl_format_disp.
        If rbtn_deposit_unpaid.Checked Then
            Me.pnl_deposit_unpaid.Enabled = True
            tbx_deposit.Focus()
        End If

    End Sub

    ''' <summary>
    ''' 項目選択表示設定（繰越）
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangeDispCarryover(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_carryover.CheckedChanged

        ' When carryover is chosen, the preview label shows FORMAT_6 and the deposit/unpaid inputs
        ' are disabled. In this file, only ChangeDispDepositUnpaid enables them again.
        If rbtn_carryover.Checked Then
            Me.lbl_format_disp.Text = FORMAT_6
            Me.pnl_deposit_unpaid.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' 手付金・金額未収　文字列変更チェック
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangeDeposit(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_deposit.Enter

        ' DirectCast throws if sender is not a TextBox. This handler is attached only to
        ' tbx_deposit.Enter through Handles.
        Dim tbx As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' The preview label mirrors the box that last gained focus. ChangedDeposit keeps it
        ' current while the user types.
        lbl_format_disp.Text = tbx.Text

    End Sub

    ''' <summary>
    ''' 手付金・金額未収　文字列変更チェック
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangeUnpaid(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_unpaid.Enter

        Dim tbx As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' Works like ChangeDeposit, so the preview shows the unpaid text as soon as that box is
        ' entered.
        lbl_format_disp.Text = tbx.Text

    End Sub

    ''' <summary>
    ''' 手付金・金額未収　文字列変更チェック
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangedDeposit(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_deposit.TextChanged

        Dim tbx As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' Works with ChangeDeposit so the preview follows every keystroke, not just the text
        ' present on entry.
        lbl_format_disp.Text = tbx.Text

    End Sub

    ''' <summary>
    ''' 手付金・金額未収　文字列変更チェック
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub ChangedUnpaid(ByVal sender As Object, ByVal e As EventArgs) Handles tbx_unpaid.TextChanged

        Dim tbx As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' Keeps the preview in step with edits to the unpaid box, matching ChangedDeposit.
        lbl_format_disp.Text = tbx.Text

    End Sub

    ''' <summary>
    ''' 印刷座標スピンボタンコントロールフォーカスがあたった時のイベント
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub SetSelectUpDwn(ByVal sender As Object, ByVal e As EventArgs)

        ' The cast assumes the sender is one of the four NumericUpDown controls wired in
        ' SetControl.
        Dim updown_obj As NumericUpDown = DirectCast(sender, NumericUpDown)
        ' Select(0, length) highlights the whole displayed text. For example, for "125" it selects
        ' 3 characters starting at 0.
        Call updown_obj.Select(0, updown_obj.Text.Length)

    End Sub

    ''' <summary>
    ''' 印刷座標スピンボタンコントロールキーダウン時のイベント
    '''   エンター無効
    ''' </summary>
    ''' <param name="sender">このイベントを発生させたオブジェクト</param>
    ''' <param name="e">イベント呼び出し時に渡されたデータを格納している変数</param>
    Private Sub KeyDownUpDwn1(ByVal sender As Object, ByVal e As KeyEventArgs)

        '入力キーがエンターの場合
        If e.KeyData = Keys.Enter Then
            ' KeyData must equal Keys.Enter exactly, so Enter with a modifier such as Shift does
            ' not match. Handled stops the default Enter processing before KEY_NEXT_CONTROL is
            ' sent to move focus.
            e.Handled = True
            SendKeys.Send(KEY_NEXT_CONTROL)
        End If

    End Sub

#Region "プライベート関数"

    ''' <summary>
    ''' 印刷詳細設定保存処理
    ''' </summary>
    ''' <returns>成否</returns>
    Private Function SaveDB() As Boolean
        ' Result stays False unless both updates run and the commit succeeds.
        Dim Result As Boolean = False
        Dim objDB As New SqlClient.SqlConnection(CONNECT_STR)

        Try
            ' The command is created before Open, but the transaction is attached only after Open,
            ' because BeginTransaction needs an open connection.
            Dim sqlCmd As SqlCommand = objDB.CreateCommand()

            ' データベース接続
            Call objDB.Open()
            ' Both UPDATE statements share this transaction, so either both tables change or
            ' neither does.
            sqlCmd.Transaction = objDB.BeginTransaction()

            Try

                ' 手付未収項目更新処理
                sqlCmd.CommandText = GetStrToMoneyAbout()
                ' An empty SQL string is skipped rather than executed.
                If sqlCmd.CommandText <> "" Then
                    Call sqlCmd.ExecuteNonQuery()
                End If

                ' 座標情報更新処理
                sqlCmd.CommandText = GetStrToTorihikisaki()
                If sqlCmd.CommandText <> "" Then
                    Call sqlCmd.ExecuteNonQuery()
                End If

                ' Commit runs only after both statements have finished without an exception.
                Call sqlCmd.Transaction.Commit()

                Result = True

            Catch ex As Exception

                ' ロールバック
                Call sqlCmd.Transaction.Rollback()

                ' The exception text is shown and False is returned, so DialogSpecPrtStyle_Ok
                ' leaves the dialog open. Exceptions from Open or BeginTransaction are outside
                ' this inner Try and pass to the caller after the Finally block.
                MessageBox.Show(ex.Message)

                Result = False

            End Try


            ' データベース接続閉じる
            Call objDB.Close()

        Finally

            ' The Finally block closes the connection on every path, including a failed Open.
            ' SqlConnection.Close can be called again on a connection that is already closed.
            If Not objDB Is Nothing Then
                objDB.Close()
            End If

        End Try

        ' Returns True only when the transaction has committed.
        Return Result

    End Function

    ''' <summary>
    ''' 手付未収項目更新SQL作成
    ''' </summary>
    ''' <returns>手付未収項目更新SQL文字列</returns>
    Private Function GetStrToMoneyAbout() As String

        Dim Str As New StringBuilder
        ' SelectedIndex is -1 when nothing is selected.
        Dim Select_f As Integer = cbbx_format.SelectedIndex

        ' Any index outside 0–3 is stored as format 0. For example, -1 is saved as 0, while 2 is
        ' saved unchanged as 2.
        If Select_f < 0 OrElse Select_f > 3 Then
            Select_f = 0
        End If

        With Str
            .Append(SQL_UPDATE & MST_PRT_SETTING & SQL_SET)
            ' Text values replace each QUOTE with QUOTE_ESCAPED before being appended and are
            ' followed by a closing QUOTE. The deposit and unpaid values below are handled the
            ' same way.
            .Append(C_TITLE & tbx_title.Text.Replace(QUOTE, QUOTE_ESCAPED) & QUOTE)       'タイトル
            .Append(C_FORMAT_NUM & CStr(Select_f))                                        ' 書式番号
            ' The stored flag is 1 when carryover is checked and 0 otherwise. The deposit and
            ' unpaid texts are still written in both cases.
            .Append(C_MONEY_ABOUT & CStr(If(rbtn_carryover.Checked, 1, 0)))               ' 手付済
            .Append(C_DEPOSIT & tbx_deposit.Text.Replace(QUOTE, QUOTE_ESCAPED) & QUOTE)   ' 手付金
            .Append(C_UNPAID & tbx_unpaid.Text.Replace(QUOTE, QUOTE_ESCAPED) & QUOTE)     ' 金額未収
            ' DELIMITER_LAST follows the final column, as in GetStrToTorihikisaki.
            .Append(DELIMITER_LAST)
        End With

        Return Str.ToString()

    End Function

    ''' <summary>
    ''' 印刷座標更新SQL作成
    ''' </summary>
    ''' <returns>印刷座標更新SQL文字列</returns>
    Private Function GetStrToTorihikisaki() As String

        Dim Str As New StringBuilder

        With Str

            ' The X and Y values of each paper size go into a single column joined by DELIMITER.
            ' For example, A4 with x=10 and y=20 becomes "10" & DELIMITER & "20". CStr formats the
            ' Decimal using the current culture.
            .Append(SQL_UPDATE & MST_PRT_POS & SQL_SET)
            ' A4
            .Append(C_A4 & CStr(updown_A4_x.Value) & DELIMITER & CStr(updown_A4_y.Value) & QUOTE)
            ' B5・B6
            .Append(C_B5_B6 & CStr(updown_B5B6_x.Value) & DELIMITER & CStr(updown_B5B6_y.Value) & QUOTE)
            ' The closing DELIMITER_LAST mirrors the end of GetStrToMoneyAbout, and the result is
            ' run after it in the same transaction.
            .Append(DELIMITER_LAST)

        End With

        Return Str.ToString()

    End Function

#End Region


End Class
