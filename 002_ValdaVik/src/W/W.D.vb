Imports System.Text

Namespace Global.W
    Partial Friend Class W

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
            SetEventTxtSelectAll(CType(sender, System.Windows.Forms.TextBox))
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (クリック)
        ''' </summary>
        Friend Shared Sub SelectAllText(sender As Object, e As EventArgs)
            CType(sender, System.Windows.Forms.TextBox).SelectAll()
        End Sub

        ''' <summary>
        ''' 入力チェック: Enter は TAB にし、シングルクォートは受け付けない
        ''' </summary>
        Friend Shared Sub TextBoxKeyPressCheck(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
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
            ByteSizeLimit(CType(sender, System.Windows.Forms.ComboBox).Text, CType(sender, System.Windows.Forms.ComboBox).SelectionStart,
                          CType(sender, System.Windows.Forms.ComboBox).SelectionLength, 20, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの入力を 10 バイトまでに制限する
        ''' </summary>
        Friend Shared Sub TextSize10(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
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
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            If GetLenBByTextBox(text.Remove(selStart, selLength) & e.KeyChar) > max Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' 数値 (符号・小数点) 以外の文字を取り除く
        ''' </summary>
        Friend Shared Sub NumberLimit(sender As Object, e As EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sb As New StringBuilder
            For Each ch As Char In txt.Text
                If Char.IsDigit(ch) OrElse ch = "."c OrElse (ch = "-"c AndAlso sb.Length = 0) Then
                    sb.Append(ch)
                End If
            Next
            If sb.ToString() <> txt.Text Then
                Dim pos As Integer = Math.Min(txt.SelectionStart, sb.Length)
                txt.Text = sb.ToString()
                txt.SelectionStart = pos
            End If
        End Sub

        ''' <summary>
        ''' テキストボックスの MaxLength を Shift_JIS のバイト数として入力を制限する
        ''' </summary>
        Friend Shared Sub SetTextLimitLength(txt As System.Windows.Forms.TextBox)
            AddHandler txt.KeyPress, AddressOf TextBoxByteSizeLimit
        End Sub

        ''' <summary>
        ''' マスタを更新した後の読み直し (ati と同じ)
        ''' </summary>
        Friend Shared Sub DeleteMstFile(tblname As String)
            ati(tblname)
        End Sub

        ''' <summary>
        ''' マスタを更新した後の読み直し (ati と同じ)
        ''' </summary>
        Friend Shared Sub OverWriteMst(tblname As String)
            ati(tblname)
        End Sub

        ''' <summary>
        ''' 版の区分 (システムのレジストリ値、未設定は空)
        ''' </summary>
        Friend Shared Function GetVersionMode() As String
            Return GetRegValue_System(CStr(ap.VersionMode), "")
        End Function

        ''' <summary>
        ''' データ更新の失敗を知らせる
        ''' </summary>
        Friend Shared Sub EventChangedData(msg As String)
            System.Windows.Forms.MessageBox.Show(msg, CStr(ap.EventChangedDataTitle), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Sub

        ''' <summary>
        ''' DBNull / Nothing を空文字にして文字列で返す
        ''' </summary>
        Friend Shared Function CnvtNullToString(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            End If
            Return CStr(value)
        End Function

        ''' <summary>
        ''' DBNull / Nothing を 0 にして整数で返す
        ''' </summary>
        Friend Shared Function CnvtNullToInteger(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then
                Return 0
            End If
            Return CInt(value)
        End Function

        ''' <summary>
        ''' DBNull / Nothing / 空文字なら True
        ''' </summary>
        Friend Shared Function IsNullOrEmpty(value As Object) As Boolean
            Return value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = ""
        End Function

        ''' <summary>
        ''' 入力を終えた時に背景色を戻す (Validating)
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_Validating_check(sender As Object, e As System.ComponentModel.CancelEventArgs)
            ChangeControlBackColor_Leave(sender, e)
        End Sub

        ''' <summary>
        ''' Enter キーで次のコントロールへ移る
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' フォーカス取得時に日本語入力をオンにする
        ''' </summary>
        Friend Shared Sub ImeControl_Enter(sender As Object, e As EventArgs)
            CType(sender, System.Windows.Forms.Control).ImeMode = System.Windows.Forms.ImeMode.Hiragana
        End Sub

        ''' <summary>
        ''' フォーカス取得時に日本語入力をオンにする (ImeControl_Enter と同じ)
        ''' </summary>
        Friend Shared Sub ChangeControlImeMode(sender As Object, e As EventArgs)
            ImeControl_Enter(sender, e)
        End Sub

        ''' <summary>
        ''' 入力された半角文字を全角にする
        ''' </summary>
        Friend Shared Sub DspChangeHanToZen(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) Then
                e.KeyChar = StrConv(e.KeyChar, VbStrConv.Wide)(0)
            End If
        End Sub

        ''' <summary>
        ''' 選択のみのコンボボックス: 文字は入力させず、Enter は TAB にする
        ''' </summary>
        Friend Shared Sub ZenInhan_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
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
            txt.Text = txt.Text.Replace("'", "")
        End Sub

        ''' <summary>
        ''' テキストボックスを数字 (小数点を含む) だけの入力にする
        ''' </summary>
        Friend Shared Sub TextBoxCheckOnlyDecimal(txt As System.Windows.Forms.TextBox)
            AddHandler txt.KeyPress, AddressOf InputControlNumericReal
        End Sub

    End Class
End Namespace
