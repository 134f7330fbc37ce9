Namespace Global.W
    Partial Friend Class W

#Region "予防マスタの入力制御 (フォーカス取得)"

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
        Friend Shared Sub TextBoxOnLangEachCharsMAX(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub
        Friend Shared Sub ChangeControlBackColor_Enter_second(sender As Object, e As EventArgs)
            txt_SelectAllEnter(sender, e)
        End Sub

#End Region

#Region "予防マスタの入力制御 (キー入力)"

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
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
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
            If AscW(e.KeyChar) >= &H3041 AndAlso AscW(e.KeyChar) <= &H3096 Then
                e.KeyChar = ChrW(AscW(e.KeyChar) + &H60)
            End If
            If TypeOf sender Is System.Windows.Forms.TextBox Then
                TextBoxByteSizeLimit(sender, e)
            End If
        End Sub

#End Region

#Region "料金番号"

        ''' <summary>
        ''' 料金番号 (5桁) の料金名と金額をラベルに表示する。見つからなければ空のまま。
        ''' </summary>
        Friend Shared Sub SetRyokinLabels(ryokinNo As String, lblName As System.Windows.Forms.Label, lblPrice As System.Windows.Forms.Label)
            lblName.Text = ""
            lblPrice.Text = ""
            If ryokinNo.Length <> 5 OrElse Not IsUnsignedInt(ryokinNo) Then
                Exit Sub
            End If
            Try
                Using da As New System.Data.SqlClient.SqlDataAdapter(SQL_SELECT_ALL & ad.MST_RYOKIN & " WHERE " & ap.bfz() & " = @no", CN_STRING)
                    da.SelectCommand.Parameters.AddWithValue("@no", CInt(ryokinNo))
                    Dim dt As New DataTable
                    da.Fill(dt)
                    If dt.Rows.Count > 0 Then
                        lblName.Text = CStr(dt.Rows(0).Item(ap.ryokin_name()))
                        lblPrice.Text = CStr(dt.Rows(0).Item(ap.ryokin_en()))
                    End If
                End Using
            Catch ex As Exception
            End Try
        End Sub

#End Region

    End Class
End Namespace
