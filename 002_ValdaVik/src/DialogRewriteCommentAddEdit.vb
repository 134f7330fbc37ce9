' Lets the user add or edit one comment row of a DataTable, wrapping the typed text into at most
' line_num lines of char_num * 2 Shift-JIS bytes each. The constructor stores the target table and
' the limits, plus the row when editing. Load picks add or edit mode from whether that row is
' Nothing, and sizes the text box and form from the limits. While typing, the TextChanged handler
' cuts characters off the end until the wrapped text fits the line limit. On OK the text is
' wrapped again and written to the comment column and ten line columns, either in a new row
' appended to the table or in the edited row, and then the dialog returns OK.
Option Strict On
Imports System.Text

Public Class DialogRewriteCommentAddEdit

    Dim print_type_str As String = ""
    ''' <summary>
    ''' Maximum number of wrapped lines the comment may occupy.
    ''' </summary>
    Dim line_num As Integer = 0
    ''' <summary>
    ''' Full-width characters per line; a wrapped line is twice this many bytes wide, so the default
    ''' 26 gives 52 bytes.
    ''' </summary>
    Dim char_num As Integer = 26
    Dim dt As DataTable
    ''' <summary>
    ''' Nothing means add mode; otherwise this row is changed in place when OK is clicked.
    ''' </summary>
    Dim row_edit As DataRow = Nothing

    ''' <summary>
    ''' パラメータによって初期表示を分ける
    ''' </summary>
    Public Sub New(print_type_name As String,
                   line_num As Integer,
                   char_num As Integer,
                   dt As DataTable,
                   Optional row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '値を取得
        print_type_str = print_type_name
        Me.line_num = line_num
        Me.char_num = char_num
        Me.dt = dt
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogRewriteCommentAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

        '表示
        lbl_print_type.Text = "" + print_type_str
        lbl_line_num.Text = "" + CStr(line_num) + "行"
        lbl_char_num.Text = String.Format("1行に{0}文字の場合、最大 {1} 文字", char_num, char_num * 2)

        ' Add mode starts with an empty box, while edit mode loads the row's stored comment text.
        If row_edit Is Nothing Then
            'No.9-4対応 
            Me.Text = "コメント追加"
            btn_ok.Text = "追加"
            tbx_comment.Text = ""
        Else
            'No.9-4対応 
            Me.Text = "コメント編集"
            btn_ok.Text = "保存"
            tbx_comment.Text = CStr(row_edit.Item(dbSTR_REWRITE_COMMENT))
        End If

        AddHandler tbx_comment.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_comment.Leave, AddressOf ChangeControlBackColor_Leave

        ' Opens the input method in Hiragana mode for Japanese entry.
        tbx_comment.ImeMode = ImeMode.Hiragana

        '桁数 * 2 で半角に直して * 7 ピクセル = 入力フォームの幅
        tbx_comment.Width = char_num * 2 * 7 + 12
        ' The designed height suits 10 lines, and each line fewer takes 13 pixels off, so line_num
        ' 3 removes 91 pixels.
        Me.Height = Height - ((10 - line_num) * 13)
    End Sub


    ''' <summary>
    ''' 特定式の保存ボタンイベント
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        '評価式追加の場合
        Dim lines As String() = GetLines()
        If row_edit Is Nothing Then
            ' The new row's sort value is one above the largest existing value, found by sorting
            ' descending, or 1 when the table is empty; with a highest value of 4 the new row gets
            ' 5.
            Dim row_insert As DataRow = dt.NewRow

            'No.15の対応
            row_insert.Item(dbINT_REWRITE_6_SORT) =
                If(dt.Rows.Count = 0, 0, CInt(dt.Select(Nothing, dbINT_REWRITE_6_SORT & " desc")(0).Item(dbINT_REWRITE_6_SORT))) + 1

            row_insert.Item(dbSTR_REWRITE_COMMENT) = tbx_comment.Text
            row_insert.Item(dbSTR_REWRITE_1) = lines(0)
            row_insert.Item(dbSTR_REWRITE_2) = lines(1)
            row_insert.Item(dbSTR_REWRITE_3) = lines(2)
            row_insert.Item(dbSTR_REWRITE_4) = lines(3)
            row_insert.Item(dbSTR_REWRITE_5) = lines(4)
            row_insert.Item(dbSTR_REWRITE_6) = lines(5)
            row_insert.Item(dbSTR_REWRITE_7) = lines(6)
            row_insert.Item(dbSTR_REWRITE_8) = lines(7)
            row_insert.Item(dbSTR_REWRITE_9) = lines(8)
            row_insert.Item(dbSTR_REWRITE_10) = lines(9)
            dt.Rows.Add(row_insert)
        Else
            '評価式編集の場合
            row_edit.Item(dbSTR_REWRITE_COMMENT) = tbx_comment.Text
            row_edit.Item(dbSTR_REWRITE_1) = lines(0)
            row_edit.Item(dbSTR_REWRITE_2) = lines(1)
            row_edit.Item(dbSTR_REWRITE_3) = lines(2)
            row_edit.Item(dbSTR_REWRITE_4) = lines(3)
            row_edit.Item(dbSTR_REWRITE_5) = lines(4)
            row_edit.Item(dbSTR_REWRITE_6) = lines(5)
            row_edit.Item(dbSTR_REWRITE_7) = lines(6)
            row_edit.Item(dbSTR_REWRITE_8) = lines(7)
            row_edit.Item(dbSTR_REWRITE_9) = lines(8)
            row_edit.Item(dbSTR_REWRITE_10) = lines(9)
        End If

        ' Setting DialogResult closes the modal dialog, and the table or row has already been
        ' changed by the time the caller sees OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' 取消ボタンイベント
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Cancel leaves the table and the row untouched.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' No.9-4 コメントをデータベースに保存するために、lines配列に入れる
    ''' </summary>
    Private Function GetLines() As String()

        'No.9-4 処理を移動
        Dim lines(9) As String
        ' Every slot starts as an empty string, so columns beyond the wrapped lines are written as
        ' "" rather than Nothing.
        For i As Integer = 0 To 9
            lines(i) = ""
        Next

        Dim str As String() = Split(tbx_comment.Text, vbCrLf)

        ' Wrapping uses char_num * 2 bytes per line, the same width the TextChanged handler checks
        ' against.
        Dim line_list As List(Of String) = GetLines(tbx_comment.Text, char_num * 2)

        For i As Integer = 0 To line_list.Count - 1
            lines(i) = line_list(i)
        Next
        Return lines
    End Function


    ''' <summary>
    ''' テキストボックスに入力中（将来性 2行に渡るため）
    ''' </summary>
    Private Sub tbx_comment_Enter(sender As Object, e As EventArgs) Handles tbx_comment.Enter
        ' Moves the caret to the end of any existing text on focus.
        tbx_comment.SelectionStart = tbx_comment.Text.Length
    End Sub

    ''' <summary>
    ''' KeyPress
    ''' </summary>
    Private Sub tbx_comment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbx_comment.KeyPress

    End Sub

    ''' <summary>
    ''' テキスト変更（最大行数を超えるような入力をしていた場合、取り消す）
    ''' </summary>
    Private Sub tbx_comment_Change(sender As Object, e As EventArgs) Handles tbx_comment.TextChanged


        '行数が最大の時、それを超える行での入力を行おうとしている場合、行数を超えないようにする。
        If GetLines(tbx_comment.Text, char_num * 2).Count > line_num Then

            ' Characters are removed from the end one at a time until the wrapped count fits, so
            ' the excess is trimmed at the end of the text even if it was typed in the middle.
            Dim tbx As TextBox = CType(sender, TextBox)

            Dim str As String = tbx.Text

            For i As Integer = str.Length - 1 To 0 Step -1

                str = str.Substring(0, str.Length - 1)

                If GetLines(str, char_num * 2).Count <= line_num Then
                    Exit For
                End If

            Next
            Dim cursor As Integer = tbx.SelectionStart

            ' The handler is detached while the trimmed text is assigned, so that assignment does
            ' not fire this handler again.
            RemoveHandler tbx.TextChanged, AddressOf tbx_comment_Change

            tbx.Text = str

            AddHandler tbx.TextChanged, AddressOf tbx_comment_Change

            ' The caret goes back to its old position, or to the end if trimming made the text
            ' shorter than that position.
            If cursor <= tbx.Text.Length Then
                tbx.SelectionStart = cursor
            Else
                tbx.SelectionStart = tbx.Text.Length
            End If


        End If
    End Sub

    ''' <summary>
    ''' 行の分割リストを取得
    ''' </summary>
    Private Function GetLines(str As String, line_char_num As Integer) As List(Of String)
        Dim lines As New List(Of String)

        ' Each CRLF-separated line is wrapped on its own, and an empty line still yields one empty
        ' entry, so empty text counts as one line.
        For Each line As String In Split(str, vbCrLf)
            For Each addline As String In GetLinesByCharNum(line, line_char_num)
                lines.Add(addline)
            Next
        Next

        Return lines
    End Function

    ''' <summary>
    ''' 行の分割リストを取得（文字数に応じて改行する）
    ''' </summary>
    Friend Function GetLinesByCharNum(str As String, line_char_num As Integer) As List(Of String)
        Dim lines As New List(Of String)

        ' Shift-JIS で１行の Byte 数を数える
        Dim bin As Encoding = Encoding.GetEncoding("Shift-JIS")
        ' Shift-JIS encodes half-width characters as one byte and full-width ones as two, so the
        ' byte count measures width in half-width units.
        Dim bytes As Byte() = bin.GetBytes(str)

        ' A line that fits, including an empty one, is returned whole as a single entry.
        If bytes.Length <= line_char_num Then
            lines.Add(str)
        Else

            ' Chunks are taken line_char_num bytes at a time, and the last chunk takes whatever
            ' remains; with width 2, "aあb" (1 + 2 + 1 bytes) would split あ in its first chunk, so
            ' that chunk becomes "a" and i moves back to 1, giving "a", "あ", "b".
            For i As Integer = 0 To bytes.Length - 1 Step line_char_num
                If i + line_char_num >= bytes.Length Then
                    lines.Add(bin.GetString(bytes, i, bytes.Length - i))
                    Exit For
                Else
                    Dim line As String = bin.GetString(bytes, i, line_char_num)

                    ' If the chunk ends inside a two-byte character (it no longer encodes back to
                    ' the same bytes), it is decoded again one byte shorter. Stepping i back by one
                    ' makes that dropped byte start the next chunk.
                    If bin.GetByteCount(line) <> line_char_num OrElse
                        bin.GetBytes(line)(line_char_num - 1) <> bytes(i + line_char_num - 1) Then
                        line = bin.GetString(bytes, i, line_char_num - 1)
                        i = i - 1
                    End If

                    lines.Add(line)
                End If

            Next

        End If

        Return lines

    End Function
End Class
