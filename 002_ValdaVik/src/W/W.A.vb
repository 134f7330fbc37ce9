Imports System.Text

Namespace Global.W
    Partial Friend Class W

#Region "テキストボックス (フォーカス取得)"

        ''' <summary>
        ''' テキストボックスの全選択 (フォーカス取得)
        ''' </summary>
        Friend Shared Sub AllTextSelect(sender As Object, e As EventArgs)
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

        Friend Shared Sub Control_Enter(sender As Object, e As EventArgs)
            ChangeControlBackColor_Enter(sender, e)
        End Sub
        Friend Shared Sub ChangeControl_Leave(sender As Object, e As EventArgs)
            ChangeControlBackColor_Leave(sender, e)
        End Sub

#End Region

#Region "テキストボックス (キー入力)"

        Friend Shared Sub ImeModeKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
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
            InputControlNumeric(sender, e)
        End Sub

        ''' <summary>
        ''' Enterキーが押されたらTABにする
        ''' </summary>
        Friend Shared Sub InputControlEnterKey(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            txt_KeyPress(sender, e)
        End Sub
        Friend Shared Sub InputControlEnterKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            txt_KeyDown(sender, e)
        End Sub

        ''' <summary>
        ''' メッセージを表示する (音を鳴らさない: アイコンなしの MessageBox)
        ''' </summary>
        Friend Shared Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Friend Shared Function 不發出聲音作業完成並顯示要顯示的訊息視窗(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Friend Shared Sub EnterToTab_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            txt_KeyDown(sender, e)
        End Sub

#End Region

#Region "テキストボックス (全角・半角)"

        Friend Shared Sub TextBox_TextChanged(sender As Object, e As EventArgs)
            TextBoxTextChangedCheck(sender, e)
        End Sub

        ''' <summary>
        ''' 全角英数記号を半角にする
        ''' </summary>
        Friend Shared Sub ExchangeZenToHan(sender As Object, e As EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sb As New StringBuilder(txt.Text.Length)
            For Each c As Char In txt.Text
                If c >= ChrW(&HFF01) AndAlso c <= ChrW(&HFF5E) Then
                    sb.Append(ChrW(AscW(c) - &HFEE0))
                ElseIf c = ChrW(&H3000) Then
                    sb.Append(" "c)
                Else
                    sb.Append(c)
                End If
            Next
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
                If c >= ChrW(&H21) AndAlso c <= ChrW(&H7E) Then
                    sb.Append(ChrW(AscW(c) + &HFEE0))
                ElseIf c = " "c Then
                    sb.Append(ChrW(&H3000))
                Else
                    sb.Append(c)
                End If
            Next
            txt.Text = sb.ToString()
        End Sub

#End Region

        ''' <summary>
        ''' マスタ更新後の再読込 (ati と同じ)
        ''' </summary>
        Friend Shared Sub Refreshad(tblname As String)
            ati(tblname)
        End Sub

        ''' <summary>
        ''' 一覧から消えた行を削除するSQL: DELETE FROM 表 WHERE 列 IN (@del0, @del1 ...)。IDのリストが空なら空文字
        ''' </summary>
        Public Shared Function DeleteByIdsSql(cmd As SqlClient.SqlCommand, table As String, idColumn As String, ids As List(Of Integer)) As String
            cmd.Parameters.Clear()
            If ids.Count = 0 Then Return ""
            Dim names As New List(Of String)
            For i As Integer = 0 To ids.Count - 1
                names.Add("@del" & i)
                cmd.Parameters.AddWithValue("@del" & i, ids(i))
            Next
            Return "DELETE FROM " & table & " WHERE " & idColumn & " IN (" & String.Join(",", names) & ");"
        End Function

    End Class
End Namespace
