''' <summary>
''' Dialog for adding or editing one record with a name, an injection flag, a next-day type and an
''' interval, plus a numeric code that the record carries. The constructor stores the table, the
''' kind name and the row to edit. Load wires the input handlers and picks add or edit mode by
''' whether that row is Nothing; in edit mode it fills the controls from the row. SetNextDayType
''' turns the radio and combo state back into the same codes and intervals that Load reads. The
''' injection checkbox swaps the interval list between two and nine entries, and SetNextDayType and
''' Load both depend on that list layout.
''' </summary>
Public Class DialogPvntFilariaAddEdit

#Region "変数"
    '犬猫種別マスタ
    Private dt_fila As New DataTable
    ''' <summary>
    ''' Kind name shown in lbl_petkind when the form loads.
    ''' </summary>
    Private petkind As String
    ''' <summary>
    ''' Nothing means add mode; otherwise the form loads its values from this row.
    ''' </summary>
    Private row_edit As DataRow = Nothing
    ''' <summary>
    ''' Combo index saved when rbtn_interval is unchecked and restored when it is checked again;
    ''' starts at 0, so the first check selects the first entry.
    ''' </summary>
    Private old_intervals As Integer = 0
#End Region

    '*******************************************************************************
    '   機能:   コンストラクタ
    '   引数:   dt_fila as DataTable,犬猫種別マスタ 
    '           petkind as String,ペットの種類名
    '           row_edit as DataRow,編集レコード(追加時はNothing)
    '   戻り値: なし
    '*******************************************************************************
    Public Sub New(ByVal dt_fila As DataTable, ByVal petkind As String, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '犬猫種別マスタを設定
        Me.dt_fila = dt_fila

        ' Kept in a field because the label is filled in Load, not here.
        Me.petkind = petkind

        '編集レコードの設定
        Me.row_edit = row_edit

        ' Wired here, before Load runs, so the Text assignments in SetComboRyokin during Load also
        ' raise this handler.
        AddHandler tbx_ryokin_no.TextChanged, AddressOf tbx_ryokin_no_TextChanged

    End Sub

    '*******************************************************************************
    '   機能:   フォームロードイベント
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub DialogPvntFilariaAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'ペットの種類名を表示
        lbl_petkind.Text = petkind

        'コントロール初期化
        AddHandler tbx_name.Enter, AddressOf W.ChangeControlBackColor_Enter
        ' Enter gets two handlers, which run in the order they are added.
        AddHandler tbx_name.Enter, AddressOf W.TextBoxEnterEvent
        AddHandler tbx_name.Leave, AddressOf W.ChangeControlBackColor_Leave
        ' The name box and cbx_inject share the same KeyPress filter.
        AddHandler tbx_name.KeyPress, AddressOf W.InputControlKatakana
        AddHandler tbx_name.TextChanged, AddressOf W.TextBoxTextChangedCheck
        ' IME mode is set after the handlers, so it applies from the first time the box gets
        ' focus.
        tbx_name.ImeMode = Windows.Forms.ImeMode.Hiragana


        ' The checkbox gets only the KeyPress filter, with no color or text handlers.
        AddHandler cbx_inject.KeyPress, AddressOf W.InputControlKatakana


        '編集時にフィルタデータを取得
        If row_edit Is Nothing Then
            '追加モードの場合
            Me.Text = Resources.pcm4091.DialogPvntFilariaAddEdit
            ' Add mode leaves every input at its designer default.
            btn_ok.Text = Resources.pcm4091.btn_ok
        Else
            '編集モードの場合
            Me.Text = Resources.pcm4091.DialogPvntFilariaEditToolbox
            ' Edit mode uses a different title and button caption, then loads the row's values.
            btn_ok.Text = Resources.pcm4091.btn_alter

            'フィルタ名
            tbx_name.Text = CStr(row_edit(Resources.pcm4091.injhdr_dagname))
            '注射か否か
            cbx_inject.Checked = CBool(row_edit(Resources.pcm4091.injhdr_injectflg))
            ' When the assignment above changes the check state, it raises
            ' cbx_inject_CheckedChanged, which checks rbtn_interval and rebuilds the combo as the
            ' two-entry list. The index chosen below therefore selects from that list.
            If cbx_inject.Checked Then
                '注射の場合
                Dim len As Integer = CInt(row_edit(Resources.pcm4091.injhdr_intervals))
                ' Inverse of SetNextDayType: stored 6 selects index 0 (item6), and any other
                ' value, normally 12, selects index 1.
                If len = 6 Then
                    cbbx_interval.SelectedIndex = 0
                Else
                    cbbx_interval.SelectedIndex = 1
                End If
            Else
                '注射でない場合
                Dim next_day_type As Integer = CInt(row_edit(Resources.pcm4091.injhdr_nextday_type))
                ' Codes 0 to 3 match what SetNextDayType writes; any other value leaves the radio
                ' buttons at their defaults.
                Select Case next_day_type
                    Case 0
                        rbtn_select.Checked = True
                    Case 1
                        rbtn_recommed.Checked = True
                    Case 2
                        rbtn_appoint.Checked = True
                    Case 3
                        rbtn_interval.Checked = True
                        Dim day_len As Integer = CInt(row_edit(Resources.pcm4091.injhdr_intervals))
                        Dim index As Integer

                        ' Inverse of the nine-entry mapping: a stored 3 gives index 2, and a
                        ' stored 12 gives index 8, the last entry. Checking rbtn_interval above
                        ' has already enabled the combo.
                        If day_len = 12 Then
                            index = 8
                        Else
                            index = day_len - 1
                        End If

                        cbbx_interval.SelectedIndex = index
                End Select
            End If
        End If

        'リョーキン商品情報を設定
        SetComboRyokin()


    End Sub

    '*******************************************************************************
    '   機能:   OKボタンイベント
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        '入力文字列よりフィルタコード変換
        GetFilagCode()

    End Sub

    '*******************************************************************************
    '   機能:   キャンセルボタンイベント
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        '「終了」を返して閉じる
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    '*******************************************************************************
    '   機能:   インターバルラジオボタン動作
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub rdoBtnInterval_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_interval.CheckedChanged

        'ラジオボタンの状態変数更
        cbbx_interval.Enabled = rbtn_interval.Checked

        ' Restores the last selection on re-check, so toggling between radios does not lose the
        ' chosen interval.
        If rbtn_interval.Checked Then
            cbbx_interval.SelectedIndex = old_intervals
        Else
            ' Saves the index before clearing it; -1 leaves the combo blank while it is disabled.
            old_intervals = cbbx_interval.SelectedIndex
            cbbx_interval.SelectedIndex = -1
        End If

    End Sub

    '*******************************************************************************
    '   機能:   次回予約ラジオボタン動作
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub rdoBtnSelRecAppoint_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_appoint.CheckedChanged

        'ラジオボタンの状態変数更
        lbl_appoint_msg.Visible = rbtn_appoint.Checked

    End Sub

    '*******************************************************************************
    '   機能:   次回日付種別とインターバルをレコードに設定
    '   引数:   row as DataRow,設定対象レコード
    '   戻り値: なし
    '*******************************************************************************
    Private Sub SetNextDayType(ByVal row As DataRow)

        ' Only the first checked button in this order is used; if none is checked, the row is left
        ' unchanged.
        If rbtn_select.Checked Then
            row(Resources.pcm4091.injhdr_nextday_type) = 0
            row(Resources.pcm4091.injhdr_intervals) = -1
        ElseIf rbtn_recommed.Checked Then
            row(Resources.pcm4091.injhdr_nextday_type) = 1
            row(Resources.pcm4091.injhdr_intervals) = -1
        ElseIf rbtn_appoint.Checked Then
            row(Resources.pcm4091.injhdr_nextday_type) = 2
            row(Resources.pcm4091.injhdr_intervals) = -1
        ElseIf rbtn_interval.Checked Then
            row(Resources.pcm4091.injhdr_nextday_type) = 3

            ' Injection records use the two-entry list, so the interval is either 6 or 12.
            If cbx_inject.Checked Then
                'インターバル

                If cbbx_interval.Text = Resources.pcm4091.item6 Then
                    ' Compares by display text: item6 gives 6, and any other text, including an
                    ' empty one, gives 12.
                    row(Resources.pcm4091.injhdr_intervals) = 6
                Else
                    row(Resources.pcm4091.injhdr_intervals) = 12
                End If

            Else
                '周期
                If cbbx_interval.SelectedIndex >= 0 And cbbx_interval.SelectedIndex <= 7 Then
                    ' Indexes 0 to 7 map to 1 to 8; for example, index 4 stores 5.
                    row(Resources.pcm4091.injhdr_intervals) = cbbx_interval.SelectedIndex + 1
                ElseIf cbbx_interval.SelectedIndex = 8 Then
                    ' The ninth entry stores 12, not 9.
                    row(Resources.pcm4091.injhdr_intervals) = 12
                Else
                    ' No selection (-1) falls back to 1.
                    row(Resources.pcm4091.injhdr_intervals) = 1
                End If

            End If
        End If
    End Sub

    '*******************************************************************************
    '   機能:   注射チェックイベント
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as EventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub cbx_inject_CheckedChanged(sender As Object, e As EventArgs) Handles cbx_inject.CheckedChanged

        ' Injection forces interval mode and locks the other next-day options.
        If cbx_inject.Checked Then
            'インターバルを選択
            rbtn_interval.Checked = True

            '選択、推奨、次回予約使用不可 
            rbtn_select.Enabled = False
            ' Disabling the radios keeps the interval choice, because rbtn_interval was checked
            ' first.
            rbtn_recommed.Enabled = False
            rbtn_appoint.Enabled = False

            'インターバル更新
            cbbx_interval.SuspendLayout()
            cbbx_interval.Items.Clear()
            ' Two entries only: item6 and cbbx_interval8, which SetNextDayType stores as 6 and 12.
            cbbx_interval.Items.AddRange(New Object() {Resources.pcm4091.item6, Resources.pcm4091.cbbx_interval8})
            ' Defaults to the second entry, so a new injection record gets 12 unless the user
            ' changes it.
            cbbx_interval.SelectedIndex = 1
            cbbx_interval.ResumeLayout()

        Else
            '選択、推奨、次回予約使用可
            rbtn_select.Enabled = True
            ' Re-enables the options that injection mode locked.
            rbtn_recommed.Enabled = True
            rbtn_appoint.Enabled = True


            'インターバル更新
            cbbx_interval.SuspendLayout()
            ' Text is captured before Clear so the selection can be carried into the new list.
            Dim selected_str As String = cbbx_interval.Text
            cbbx_interval.Items.Clear()
            cbbx_interval.Items.AddRange(New Object() {Resources.pcm4091.item1, Resources.pcm4091.item2, Resources.pcm4091.item3, Resources.pcm4091.item4, Resources.pcm4091.item5, Resources.pcm4091.item6, Resources.pcm4091.item7, Resources.pcm4091.item8, Resources.pcm4091.cbbx_interval8})
            ' Restores by matching text; item6 becomes index 5 and cbbx_interval8 index 8, and
            ' text missing from the new list gives -1 (no selection).
            cbbx_interval.SelectedIndex = cbbx_interval.Items.IndexOf(selected_str)
            cbbx_interval.ResumeLayout()

        End If

    End Sub

#Region "コントロール設定"
    '*******************************************************************************
    '   機能:   リョーキン商品コンボボックス設定
    '   引数:   なし
    '   戻り値: なし
    '*******************************************************************************
    Private Sub SetComboRyokin()

        'リョーキン商品番号初期化
        tbx_ryokin_no.Text = ""
        'テキストボックスにフォーカス取得時
        AddHandler tbx_ryokin_no.Enter, AddressOf W.ChangeControlBackColor_Enter
        'テキストボックスからフォーカス喪失時
        AddHandler tbx_ryokin_no.Leave, AddressOf W.ChangeControlBackColor_Leave
        'テキストボックスに入力時
        AddHandler tbx_ryokin_no.KeyPress, AddressOf W.InputControlNumeric
        ' IME is turned off because this box takes only numeric input.
        tbx_ryokin_no.ImeMode = Windows.Forms.ImeMode.Disable

        If Not row_edit Is Nothing Then
            ' A stored code is shown only if it is numeric; otherwise the box stays empty.
            If IsNumeric(row_edit(Resources.pcm4091.injhdr_rcode)) Then
                tbx_ryokin_no.Text = CStr(row_edit(Resources.pcm4091.injhdr_rcode))
            End If
        End If


    End Sub

    '*******************************************************************************
    '   機能:   リョーキン商品名称と価格初期化
    '   引数:   なし
    '   戻り値: なし
    '*******************************************************************************
    Private Sub InitRyokin()
        '初期化
        lbl_ryokin_name.Text = ""
        ' Clears both labels so no earlier name or price is left showing.
        lbl_ryokin_price.Text = ""
    End Sub

    '*******************************************************************************
    '   機能:   エンターキーイベント発生
    '   引数:   sender as Object,イベント発生オブジェクト
    '           e as KeyPressEventArgs,イベントオブジェクト
    '   戻り値: なし
    '*******************************************************************************
    Private Sub KeyPressEnter(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles _
        cbbx_interval.KeyPress, _
        rbtn_interval.KeyPress, _
        rbtn_appoint.KeyPress, _
        rbtn_recommed.KeyPress, _
        rbtn_select.KeyPress

        'エンターキー押下時
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Marks the Enter key as handled so the focused control does not process it, then
            ' moves focus to the code box as the next input.
            e.Handled = True
            tbx_ryokin_no.Focus()
        End If

    End Sub
#End Region


End Class
