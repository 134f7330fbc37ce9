Imports System.Text

Namespace Global.W
    Partial Friend Class W

        ''' <summary>
        ''' マスタを更新した後の読み直し (ati と同じ)
        ''' </summary>
        Friend Shared Sub ReLoadTables(tblname As String)
            ati(tblname)
        End Sub

        ''' <summary>
        ''' テキストボックスにフォーカス取得時の全選択を設定する
        ''' </summary>
        Friend Shared Sub ati(c As System.Windows.Forms.TextBox)
            SetEventTxtSelectAll(c)
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub ati(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub ath(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' 文字列のバイト数 (Shift_JIS)
        ''' </summary>
        Friend Shared Function atj(str As String) As Integer
            Return GetLenBByTextBox(str)
        End Function

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub SelectAll(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

        ''' <summary>
        ''' 入力でテキストボックスの MaxLength (Shift_JIS のバイト数) を超える文字は受け付けない
        ''' </summary>
        Friend Shared Sub TextBoxByteSizeLimit(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            Dim rest As String = txt.Text.Remove(txt.SelectionStart, txt.SelectionLength)
            If GetLenBByTextBox(rest & e.KeyChar) > txt.MaxLength Then
                e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' 複数のラベルを点滅させる
        ''' </summary>
        Public Shared Sub BlinkLabel(lbls As List(Of System.Windows.Forms.Label))
            BlinkLabel(lbls.ToArray())
        End Sub

        ''' <summary>
        ''' ファイルを開けるか (他で使用中でないか)
        ''' </summary>
        Friend Shared Function CanOpenFile(path As String) As Boolean
            Try
                Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' エクセルの日付 (シリアル値または日付文字列) を書式の文字列にする。mark を含む値や日付でない値はそのまま返す
        ''' </summary>
        Friend Shared Function FormatExcelToDate(text As String, format As String, mark As String) As String
            If text = "" OrElse (mark <> "" AndAlso text.Contains(mark)) Then
                Return text
            End If
            Dim serial As Double
            If Double.TryParse(text, serial) Then
                Return DateTime.FromOADate(serial).ToString(format)
            End If
            Dim d As DateTime
            If DateTime.TryParse(text, d) Then
                Return d.ToString(format)
            End If
            Return text
        End Function

        ''' <summary>
        ''' 数値として読めるか
        ''' </summary>
        Friend Shared Function IsNumericEx(value As String) As Boolean
            Dim d As Double
            Return Double.TryParse(value, d)
        End Function

        ''' <summary>
        ''' 小数点 (point) を含む数値か
        ''' </summary>
        Friend Shared Function IsNumericEx(value As String, point As String) As Boolean
            Return IsNumericEx(value) AndAlso value.Contains(point)
        End Function

        Friend Shared Function convertStringToDouble(value As String) As Double
            Dim d As Double
            Double.TryParse(value, d)
            Return d
        End Function

        Friend Shared Function convertStringToInteger(value As Object) As Integer
            Return CInt(value)
        End Function

        Friend Shared Function roundDouble(value As Double, mode As MidpointRounding) As Double
            Return Math.Round(value, mode)
        End Function

        ''' <summary>
        ''' 区切り文字より前の部分を返す (区切り文字がなければそのまま)。残りが空なら defaultValue
        ''' </summary>
        Friend Shared Function trimDelimitedWithDefault(text As String, delimiter As String, defaultValue As String) As String
            If text Is Nothing Then
                Return defaultValue
            End If
            If delimiter <> "" AndAlso text.Contains(delimiter) Then
                text = text.Substring(0, text.IndexOf(delimiter))
            End If
            Return If(text = "", defaultValue, text)
        End Function

        ''' <summary>
        ''' キーを離した時、半角カタカナを全角カタカナにする
        ''' </summary>
        Friend Shared Sub InputControlKatakana(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            Dim txt As System.Windows.Forms.TextBox = TryCast(sender, System.Windows.Forms.TextBox)
            If txt Is Nothing OrElse Not txt.Text.Any(Function(c) AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F) Then
                Exit Sub
            End If
            Dim pos As Integer = txt.SelectionStart
            Dim len As Integer = txt.TextLength
            txt.Text = txt.Text.Normalize(System.Text.NormalizationForm.FormKC)
            txt.SelectionStart = Math.Max(0, pos - (len - txt.TextLength))
        End Sub

        ''' <summary>
        ''' 数字 (0～9) と制御文字以外の入力を受け付けない (KeyPress の時のみ)
        ''' </summary>
        Friend Shared Sub InputControlNumericInteger(sender As Object, e As EventArgs)
            Dim kp As System.Windows.Forms.KeyPressEventArgs = TryCast(e, System.Windows.Forms.KeyPressEventArgs)
            If kp Is Nothing Then
                Exit Sub
            End If
            If kp.KeyChar = ControlChars.Cr Then
                txt_KeyPress(sender, kp)
            ElseIf Not Char.IsControl(kp.KeyChar) AndAlso (kp.KeyChar < "0"c OrElse kp.KeyChar > "9"c) Then
                kp.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' 入力中の背景色 (TextBoxTextChangedCheck と同じ)
        ''' </summary>
        Friend Shared Sub ChangeControlBackColor_TextChange(sender As Object, e As EventArgs)
            TextBoxTextChangedCheck(sender, e)
        End Sub

    End Class
End Namespace
