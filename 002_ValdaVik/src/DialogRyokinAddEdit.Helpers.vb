Partial Public Class DialogRyokinAddEdit

    ' 選択中の行の診療行為コード (-1 は新規追加)
    Private ext_cur_row_no As Integer = -1
    ' 診療行為コード下位の最小値
    Private ext_ryokin_no_suff As Integer
    ' 診療行為コードの頭 (カテゴリ)
    Private ext_subcategory As String = ""
    ' 割引率1 (スラッシュ入力時の割合)
    Private ext_discount1_ratio As Integer
    ' 割引率1 スラッシュ入力中
    Private ext_discount1_sla As Boolean
    ' マウスでフォーカスした (クリック時にも処理する)
    Private ext_mouseClickflg As Boolean
    ' 禁忌マスタ
    Private dt_master As New DataTable

    ''' <summary>コンポーネント一覧 (components)</summary>
    Friend ReadOnly Property amx As System.ComponentModel.IContainer
        Get
            Return components
        End Get
    End Property

    ''' <summary>登録・編集した料金の番号</summary>
    Friend ReadOnly Property ana As Integer
        Get
            Return m_ryokin_no
        End Get
    End Property

    ''' <summary>保険にチェックがあれば課税も必要 (validate_ と同じ)</summary>
    Private Function checkComboBoxInsurer() As Boolean
        ' This returns whatever validate_ returns; no insurer check of its own is made here.
        Return validate_()
    End Function

    ''' <summary>空文字・Nothing を "0" にする</summary>
    Private Shared Function NZ0(ByVal value As String) As String
        ' Nothing and "" both become "0". Whitespace or any other text is returned unchanged.
        Return If(String.IsNullOrEmpty(value), "0", value)
    End Function

    ''' <summary>金額表示 ("1,234") を数値にする</summary>
    Private Shared Function moni2Num(ByVal value As String) As Decimal
        Dim d As Decimal
        ' The TryParse result is ignored, so text that still fails after commas, backslashes and
        ' full-width yen signs are removed gives 0. For example, ￥1,234 gives 1234 and abc gives
        ' 0.
        Decimal.TryParse(value.Replace(",", "").Replace("\", "").Replace("￥", ""), d)
        Return d
    End Function

    ''' <summary>数値を金額表示 ("1,234") にする</summary>
    Private Shared Function num2Moni(ByVal value As Decimal) As String
        ' #,0 groups thousands with the culture's separator and shows no decimals, so 1234 becomes
        ' 1,234.
        Return Format(value, "#,0")
    End Function

    ''' <summary>数値を金額表示 ("1,234") にする</summary>
    Private Shared Function MonString(ByVal value As Integer) As String
        ' This is the Integer counterpart of num2Moni. A negative value keeps its minus sign, so
        ' -1234 becomes -1,234.
        Return Format(value, "#,0")
    End Function

    ''' <summary>数値を文字列にする</summary>
    Private Shared Function NumToStr(ByVal value As Integer) As String
        Return CStr(value)
    End Function

    ''' <summary>記号を除いた数値を切り上げる (数値でなければ 0)</summary>
    Private Shared Function RoundUpInt(ByVal value As String) As Integer
        Dim d As Double
        ' Both markers are removed before parsing, and anything still not a number gives 0.
        ' Ceiling rounds toward positive infinity, so 12.1 gives 13 and -1.5 gives -1.
        If Double.TryParse(value.Replace(ap.slash, "").Replace(ap.round_fraction, ""), d) Then
            Return CInt(Math.Ceiling(d))
        End If
        Return 0
    End Function

    ''' <summary>入力があれば True</summary>
    Private Shared Function checkTextboxEmpty(ByVal tb As TextBox) As Boolean
        ' Despite its name, this returns True when the box has text. btn_discount2_Click relies on
        ' False meaning empty.
        Return tb.Text <> ""
    End Function

    ''' <summary>割引率の入力方法 (スラッシュ・通常) を文字色で示す</summary>
    Private Sub changeControlColor(ByVal tb As TextBox)
        ' Any box other than tbx_discount2 is paired with btn_discount1.
        Dim btn As Button = If(tb Is tbx_discount2, btn_discount2, btn_discount1)
        ' Blue marks slash entry and is decided only by the paired button's text, not by the box
        ' contents.
        tb.ForeColor = If(btn.Text = ap.slash, Color.Blue, SystemColors.WindowText)
    End Sub

    ''' <summary>メッセージを表示してテキストボックスを選択し直す</summary>
    Private Sub setMsgAndBlink(ByVal tb As TextBox, ByVal msg As String)
        ' The notice is shown with this form as owner. Focus and SelectAll then follow, so the
        ' user can type straight over the rejected value.
        ShowNotice(msg, Me)
        tb.Focus()
        tb.SelectAll()
    End Sub

    Private Shared Sub setTextboxMaxLength(ByVal tb As TextBox, ByVal length As Integer)
        tb.MaxLength = length
    End Sub

    ''' <summary>テキストボックスの内容を全選択する</summary>
    Private Shared Sub restoreStringToTextbox(ByVal tb As TextBox)
        ' Despite its name, this only selects the existing text and writes nothing back.
        tb.SelectAll()
    End Sub

    ''' <summary>フォーカス喪失時に金額表示 ("1,234") にする</summary>
    Private Sub SetTruncatedValueToTextbox(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        ' Decimal.Truncate drops the fraction toward zero before formatting, so 1234.9 shows as
        ' 1,234 and -5.7 as -5. Text that is not numeric is left untouched.
        If IsNumeric(tb.Text) Then
            tb.Text = num2Moni(Decimal.Truncate(CDec(tb.Text)))
        End If
    End Sub

    ''' <summary>フォーカス喪失時、スラッシュ入力中の割引率には記号を付ける</summary>
    Private Sub tbx_discount_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        ' The same pairing as changeControlColor, so each box reads its own mode button.
        Dim btn As Button = If(tb Is tbx_discount2, btn_discount2, btn_discount1)
        If IsNumeric(tb.Text) Then
            ' CStr(CDec(...)) normalises the number, so 05 becomes 5. The slash marker is appended
            ' only while the paired button shows ap.slash.
            tb.Text = CStr(CDec(tb.Text)) & If(btn.Text = ap.slash, ap.slash, "")
        End If
        ' The colour is refreshed even when the text is not numeric and was left unchanged.
        changeControlColor(tb)
    End Sub

End Class
