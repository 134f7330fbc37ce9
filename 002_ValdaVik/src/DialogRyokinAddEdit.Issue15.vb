Partial Public Class DialogRyokinAddEdit

    ' 割引率2 (スラッシュ入力時の割合)
    Private ext_discount2_ratio As Integer
    ' 割引率2 スラッシュ入力中
    Private ext_discount2_sla As Boolean

    ''' <summary>
    ''' フォームロード: 入力欄のイベントを設定する
    ''' </summary>
    Private Sub DialogRyokinAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' 割引2計算 (割引1計算と同じ切り替えを割引率2に行う)
    ''' </summary>
    Private Sub btn_discount2_Click(sender As Object, e As EventArgs) Handles btn_discount2.Click
        Dim parsed As Integer
        Dim int_discount As Integer

        Dim btn As Button = CType(sender, Button)

        If btn.Text = ap.under_wave Then
            btn.Text = ap.slash
            ext_discount2_sla = True

            If checkTextboxEmpty(tbx_discount2) = False Then tbx_discount2.Text = ap.def_discount1_slash

            int_discount = CInt(RoundUpInt(tbx_discount2.Text))
            Select Case int_discount
                Case Is >= 100
                    ext_discount2_ratio = 100
                Case Else
                    ext_discount2_ratio = int_discount
            End Select

            tbx_discount2.Text = NumToStr(ext_discount2_ratio)
            tbx_discount2.Focus()
            changeControlColor(tbx_discount2)
        Else
            btn.Text = ap.under_wave
            ext_discount2_sla = False

            If Integer.TryParse(tbx_discount2.Text.Replace(ap.slash, ""), parsed) Then
                tbx_discount2.Text = MonString(parsed)
                tbx_discount2.Focus()
            End If
            changeControlColor(tbx_discount2)
        End If
    End Sub

End Class
