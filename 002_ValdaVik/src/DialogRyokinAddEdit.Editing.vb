' Adds a new row to, or edits an existing row of, dt_ryokin, a DataTable whose key is the integer
' formed by joining lbl_ryokin_no_pre and tbx_ryokin_no_suff as text. SetEventHandler and the
' helper wiring methods attach colour, key-filter and focus handlers to the inputs, while the
' subcategory and suffix handlers keep lbl_warn_item in step with a duplicate-code lookup.
' click_ok collects the visible warnings, asks for confirmation, adds a blank row when
' ext_cur_row_no is -1, fills it through updateCurrentRow, and then replaces dt_ryokin with a copy
' sorted by ap.ryokin_sort. Two pieces of form state are shared: ext_cur_row_no marks the row
' being edited and is skipped by the duplicate check, and ext_mouseClickflg lets a textbox that
' was focused by the mouse repeat its restore step once on the first click.
Partial Public Class DialogRyokinAddEdit
    Inherits Form

    ''' <summary>
    ''' AddHandler adds handlers and never replaces earlier ones, so calling this method twice would
    ''' make every handler run twice per event.
    ''' </summary>
    Private Sub SetEventHandler()
        ' 診療行為コード
        AddHandler tbx_ryokin_no_suff.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_ryokin_no_suff.TextChanged, AddressOf ChangeControlBackColor_TextChange
        AddHandler tbx_ryokin_no_suff.Leave, AddressOf ChangeControlBackColor_Leave
        ' The suffix is part of an integer key, so only integer keystrokes are accepted here, and
        ' the IME is disabled for this box.
        AddHandler tbx_ryokin_no_suff.KeyPress, AddressOf InputControlNumericInteger
        tbx_ryokin_no_suff.ImeMode = ImeMode.Disable

        ' 科区分(サブカテゴリ)
        AddHandler cbbx_subcategory.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler cbbx_subcategory.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler cbbx_subcategory.KeyPress, AddressOf InputControlNumericInteger

        ' 診療行為名称
        AddHandler tbx_ryokin_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_ryokin_name.TextChanged, AddressOf ChangeControlBackColor_TextChange
        AddHandler tbx_ryokin_name.Leave, AddressOf ChangeControlBackColor_Leave
        ' Unlike tbx_searchword, the name box hooks InputControlNumericInteger to KeyDown rather
        ' than KeyPress. MaxLength 60 caps typed text at 60 characters.
        AddHandler tbx_ryokin_name.KeyUp, AddressOf InputControlKatakana
        AddHandler tbx_ryokin_name.KeyDown, AddressOf InputControlNumericInteger
        tbx_ryokin_name.ImeMode = ImeMode.Hiragana
        tbx_ryokin_name.MaxLength = 60

        ' 診療行為名称 補足
        AddHandler tbx_supplement.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_supplement.TextChanged, AddressOf ChangeControlBackColor_TextChange
        AddHandler tbx_supplement.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_supplement.KeyUp, AddressOf InputControlKatakana
        AddHandler tbx_supplement.KeyDown, AddressOf InputControlNumericInteger
        tbx_supplement.ImeMode = ImeMode.Hiragana
        tbx_supplement.MaxLength = 60

        ' 検索ワード
        AddHandler tbx_searchword.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_searchword.TextChanged, AddressOf ChangeControlBackColor_TextChange
        AddHandler tbx_searchword.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_searchword.KeyUp, AddressOf InputControlKatakana
        AddHandler tbx_searchword.KeyPress, AddressOf InputControlNumericInteger
        tbx_searchword.ImeMode = ImeMode.Hiragana
        tbx_searchword.MaxLength = 60

        ' 点数
        AddHandler tbx_pt.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_pt.TextChanged, AddressOf ChangeControlBackColor_TextChange
        AddHandler tbx_pt.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_pt.KeyPress, AddressOf InputControlNumericReal
        tbx_pt.ImeMode = ImeMode.Disable

        ' 単価
        AddHandler tbx_unitprice.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_unitprice.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_unitprice.KeyPress, AddressOf InputControlNumber_KeyPress
        tbx_unitprice.ImeMode = ImeMode.Disable
        ' [upd] 2017/12/28 仕様確定 #1722
        AddHandler tbx_unitprice.GotFocus, AddressOf SetOriginalValueToTextbox
        AddHandler tbx_unitprice.MouseUp, AddressOf clickTextbox
        AddHandler tbx_unitprice.LostFocus, AddressOf SetTruncatedValueToTextbox

        ' 割引率1
        ' [upd] 2017/12/07 #1707
        AddHandler tbx_discount1.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_discount1.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_discount1.KeyPress, AddressOf InputControlDiscount_KeyPress
        tbx_discount1.ImeMode = ImeMode.Disable
        ' The discount boxes use the same focus pattern as the unit price box, but on LostFocus
        ' they go to tbx_discount_LostFocus instead of the truncating handler.
        AddHandler tbx_discount1.GotFocus, AddressOf SetOriginalValueToTextbox
        AddHandler tbx_discount1.MouseUp, AddressOf clickTextbox
        AddHandler tbx_discount1.LostFocus, AddressOf tbx_discount_LostFocus

        ' 割引率2
        ' [upd] 2017/12/07 #1707
        AddHandler tbx_discount2.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_discount2.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_discount2.KeyPress, AddressOf InputControlDiscount_KeyPress
        tbx_discount2.ImeMode = ImeMode.Disable
        AddHandler tbx_discount2.GotFocus, AddressOf SetOriginalValueToTextbox
        AddHandler tbx_discount2.MouseUp, AddressOf clickTextbox
        AddHandler tbx_discount2.LostFocus, AddressOf tbx_discount_LostFocus

        ' 禁忌
        AddHandler cbbx_taboo.KeyPress, AddressOf InputControlNumericInteger

        ' 課税
        AddHandler cbx_tax.KeyPress, AddressOf InputControlNumericInteger

        ' 売上
        AddHandler cbx_sales.KeyPress, AddressOf InputControlNumericInteger

        ' 保険1～5
        AddHandler cbx_ins1.KeyPress, AddressOf InputControlNumericInteger
        ' The checkboxes also get the integer key filter, so only the keys that filter allows
        ' reach them.
        AddHandler cbx_ins2.KeyPress, AddressOf InputControlNumericInteger
        AddHandler cbx_ins3.KeyPress, AddressOf InputControlNumericInteger
        AddHandler cbx_ins4.KeyPress, AddressOf InputControlNumericInteger
        AddHandler cbx_ins5.KeyPress, AddressOf InputControlNumericInteger
    End Sub

    Private Sub click_ok(sender As Object, e As EventArgs) Handles btn_ok.Click
        Dim lst_Label As New List(Of Label)

        ' lbl_warn_item is made visible only by the duplicate-code handlers, so a duplicate key
        ' blocks saving here.
        If lbl_warn_item.Visible Then lst_Label.Add(lbl_warn_item)
        If checkComboBoxSalesTaxInsurer() = False Then lst_Label.Add(lbl_warn_sales)
        If checkComboBoxInsurer() = False Then lst_Label.Add(lbl_warn_ins)

        ' Every failing warning blinks at the same time and nothing is written, so the user sees
        ' all the problems in one pass.
        If lst_Label.Count > 0 Then
            BlinkLabel(lst_Label)
            Exit Sub
        End If

        ' A suffix below ext_ryokin_no_suff is refused, and the message is formatted with that
        ' minimum. For example, with a minimum of 5 and an entered 3, the label blinks and the
        ' dialog stays open.
        If CInt(NZ0(tbx_ryokin_no_suff.Text)) < ext_ryokin_no_suff Then
            lbl_warn_item.Text = String.Format(ap.no_suff_div, ext_ryokin_no_suff)
            BlinkLabel(lbl_warn_item)
            Exit Sub
        End If

        ' The prompt text depends on the mode: -1 appends ap.confirm_reg and any other row number
        ' appends ap.confirm_upd. Button2 is the default, so pressing Enter does not confirm.
        If MessageBox.Show(ap.confirm_ryokin & If(ext_cur_row_no = -1, ap.confirm_reg, ap.confirm_upd), ap.confirm_reg_title, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim dtAppend As DataTable
            Dim dtr As DataRow

            ' 追加の場合には連番を取得して行を追加
            If ext_cur_row_no = -1 Then
                ' The key comes from joining the two strings and not from adding numbers. A prefix
                ' of "12" and a suffix of "3" give 123.
                ext_cur_row_no = CInt(lbl_ryokin_no_pre.Text & tbx_ryokin_no_suff.Text)

                ' Only row_no is set here. updateCurrentRow finds this row again by that value and
                ' fills in the other columns.
                dtr = dt_ryokin.NewRow()
                dtr.Item(ap.row_no) = ext_cur_row_no
                dt_ryokin.Rows.Add(dtr)
            End If

            ' If the update fails, the dialog closes with Cancel and the sorting step is skipped.
            If updateCurrentRow(ext_cur_row_no) = False Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If

            ' 並び替えたDataTable作成
            Dim dtrs() As DataRow = dt_ryokin.Select(Nothing, ap.ryokin_sort)
            dtAppend = dt_ryokin.Clone()
            For Each dtrow As DataRow In dtrs
                dtAppend.ImportRow(dtrow)
            Next
            ' dt_ryokin now points to a new table object, so any reference to the previous table
            ' no longer sees these changes.
            dt_ryokin = dtAppend.Copy()

            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub click_cancel(sender As Object, e As EventArgs) Handles btn_cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The supplement is overwritten with the current name, replacing whatever it held.
    ''' </summary>
    Private Sub click_copy_name(sender As Object, e As EventArgs) Handles btn_copy_name.Click
        tbx_supplement.Text = tbx_ryokin_name.Text
    End Sub

    ''' <summary>
    ''' データテーブルの１行を更新する
    ''' </summary>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Private Function updateCurrentRow(ryokin_no As Integer) As Boolean
        Dim ret As Boolean = False

        Try
            ' DataTableの該当行を更新
            Dim dtr As DataRow = dt_ryokin.Rows.Find(ryokin_no)

            ext_cur_row_no = CInt(lbl_ryokin_no_pre.Text & tbx_ryokin_no_suff.Text)

            ' The subcategory is the first character of the prefix label, so a prefix of "12"
            ' stores 1.
            dtr.Item(ap.subcategory) = CInt(lbl_ryokin_no_pre.Text.Substring(0, 1))
            dtr.Item(ap.row_no) = ext_cur_row_no
            dtr.Item(ap.ryokin_name) = tbx_ryokin_name.Text
            dtr.Item(ap.supplement) = tbx_supplement.Text
            dtr.Item(ap.search_word) = tbx_searchword.Text
            ' Unit price and points that are not numeric are stored as zero and do not raise an
            ' error.
            dtr.Item(ap.unitprice) = If(IsNumeric(tbx_unitprice.Text), CDec(tbx_unitprice.Text), 0D)
            dtr.Item(ap.tax) = If(cbx_tax.Checked, 1, 0)
            dtr.Item(ap.sales) = If(cbx_sales.Checked, 1, 0)
            dtr.Item(ap.ins1) = If(cbx_ins1.Checked, 1, 0)
            dtr.Item(ap.ins2) = If(cbx_ins2.Checked, 1, 0)
            dtr.Item(ap.ins3) = If(cbx_ins3.Checked, 1, 0)
            dtr.Item(ap.ins4) = If(cbx_ins4.Checked, 1, 0)
            dtr.Item(ap.ins5) = If(cbx_ins5.Checked, 1, 0)
            dtr.Item(ap.pt) = If(IsNumeric(tbx_pt.Text), CDbl(tbx_pt.Text), 0.0)
            ' [upd] 2017/12/07 #1707
            dtr.Item(ap.discount1) = If(IsNumeric(tbx_discount1.Text), moni2Num(num2Moni(CDec(tbx_discount1.Text))), tbx_discount1.Text.Replace(ap.round_fraction, ""))
            dtr.Item(ap.discount2) = If(IsNumeric(tbx_discount2.Text), moni2Num(num2Moni(CDec(tbx_discount2.Text))), tbx_discount2.Text.Replace(ap.round_fraction, ""))
            ' The taboo text is stored as it is, and an empty selection stays an empty string.
            dtr.Item(ap.taboo) = If(cbbx_taboo.Text = "", "", cbbx_taboo.Text)

            ret = True
        Catch ex As Exception
            MessageBox.Show(ap.err_msg_regist_ryokin, ap.err_cap_regist_ryokin, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 科区分が変更された時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_subcategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_subcategory.SelectedIndexChanged
        ' 診療行為コードの頭１文字目内容を設定
        lbl_ryokin_no_pre.Text = ext_subcategory & cbbx_subcategory.Text.Substring(0, 1)

        ' Changing the subcategory changes the key, so the duplicate check runs again and the
        ' warning is shown or hidden to match.
        If checkRowExsist() = True Then
            lbl_warn_item.Text = ap.err_same_ryokin_code
            lbl_warn_item.Visible = True
        Else
            lbl_warn_item.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' コード入力開始時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_ryokin_no_suff_Enter(sender As Object, e As EventArgs) Handles tbx_ryokin_no_suff.Enter
        ' Entering the suffix box hides the warning, and TextChanged decides again whether it
        ' should appear.
        lbl_warn_item.Visible = False
    End Sub

    ''' <summary>
    ''' コード下1文字目が変更された時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_ryokin_no_suff_TextChanged(sender As Object, e As EventArgs) Handles tbx_ryokin_no_suff.TextChanged
        ' The duplicate lookup runs only when the suffix equals ext_ryokin_no_suff. With a minimum
        ' of 0, typing 0 triggers the lookup, while typing 4 just hides the warning.
        If CInt(NZ0(tbx_ryokin_no_suff.Text)) = ext_ryokin_no_suff Then
            If checkRowExsist() = True Then
                lbl_warn_item.Text = ap.err_same_ryokin_code
                lbl_warn_item.Visible = True
            Else
                lbl_warn_item.Visible = False
            End If
        Else
            lbl_warn_item.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 診療行為コード重複チェック
    ''' </summary>
    ''' <returns>True:登録済みあり/False:登録済みなし</returns>
    ''' <remarks></remarks>
    Private Function checkRowExsist() As Boolean

        Dim ret As Boolean = False

        Dim row_no As Integer

        ' ID取得
        row_no = CInt(lbl_ryokin_no_pre.Text & tbx_ryokin_no_suff.Text)

        ' 選択されている行の診療行為コードは除き重複チェックするため
        If ext_cur_row_no <> row_no Then
            If dt_ryokin.Rows.Find(row_no) IsNot Nothing Then ret = True
        End If

        Return ret

    End Function

    ''' <summary>
    ''' 単価の桁数制御
    ''' ("0"～"9"の文字で8桁を超える入力を無効にする)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_unitprice_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbx_unitprice.KeyPress

        ' "0"～"9"の文字を入力された場合、桁数をオーバーする入力を無効にする
        If e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c Then
            ' Only digit keys are blocked once the text reaches 8 characters, so Backspace and
            ' other keys still work. Pasted text is not checked here.
            If tbx_unitprice.Text.Length >= 8 Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' 割引1計算
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_discount1_Click(sender As Object, e As EventArgs) Handles btn_discount1.Click
        Dim parsed As Integer
        Dim int_discount As Integer

        Dim btn As Button = CType(sender, Button)

        ' ボタン表示を切り替える
        If btn.Text = ap.under_wave Then
            btn.Text = ap.slash

            ext_discount1_sla = True

            ' 割引率1が空なら初期値を挿入する
            If checkTextboxEmpty(tbx_discount1) = False Then tbx_discount1.Text = ap.def_discount1_slash

            int_discount = CInt(RoundUpInt(tbx_discount1.Text))
            Select Case int_discount
                Case Is >= 100
                    ext_discount1_ratio = 100
                Case Else
                    ext_discount1_ratio = int_discount
            End Select

            tbx_discount1.Text = NumToStr(ext_discount1_ratio)

            ' 処理色
            tbx_discount1.Focus()
            changeControlColor(tbx_discount1)
        Else
            btn.Text = ap.under_wave
            ext_discount1_sla = False

            ' Text that is not an integer after removing the slash, such as a decimal, is left as
            ' it is. Only the colour is refreshed.
            If Integer.TryParse(tbx_discount1.Text.Replace(ap.slash, ""), parsed) Then
                tbx_discount1.Text = MonString(parsed)
                tbx_discount1.Focus()
                changeControlColor(tbx_discount1)
            Else
                changeControlColor(tbx_discount1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 割引1キーアップ (スラッシュ入力時に0-100の範囲以外で数字が入力された場合の条件追加) #1656 2017/07/05
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_discount1_KeyUp(sender As Object, e As KeyEventArgs) Handles tbx_discount1.KeyUp
        ' This runs only in slash mode and only when the text without ap.slash is numeric and
        ' above 100. At KeyUp the typed character is already in the text, so the message and the
        ' 3-character MaxLength deal with the value after the key took effect.
        If btn_discount1.Text = ap.slash AndAlso IsNumeric(tbx_discount1.Text.Replace(ap.slash, "")) AndAlso CInt(tbx_discount1.Text.Replace(ap.slash, "")) > 100 Then
            setMsgAndBlink(tbx_discount1, ap.discount1_out)
            setTextboxMaxLength(tbx_discount1, 3)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 割引2キーアップ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbx_discount2_KeyUp(sender As Object, e As KeyEventArgs) Handles tbx_discount2.KeyUp
        ' Discount 2 follows its own button's mode but shows the same ap.discount1_out message as
        ' discount 1.
        If btn_discount2.Text = ap.slash AndAlso IsNumeric(tbx_discount2.Text.Replace(ap.slash, "")) AndAlso CInt(tbx_discount2.Text.Replace(ap.slash, "")) > 100 Then
            setMsgAndBlink(tbx_discount2, ap.discount1_out)
            setTextboxMaxLength(tbx_discount2, 3)
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' 文字入力制御
    ''' </summary>
    ''' <param name="tb">対象テキストボックス</param>
    ''' <remarks></remarks>
    Private Sub restrictCharacter(tb As TextBox)

        AddHandler tb.GotFocus, AddressOf allowWhenFirstClick
        AddHandler tb.MouseDown, AddressOf allowWhenFirstClick_MouseDown
        AddHandler tb.Leave, AddressOf allowWhenFirstClick_Leave

    End Sub

    ''' <summary>
    ''' 初クリック(タブキーでフォーカスしたときは非該当)時、テキストボックス内容を初期値に戻す
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub allowWhenFirstClick(sender As Object, e As EventArgs)

        ' Control.MouseButtons is not None only when focus came from a mouse press. In that case
        ' the flag makes the MouseDown handler run the restore one more time, while Tab focus runs
        ' it just once.
        restoreStringToTextbox(CType(sender, TextBox))

        ' マウス操作でフォーカスした場合はクリック時にも処理する
        If Control.MouseButtons <> Windows.Forms.MouseButtons.None Then
            ext_mouseClickflg = True
        End If

    End Sub

    ''' <summary>
    ''' 初クリック(タブキーでフォーカスしたときは非該当)時、テキストボックス内容を初期値に戻す
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub allowWhenFirstClick_MouseDown(sender As Object, e As MouseEventArgs)

        ' The flag is cleared after one use, so later clicks inside the same focus keep the caret
        ' and selection the user made.
        If ext_mouseClickflg Then
            restoreStringToTextbox(CType(sender, TextBox))
            ext_mouseClickflg = False
        End If

    End Sub

    ''' <summary>
    ''' フォーカス喪失時にクリック状態を初期化する
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub allowWhenFirstClick_Leave(sender As Object, e As EventArgs)
        ' Clearing the flag on Leave stops a stale flag from triggering a restore the next time
        ' the box is clicked.
        ext_mouseClickflg = False
    End Sub

    ''' <summary>
    ''' 数値入力用イベント設定
    ''' </summary>
    ''' <param name="tb">対象テキストボックス</param>
    ''' <remarks></remarks>
    Private Sub checkNumeric(tb As TextBox)

        AddHandler tb.GotFocus, AddressOf SetOriginalValueToTextbox
        AddHandler tb.MouseUp, AddressOf clickTextbox
        AddHandler tb.LostFocus, AddressOf SetTruncatedValueToTextbox

    End Sub

    ''' <summary>
    ''' フォーカス取得時に記号を除いた数値に戻す
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub SetOriginalValueToTextbox(sender As Object, e As EventArgs)

        ' ap.slash and ap.round_fraction are removed, and the rest goes through CDec and CStr, so
        ' "0050" shows as "50". An empty result stays empty, but any other non-numeric leftover
        ' makes CDec throw.
        Dim tb As TextBox = CType(sender, TextBox)

        Dim plain As String = tb.Text.Replace(ap.slash, "").Replace(ap.round_fraction, "")
        tb.Text = If(plain = "", plain, CStr(CDec(plain)))
        restoreStringToTextbox(tb)

        ' マウス操作でフォーカスした場合はクリック時にも処理する
        If Control.MouseButtons <> Windows.Forms.MouseButtons.None Then
            ext_mouseClickflg = True
        End If

    End Sub

    ''' <summary>
    ''' 初クリック時の処理
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub clickTextbox(sender As Object, e As MouseEventArgs)

        ' This is the MouseUp version of the first-click step, used by the checkNumeric and
        ' discount wiring. It runs the restore once after a mouse focus.
        Dim tb As TextBox = CType(sender, TextBox)

        If ext_mouseClickflg Then
            restoreStringToTextbox(tb)
            ext_mouseClickflg = False
        End If

    End Sub

    ''' <summary>
    ''' 数値チェック用キーイベントハンドラ
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub InputControlNumber_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' Enter is swallowed and replaced with a Tab keystroke through SendKeys, so Enter moves to
        ' the next control.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(ap.tab_key)

            Exit Sub
        End If

        ' 記号[-]と[BackSpace]キー以外はリターン
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "-"c Then
                e.Handled = True
                Exit Sub
            End If
        End If

        Dim tb As TextBox = CType(sender, TextBox)

        ' When the box still holds ap.def_discount1_slash, a '0' is ignored and a key from 1 to 9
        ' replaces the whole text, with the caret moved to the end. Typing 7 therefore gives "7"
        ' rather than adding to the default.
        If e.KeyChar = "0"c Then
            If tb.Text = ap.def_discount1_slash Then
                e.Handled = True
                Exit Sub
            End If
        ElseIf e.KeyChar >= "1"c And e.KeyChar <= "9"c AndAlso tb.Text = ap.def_discount1_slash Then
            e.Handled = True
            tb.Text = CStr(e.KeyChar)
            tb.SelectionStart = tb.Text.Length
        End If

    End Sub

    ''' <summary>
    ''' 割引率入力用キーイベントハンドラ
    ''' </summary>
    ''' <param name="sender">テキストボックス</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub InputControlDiscount_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Dim tb As TextBox

        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(ap.tab_key)

            Exit Sub
        End If

        ' 記号[-]と[BackSpace]キー以外はリターン
        If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "-"c Then
                e.Handled = True
                Exit Sub
            End If
        End If

        Select Case e.KeyChar
            Case "0"c
                ' [upd] 2017/12/11 #1710
                If CType(sender, TextBox).Text = ap.def_discount1_slash Then
                    e.Handled = True
                End If
            Case "1"c To "9"c
                tb = CType(sender, TextBox)
                If tb.Text = ap.def_discount1_slash Then
                    e.Handled = True
                    tb.Text = CStr(e.KeyChar)
                    tb.SelectionStart = tb.Text.Length
                End If
            Case "-"c, "."c, "/"c
                ' 記号はそのまま入力する
        End Select

    End Sub

    ''' <summary>
    ''' 禁忌入力内容変更時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_taboo_TextChanged(sender As Object, e As EventArgs) Handles cbbx_taboo.TextChanged

    End Sub

    ''' <summary>
    ''' 禁忌コード選択時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_taboo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_taboo.SelectedIndexChanged
        Dim dtrs() As DataRow

        ' Single quotes are doubled so the typed code stays inside the quoted literal of the
        ' DataTable filter expression.
        dtrs = dt_master.Select(ap.taboo_filter & cbbx_taboo.Text.Replace("'", "''") & ap.taboo_filter_end)

        ' Only the first matching row's ap.master value is shown, and the label is cleared when
        ' nothing matches.
        lbl_taboo.Text = If(dtrs.Length = 0, "", dtrs(0).Item(ap.master).ToString())
    End Sub

    ''' <summary>
    ''' 売上、課税、保険1～5のチェック状態の確認
    ''' [add] 2017/09/01 #1696
    ''' </summary>
    ''' <returns>売上にチェックがなく、課税または保険1～5にチェックがあればFalse</returns>
    ''' <remarks></remarks>
    Private Function checkComboBoxSalesTaxInsurer() As Boolean
        Dim ret As Boolean

        ' 売上にチェックがはいっていれば
        If cbx_sales.Checked = True Then
            ret = True
        Else
            ' 課税、または保険1～5にチェックがあればNG
            If cbx_tax.Checked = True OrElse _
               cbx_tax.Checked = True OrElse _
               cbx_ins1.Checked = True OrElse _
               cbx_ins2.Checked = True OrElse _
               cbx_ins3.Checked = True OrElse _
               cbx_ins4.Checked = True OrElse _
               cbx_ins5.Checked = True Then

                ret = False
            Else
                ret = True
            End If
        End If

        ' As a side effect, this sets the sales warning label's visibility, so click_ok's call to
        ' it shows or hides that label before blinking.
        lbl_warn_sales.Visible = Not ret

        Return ret
    End Function

End Class
