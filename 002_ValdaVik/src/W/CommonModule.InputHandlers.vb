' W.CommonModule: the handlers the screens join to their text boxes and combo boxes, under the names each screen uses
' (select all on entry, IME mode, Enter as TAB, key checks and byte limits, full and half width).
Imports System.Text

Namespace Global.W
    Partial Friend Class CommonModule

#Region "テキストボックス (フォーカス取得)"

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub AllTextSelect(sender As Object, e As EventArgs)
            ' Each of these Enter aliases goes to txt_SelectAllEnter. That handler selects all the
            ' text and sets the shared flag that txt_SelectAllMouseDown reads. A sender that is
            ' not a TextBox makes its cast throw.
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub tbx_all_SelectText(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub TextBox_Enter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub SelectText_Enter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub SelectAllWhenEnter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub SelectAllString(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub TbxEnter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' 日本語入力 (ひらがな) にする
        ''' </summary>
        Friend Shared Sub SetHiraganaMode(sender As Object, e As EventArgs)
            ' The cast accepts any Control, so this works for combo boxes too. ImeMode is set each
            ' time the control gains focus.
            CType(sender, System.Windows.Forms.Control).ImeMode = ImeMode.Hiragana
        End Sub

        Friend Shared Sub text_ime_HIRAGANA(sender As Object, e As EventArgs)
            SetHiraganaMode(sender, e)
        End Sub

        Friend Shared Sub ime_status_Hirakana(sender As Object, e As EventArgs)
            SetHiraganaMode(sender, e)
        End Sub

        Friend Shared Sub SetImeModeHiragana(sender As Object, e As EventArgs)
            SetHiraganaMode(sender, e)
        End Sub

        ''' <summary>
        ''' The colour changes only for TextBox, ComboBox and NumericUpDown senders. Any other
        ''' control is left as it is.
        ''' </summary>
        Friend Shared Sub Control_Enter(sender As Object, e As EventArgs)
            ChangeControlBackColor_Enter(sender, e)
        End Sub

        ''' <summary>
        ''' This restores SystemColors.Window, whatever colour the control had before Enter.
        ''' </summary>
        Friend Shared Sub ChangeControl_Leave(sender As Object, e As EventArgs)
            ChangeControlBackColor_Leave(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub TextBoxEnter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub TextBoxEnterEvent(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub InputControlEnter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        Friend Shared Sub BeforeInput(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' This only selects all the text. No length check happens here.
        ''' </summary>
        Friend Shared Sub TextBoxOnLangEachCharsMAX(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' Unlike ChangeControlBackColor_Enter, this selects all the text and leaves the back
        ''' colour as it is.
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_Enter_second(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub SelectAll(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub SelectAllText_Enter(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得・クリック)
        ''' </summary>
        Friend Shared Sub SelectAllText_EnterClick(sender As Object, e As EventArgs)
            ' This registers the Enter and MouseDown handlers on the box and then selects all at
            ' once. That way the focus that is already arriving also gets the selection and arms
            ' the flag.
            SetEventTxtSelectAll(CType(sender, System.Windows.Forms.TextBox))
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (クリック)
        ''' </summary>
        Friend Shared Sub SelectAllText(sender As Object, e As EventArgs)
            ' No flag is set here, so the reselect in txt_SelectAllMouseDown is not armed by this
            ' path.
            CType(sender, System.Windows.Forms.TextBox).SelectAll()
        End Sub

        ''' <summary>
        ''' フォーカス取得時に日本語入力をオンにする
        ''' </summary>
        Friend Shared Sub ImeControl_Enter(sender As Object, e As EventArgs)
            ' This matches SetHiraganaMode but fully qualifies the enum.
            CType(sender, System.Windows.Forms.Control).ImeMode = System.Windows.Forms.ImeMode.Hiragana
        End Sub

        ''' <summary>
        ''' フォーカス取得時に日本語入力をオンにする (ImeControl_Enter と同じ)
        ''' </summary>
        Friend Shared Sub ChangeControlImeMode(sender As Object, e As EventArgs)
            ImeControl_Enter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub SelectText(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

#End Region

#Region "テキストボックス (キー入力)"

        Friend Shared Sub ImeModeKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' Each of these KeyPress aliases goes to TextBoxByteSizeLimit, which needs a TextBox
            ' sender.
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub CheckProcessKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub TbxKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub cannot_break_down_notation_ConcreteProductCode(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub PressKeyOnlyNumeric_ForTextBox(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' Enter becomes TAB here, and only digits and Backspace are accepted.
            InputControlNumeric(sender, e)
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub InputControlEnterKey(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' On KeyPress, a carriage return is swallowed and a TAB is sent. Other keys pass
            ' untouched.
            txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' The KeyDown overload also sets SuppressKeyPress, so no KeyPress filter sees the Enter.
        ''' </summary>
        Friend Shared Sub InputControlEnterKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            txt_KeyDown(sender, e)
        End Sub

        Friend Shared Sub EnterToTab_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            txt_KeyDown(sender, e)
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub InputControlKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

        Friend Shared Sub Control_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            txt_KeyDown(sender, e)
        End Sub

        ''' <summary>
        ''' 半角英数のみ
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_KeyPress_HanksuAlpah(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' Accepts digits, ASCII letters and Backspace. Enter becomes TAB.
            InputControlNumericAlphabet(sender, e)
        End Sub

        ''' <summary>
        ''' MaxLength (バイト数) を超える入力を受け付けない
        ''' </summary>
        Friend Shared Sub CheckNgWordKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub CheckHalfTextWithCancel(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        Friend Shared Sub TextBox_KeyPress_Doubler(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxByteSizeLimit(sender, e)
        End Sub

        ''' <summary>
        ''' 全角のみ (半角の英数記号・半角カナは受け付けない)
        ''' </summary>
        Friend Shared Sub TextBoxOnLACZenkakuOnly(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' Control characters such as Backspace pass without any width or byte check.
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            ' Refuses every character below U+007F (ASCII, including space) and half-width
            ' katakana U+FF61–U+FF9F. Full-width "Ａ" passes on to the byte limit.
            If AscW(e.KeyChar) < &H7F OrElse (AscW(e.KeyChar) >= &HFF61 AndAlso AscW(e.KeyChar) <= &HFF9F) Then
                e.Handled = True
                Exit Sub
            End If
            TextBoxByteSizeLimit(sender, e)
        End Sub

        ''' <summary>
        ''' ひらがなをカタカナにして入力する
        ''' </summary>
        Friend Shared Sub InputControlKatakana(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' Hiragana U+3041–U+3096 is shifted by 0x60 into katakana: "あ" (U+3042) becomes "ア"
            ' (U+30A2).
            If AscW(e.KeyChar) >= &H3041 AndAlso AscW(e.KeyChar) <= &H3096 Then
                e.KeyChar = ChrW(AscW(e.KeyChar) + &H60)
            End If
            ' A non-TextBox sender such as a ComboBox still gets the kana conversion but skips the
            ' byte check, whose cast needs a TextBox.
            If TypeOf sender Is System.Windows.Forms.TextBox Then
                TextBoxByteSizeLimit(sender, e)
            End If
        End Sub

        ''' <summary>
        ''' 入力でテキストボックスの MaxLength (Shift_JIS のバイト数) を超える文字は受け付けない
        ''' </summary>
        Friend Shared Sub TextBoxByteSizeLimit(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ' Control keys always pass, so Backspace and Delete work even in an over-long box.
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            ' The selection is removed first because the typed key replaces it. Appending at the
            ' end instead of at the caret gives the same byte count. Example: MaxLength 4, "ab"
            ' plus "あ" is 4 bytes and is accepted. A further "c" would make 5 and is refused.
            Dim rest As String = txt.Text.Remove(txt.SelectionStart, txt.SelectionLength)
            ' MaxLength is read as a Shift_JIS byte count here, not a character count.
            If GetLenBByTextBox(rest & e.KeyChar) > txt.MaxLength Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' キーを離した時、半角カタカナを全角カタカナにする
        ''' </summary>
        Friend Shared Sub InputControlKatakana(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            Dim txt As System.Windows.Forms.TextBox = TryCast(sender, System.Windows.Forms.TextBox)
            ' Nothing happens unless the text holds at least one half-width katakana, so most
            ' keystrokes leave Text alone.
            If txt Is Nothing OrElse Not txt.Text.Any(Function(c) AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F) Then
                Exit Sub
            End If
            Dim pos As Integer = txt.SelectionStart
            Dim len As Integer = txt.TextLength
            ' FormKC widens half-width katakana and joins a following voiced mark: "ｶﾞ" becomes
            ' "ガ". It also narrows other compatibility characters, so full-width "Ａ" becomes "A".
            txt.Text = txt.Text.Normalize(System.Text.NormalizationForm.FormKC)
            ' The caret moves back by the number of characters lost. With "ｶﾞ" and the caret at 2,
            ' the caret ends at 1. Max keeps it at 0 or more.
            txt.SelectionStart = Math.Max(0, pos - (len - txt.TextLength))
        End Sub

        ''' <summary>
        ''' 数字 (0～9) と制御文字以外の入力を受け付けない (KeyPress の時のみ)
        ''' </summary>
        Friend Shared Sub InputControlNumericInteger(sender As Object, e As EventArgs)
            ' Only KeyPress arguments are handled. Wired to any other event, this does nothing.
            Dim kp As System.Windows.Forms.KeyPressEventArgs = TryCast(e, System.Windows.Forms.KeyPressEventArgs)
            If kp Is Nothing Then
                Exit Sub
            End If
            ' The carriage return goes to txt_KeyPress, which swallows it and sends TAB.
            If kp.KeyChar = ControlChars.Cr Then
                txt_KeyPress(sender, kp)
            ElseIf Not Char.IsControl(kp.KeyChar) AndAlso (kp.KeyChar < "0"c OrElse kp.KeyChar > "9"c) Then
                kp.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' 入力チェック: Enter は TAB にし、シングルクォートは受け付けない
        ''' </summary>
        Friend Shared Sub TextBoxKeyPressCheck(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' txt_KeyPress runs first. It ignores the quote, which is then refused here.
            txt_KeyPress(sender, e)
            If e.KeyChar = "'"c Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' 入力チェック (TextBoxKeyPressCheck と同じ)
        ''' </summary>
        Friend Shared Sub KeyPress_JanStexCheck(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxKeyPressCheck(sender, e)
        End Sub

        ''' <summary>
        ''' コンボボックスの入力を 20 バイトまでに制限する
        ''' </summary>
        Friend Shared Sub ComboBoxSize20(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            ' The limit is a fixed 20 Shift_JIS bytes, whatever MaxLength is, so ten full-width
            ' characters fit.
            ByteSizeLimit(CType(sender, System.Windows.Forms.ComboBox).Text, CType(sender, System.Windows.Forms.ComboBox).SelectionStart,
                          CType(sender, System.Windows.Forms.ComboBox).SelectionLength, 20, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの入力を 10 バイトまでに制限する
        ''' </summary>
        Friend Shared Sub TextSize10(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ' This is a fixed limit of 10 bytes, so five full-width characters fit.
            ByteSizeLimit(txt.Text, txt.SelectionStart, txt.SelectionLength, 10, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの入力を 12 バイトまでに制限する
        ''' </summary>
        Friend Shared Sub TextSize12(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            ByteSizeLimit(txt.Text, txt.SelectionStart, txt.SelectionLength, 12, e)
        End Sub

        Private Shared Sub ByteSizeLimit(text As String, selStart As Integer, selLength As Integer, max As Integer, e As System.Windows.Forms.KeyPressEventArgs)
            ' Control keys skip the check, as in TextBoxByteSizeLimit.
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            If GetLenBByTextBox(text.Remove(selStart, selLength) & e.KeyChar) > max Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' テキストボックスの MaxLength を Shift_JIS のバイト数として入力を制限する
        ''' </summary>
        Friend Shared Sub SetTextLimitLength(txt As System.Windows.Forms.TextBox)
            ' Once this handler is added, typed keys on that box are limited to MaxLength
            ' Shift_JIS bytes. Text pasted or set from code raises no KeyPress and so is not
            ' checked here.
            AddHandler txt.KeyPress, AddressOf TextBoxByteSizeLimit
        End Sub

        ''' <summary>
        ''' Enter キーで次のコントロールへ移る
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' 選択のみのコンボボックス: 文字は入力させず、Enter は TAB にする
        ''' </summary>
        Friend Shared Sub ZenInhan_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
            ' After txt_KeyPress, every printable key is refused, so only Enter-as-TAB and control
            ' keys act.
            If Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' Enter は TAB にする (テキストボックスの KeyPress)
        ''' </summary>
        Friend Shared Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' 使えない文字 (シングルクォート) は受け付けない。Enter は TAB にする
        ''' </summary>
        Friend Shared Sub CheckOtherChar(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            TextBoxKeyPressCheck(sender, e)
        End Sub

        ''' <summary>
        ''' 入力済みの文字列から使えない文字 (シングルクォート) を取り除く
        ''' </summary>
        Friend Shared Sub CheckOtherChar(txt As System.Windows.Forms.TextBox)
            ' Every quote is removed. TextBoxTextChangedCheck instead replaces quotes with
            ' STR_QUOTE_REPLACE.
            txt.Text = txt.Text.Replace("'", "")
        End Sub

        ''' <summary>
        ''' テキストボックスを数字 (小数点を含む) だけの入力にする
        ''' </summary>
        Friend Shared Sub TextBoxCheckOnlyDecimal(txt As System.Windows.Forms.TextBox)
            ' InputControlNumericReal accepts any number of dots, so "1.2.3" can be typed.
            AddHandler txt.KeyPress, AddressOf InputControlNumericReal
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub ENTER_KeyDown_EventHandler(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

#End Region

#Region "テキストボックス (全角・半角)"

        ''' <summary>
        ''' 全角英数記号を半角にする
        ''' </summary>
        Friend Shared Sub ExchangeZenToHan(sender As Object, e As EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sb As New StringBuilder(txt.Text.Length)
            For Each c As Char In txt.Text
                ' Full-width U+FF01–U+FF5E minus 0xFEE0 lands on ASCII 0x21–0x7E, so "Ａ" (U+FF21)
                ' becomes "A" (U+0041). The ideographic space U+3000 becomes an ASCII space.
                If c >= ChrW(&HFF01) AndAlso c <= ChrW(&HFF5E) Then
                    sb.Append(ChrW(AscW(c) - &HFEE0))
                ElseIf c = ChrW(&H3000) Then
                    sb.Append(" "c)
                Else
                    sb.Append(c)
                End If
            Next
            ' Text is set only when something changed. Wired to TextChanged, the pass triggered by
            ' the assignment finds no change and stops. Each character maps to exactly one, so the
            ' caret can keep its index.
            If sb.ToString() <> txt.Text Then
                Dim pos As Integer = txt.SelectionStart
                txt.Text = sb.ToString()
                txt.SelectionStart = Math.Min(pos, txt.TextLength)
            End If
        End Sub

        ''' <summary>
        ''' 半角英数記号を全角にする
        ''' </summary>
        Friend Shared Sub ConvertToWide(sender As Object, e As EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sb As New StringBuilder(txt.Text.Length)
            For Each c As Char In txt.Text
                ' This is the reverse of the ExchangeZenToHan mapping, plus 0xFEE0: "A" becomes
                ' "Ａ", and an ASCII space becomes U+3000.
                If c >= ChrW(&H21) AndAlso c <= ChrW(&H7E) Then
                    sb.Append(ChrW(AscW(c) + &HFEE0))
                ElseIf c = " "c Then
                    sb.Append(ChrW(&H3000))
                Else
                    sb.Append(c)
                End If
            Next
            ' Text is always assigned here, and the caret position is not restored.
            txt.Text = sb.ToString()
        End Sub

        ''' <summary>
        ''' 入力された半角文字を全角にする
        ''' </summary>
        Friend Shared Sub DspChangeHanToZen(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                ' Only the first character of the StrConv result is used, so each key still yields
                ' one character: "a" becomes "ａ".
                e.KeyChar = StrConv(e.KeyChar, VbStrConv.Wide)(0)
            End If
        End Sub

#End Region

#Region "テキストボックス (変更・検証)"

        Friend Shared Sub TextBox_TextChanged(sender As Object, e As EventArgs)
            ' TextBoxTextChangedCheck replaces quotes and cuts the text to MaxLength Shift_JIS
            ' bytes.
            TextBoxTextChangedCheck(sender, e)
        End Sub

        ''' <summary>
        ''' 入力中の背景色 (TextBoxTextChangedCheck と同じ)
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_TextChange(sender As Object, e As EventArgs)
            TextBoxTextChangedCheck(sender, e)
        End Sub

        ''' <summary>
        ''' 数値 (符号・小数点) 以外の文字を取り除く
        ''' </summary>
        Friend Shared Sub NumberLimit(sender As Object, e As EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sb As New StringBuilder
            For Each ch As Char In txt.Text
                ' Keeps digits, every ".", and a "-" only while nothing has been kept yet:
                ' "a-1-2.3" gives "-12.3". Char.IsDigit also accepts full-width digits such as
                ' "１".
                If Char.IsDigit(ch) OrElse ch = "."c OrElse (ch = "-"c AndAlso sb.Length = 0) Then
                    sb.Append(ch)
                End If
            Next
            If sb.ToString() <> txt.Text Then
                ' The caret keeps its index, clamped to the new length. It is not shifted back for
                ' characters removed before it.
                Dim pos As Integer = Math.Min(txt.SelectionStart, sb.Length)
                txt.Text = sb.ToString()
                txt.SelectionStart = pos
            End If
        End Sub

        ''' <summary>
        ''' 入力を終えた時に背景色を戻す (Validating)
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_Validating_check(sender As Object, e As System.ComponentModel.CancelEventArgs)
            ' CancelEventArgs derives from EventArgs, so it can be passed on. Cancel is never set,
            ' so focus always leaves.
            ChangeControlBackColor_Leave(sender, e)
        End Sub

#End Region

    End Class
End Namespace
