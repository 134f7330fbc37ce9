' A modal dialog for editing one vaccination-record DataRow in place. The constructor stores the
' row, Load copies its score, result, treatment text and color into the controls, and the edit
' button writes result, color and comment back into that same row before closing with OK. The
' comment box is held to three display rows of at most 50 bytes each: every text change re-splits
' the text by line feed and then by byte count, and trims characters from the end until the row
' count fits.
Imports System.Text

Public Class DialogPvntVacChkEdit

    ''' <summary>備考①の上限行</summary>
    Private ReadOnly _CommentRowsMax As Integer = 3

    ''' <summary>備考①の１行あたりの上限バイト数</summary>
    Private ReadOnly _CommentOneRowsBytesMax As Integer = 50

    ''' <summary>編集対象のデータ行</summary>
    Private _afterEditDr As DataRow = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="row">予防接種記録</param>
    Public Sub New(ByVal row As DataRow)
        Me.InitializeComponent()
        ' The caller's row is kept by reference, so edits made in btn_edit_Click show up in the
        ' caller's row without a copy. Cancel leaves it untouched.
        Me._afterEditDr = row
    End Sub

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DialogPvntVacChkEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

        'コントロールのスタイル設定
        AddHandler Me.tbx_result.Enter, AddressOf W.ChangeControlBackColor_Enter
        ' Two Enter handlers are attached to the same event. They run in the order they were
        ' added.
        AddHandler Me.tbx_result.Enter, AddressOf W.ChangeControlBackColor_Enter_second
        AddHandler Me.tbx_result.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler Me.tbx_result.KeyPress, AddressOf W.ChangeControlBackColor_KeyPress_HanksuAlpah
        AddHandler Me.tbx_result.TextChanged, AddressOf W.TextBoxTextChangedCheck
        Me.tbx_result.ImeMode = ImeMode.Hiragana

        AddHandler Me.tbx_comment.Enter, AddressOf W.ChangeControlBackColor_Enter
        AddHandler Me.tbx_comment.Enter, AddressOf W.ChangeControlBackColor_Enter_second
        AddHandler Me.tbx_comment.Leave, AddressOf W.ChangeControlBackColor_Leave
        AddHandler Me.tbx_comment.TextChanged, AddressOf W.TextBoxTextChangedCheck
        Me.tbx_comment.ImeMode = ImeMode.Hiragana

        ' スコア
        Me.lbl_score.Text = CStr(Me._afterEditDr(ap.yboScor))

        ' 結果
        Me.tbx_result.Text = CStr(Me._afterEditDr(ap.yboRslt))

        ' 処置内容
        Me.tbx_comment.Text = CStr(Me._afterEditDr(ap.yboDiag))

        '色設定処理
        Select Case CInt(Me._afterEditDr(ap.yboColr))
            ' The color value is stored as an integer and compared against the Evaluation members.
            ' Any value that matches none of them falls to Case Else and shows as "none".
            Case Evaluation.None
                Me.rbtn_color_none.Checked = True
            Case Evaluation.Red
                Me.rbtn_color_red.Checked = True
            Case Evaluation.Yellow
                Me.rbtn_color_yellow.Checked = True
            Case Evaluation.Blue
                Me.rbtn_color_blue.Checked = True
            Case Else
                Me.rbtn_color_none.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' 報告処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_edit_Click(sender As Object, e As EventArgs) Handles btn_edit.Click

        ' 結果
        Me._afterEditDr(ap.yboRslt) = Me.tbx_result.Text

        '色設定処理
        If Me.rbtn_color_none.Checked Then
            Me._afterEditDr(ap.yboColr) = Evaluation.None

        ElseIf Me.rbtn_color_red.Checked Then
            Me._afterEditDr(ap.yboColr) = Evaluation.Red

        ElseIf Me.rbtn_color_yellow.Checked Then
            Me._afterEditDr(ap.yboColr) = Evaluation.Yellow

        ElseIf Me.rbtn_color_blue.Checked Then
            Me._afterEditDr(ap.yboColr) = Evaluation.Blue

        Else
            Me._afterEditDr(ap.yboColr) = Evaluation.None
        End If

        ' コメント
        Me._afterEditDr(ap.yboDiag) = Me.tbx_comment.Text

        ' Setting DialogResult closes a form shown with ShowDialog and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' キャンセルボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' 赤ラジオボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_red_Click(sender As Object, e As EventArgs) Handles pnl_red.Click
        ' The colored panels act as larger click targets for their radio buttons. There is no
        ' panel for "none".
        Me.rbtn_color_red.Checked = True
    End Sub

    ''' <summary>
    ''' 黄色ラジオボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_yellow_Click(sender As Object, e As EventArgs) Handles pnl_yellow.Click
        Me.rbtn_color_yellow.Checked = True
    End Sub

    ''' <summary>
    ''' 青ラジオボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub pnl_blue_Click(sender As Object, e As EventArgs) Handles pnl_blue.Click
        Me.rbtn_color_blue.Checked = True
    End Sub

    ''' <summary>
    ''' テキストボックスキー押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub tbx_comment_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbx_comment.KeyPress
    End Sub

    ''' <summary>
    ''' テキストボックス文字入力制限処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Shadows Sub tbx_comment_TextChanged(sender As Object, e As EventArgs) Handles tbx_comment.TextChanged
        '入力が上限行を超える場合、上限行以内に制限
        If Me.SplitTextboxDataByByte(Me.tbx_comment.Text, Me._CommentOneRowsBytesMax).Count > Me._CommentRowsMax Then
            ' Reached only when the split yields more than 3 rows, for example text that needs 4
            ' chunks of 50 bytes.
            Dim sndr As TextBox = CType(sender, TextBox)
            Dim input_text = sndr.Text

            ' Drops one character from the end per pass and stops at the first length that fits.
            ' The loop runs at most Length times, so it also ends on an empty string.
            For i As Integer = input_text.Length - 1 To 0 Step -1
                input_text = input_text.Substring(0, input_text.Length - 1)
                If Me.SplitTextboxDataByByte(input_text, Me._CommentOneRowsBytesMax).Count <= Me._CommentRowsMax Then
                    Exit For
                End If
            Next
            ' The caret is read before Text is replaced, because the assignment moves it.
            Dim cp As Integer = sndr.SelectionStart
            ' Detached so that assigning Text does not re-enter this check recursively, then
            ' reattached at once.
            RemoveHandler sndr.TextChanged, AddressOf tbx_comment_TextChanged
            sndr.Text = input_text
            AddHandler sndr.TextChanged, AddressOf tbx_comment_TextChanged
            ' The caret is clamped to the new length, since the old position may lie past the
            ' trimmed text.
            sndr.SelectionStart = If(cp <= sndr.Text.Length, cp, sndr.Text.Length)
        End If

    End Sub

    ''' <summary>
    ''' テキストボックスのデータを１行あたりの文字数で分割し１行づつのリストを返却
    ''' </summary>
    ''' <param name="text">分割したいテキストデータ</param>
    ''' <param name="div_byte">分割文字バイト数</param>
    ''' <returns>分割テキストデータ</returns>
    Private Shadows Function SplitTextboxDataByByte2(ByVal text As String, ByVal div_byte As Integer) As List(Of String)

        ' Always returns at least one entry. Empty text gives 0 bytes, which takes the first
        ' branch and yields one empty row.
        Dim ret_list As New List(Of String)

        ' バイト数を取得するエンコーディング UTF - 8
        Dim sjisEnc As Encoding = Encoding.GetEncoding(ap.UTF8)

        Dim byts() As Byte = sjisEnc.GetBytes(text)

        If byts.Length <= div_byte Then
            ret_list.Add(text)

        Else

            Dim chk_cnt As Integer = 0
            While True

                ' Example with div_byte 50 and 120 bytes: chunks 0–49 and 50–99 are added, then at
                ' 100, 100+50 >= 120, so the last 20 bytes form the third row. At exactly 100
                ' bytes the second pass takes bytes 50–99 here, giving two rows.
                If chk_cnt + div_byte >= byts.Length Then
                    ret_list.Add(sjisEnc.GetString(byts, chk_cnt, byts.Length - chk_cnt))
                    Exit While
                End If

                ' Chunks are cut at fixed byte offsets, not at character boundaries.
                Dim dataline As String = sjisEnc.GetString(byts, chk_cnt, div_byte)

                ' 行端が\で終わった場合は\を入力させないための処理
                If dataline.EndsWith(ap.mentEMR) Then

                    ' The chunk is shortened by one byte, and chk_cnt is pulled back by one so
                    ' that the next chunk starts at the excluded byte. The net advance is div_byte
                    ' − 1.
                    dataline = sjisEnc.GetString(byts, chk_cnt, div_byte - 1)
                    chk_cnt -= 1
                End If

                ret_list.Add(dataline)

                chk_cnt += div_byte

            End While
        End If

        Return ret_list
    End Function

    ''' <summary>
    ''' Row count for the limit check: each line-feed-separated line contributes its own byte-split
    ''' chunks.
    ''' </summary>
    Private Function SplitTextboxDataByByte(ByVal value As String, ByVal bytesizeMax As Integer) As List(Of String)
        '改行コードで文字列分割
        Dim splitedLines As String() = Split(value, vbLf)

        '改行コードで分割した文字列配列を、バイト数指定で再度分割し、１元配列として返す
        Dim linesByBytesize As New List(Of String)
        For Each lineOfValue As String In splitedLines
            '１行あたりの文字列をメソッドでバイト数に応じて分割し、
            'バイト数分割された文字列配列を１次元配列へと変換
            For Each value2 As String In Me.SplitTextboxDataByByte2(lineOfValue, bytesizeMax).ToArray()
                linesByBytesize.Add(value2)
            Next
        Next

        '１次元リストを返却
        Return linesByBytesize
    End Function

End Class
