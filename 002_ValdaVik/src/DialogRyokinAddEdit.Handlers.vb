' DialogRyokinAddEdit: the Load handler that joins the input boxes' events, and the second discount button.
Partial Public Class DialogRyokinAddEdit

    ''' <summary>
    ''' フォームロード: 入力欄のイベントを設定する
    ''' </summary>
    Private Sub DialogRyokinAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load is the only place shown that calls SetEventHandler, so the input boxes get their
        ' event handlers while the form loads, before the user can type into them.
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' 割引2計算 (割引1計算と同じ切り替えを割引率2に行う)
    ''' </summary>
    Private Sub btn_discount2_Click(sender As Object, e As EventArgs) Handles btn_discount2.Click
        Dim parsed As Integer
        Dim int_discount As Integer

        ' The button's own text holds the entry mode: ap.under_wave means plain entry and ap.slash
        ' means slash entry. Each click flips it, and changeControlColor reads the same text.
        Dim btn As Button = CType(sender, Button)

        If btn.Text = ap.under_wave Then
            btn.Text = ap.slash

            ' checkTextboxEmpty returns True when the box has text, so the default
            ' ap.def_discount1_slash is filled in only when the box is empty.
            If checkTextboxEmpty(tbx_discount2) = False Then tbx_discount2.Text = ap.def_discount1_slash

            ' RoundUpInt strips both markers, rounds up and gives 0 for text that is not a number.
            ' Math.Min then caps the result at 100, so 37.2 becomes 38 and 150 becomes 100.
            int_discount = Math.Min(CInt(RoundUpInt(tbx_discount2.Text)), 100)
            tbx_discount2.Text = NumToStr(int_discount)
            tbx_discount2.Focus()
            changeControlColor(tbx_discount2)
        Else
            btn.Text = ap.under_wave

            ' Only text that parses as an Integer once the slash is removed is reformatted, so
            ' 1500 followed by the slash shows as 1,500. Other text stays as it is and focus does
            ' not move.
            If Integer.TryParse(tbx_discount2.Text.Replace(ap.slash, ""), parsed) Then
                tbx_discount2.Text = MonString(parsed)
                tbx_discount2.Focus()
            End If
            ' This runs after the button text has changed, so the colour follows the new mode.
            changeControlColor(tbx_discount2)
        End If
    End Sub

End Class
