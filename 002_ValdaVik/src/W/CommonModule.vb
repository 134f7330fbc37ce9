' Shared helpers for the application's Windows Forms screens. Most are event handlers that callers
' attach with AddHandler to TextBox, ComboBox and NumericUpDown controls: focus colouring,
' keystroke filters that turn Enter into Tab, select-all on entry, and Shift_JIS byte-length
' limits. The rest are utilities for C1FlexGrid styling and row selection, registry and SQL Server
' reads for license data, product type and schema columns, logo byte reordering, image loading,
' gradient button images and notice display. Handlers that rewrite Text detach themselves before
' the assignment and reattach afterwards so they don't re-enter. Byte limits count each
' double-byte character as two Shift_JIS bytes, and GetLeftBString with IsCutInsideZenkaku keeps a
' cut from splitting one.
Imports ValdaVik
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Imports C1.Win.C1FlexGrid

Imports Microsoft.Win32

Imports Peaks.Common64


Namespace Global.W
    Partial Friend Class CommonModule

#Region "変数"
        ''' <summary>
        ''' The single notice window opened by ShowNotice. EraseNotice closes, disposes and clears
        ''' it, so each ShowNotice call replaces any notice still on screen instead of stacking a
        ''' second one.
        ''' </summary>
        Public Shared WithEvents frm_notice As FormNotice

        ''' <summary>
        ''' Text of a money box as it was on entry, captured by txt_EnterMoneyTextBox before commas
        ''' are stripped. There is one shared slot, so entering a second money box overwrites the
        ''' value saved for the first.
        ''' </summary>
        Private Shared money_text_before As String

        ''' <summary>
        ''' Win32 HideCaret from user32. TextBoxHideCaret calls it with a TextBox handle so a
        ''' read-only box shows no caret after a click.
        ''' </summary>
        Private Declare Function HideCaret Lib "user32.dll" (hWnd As IntPtr) As Boolean

        ''' <summary>
        ''' Set by txt_SelectAllEnter and consumed by the next txt_SelectAllMouseDown. One flag is
        ''' shared by every text box wired through SetEventTxtSelectAll.
        ''' </summary>
        Private Shared flg_select_all As Boolean = False
        ''' <summary>
        ''' Same Enter-then-MouseDown handshake as flg_select_all, kept separate for money boxes so
        ''' the two kinds of wiring don't clear each other's pending state.
        ''' </summary>
        Private Shared flg_money_select_all As Boolean = False
#End Region

#Region "テキスト入力用関数"

        ''' <summary>
        ''' TextBox、ComboBox、NumericUpDownにフォーカスが来た時に背景色を変更する
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub ChangeControlBackColor_Enter(sender As Object, e As System.EventArgs)
            Dim clr As Color = Color.LemonChiffon

            ' Select Case True runs the first Case whose TypeOf test succeeds, so controls derived
            ' from these types are handled too. Any other sender falls through and is left
            ' unchanged.
            Select Case True
                Case TypeOf sender Is System.Windows.Forms.TextBox
                    Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
                    'フォーカスが来たら、背景色を変える
                    txt.BackColor = clr

                Case TypeOf sender Is System.Windows.Forms.ComboBox
                    Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
                    'フォーカスが来たら、背景色を変える
                    cmb.BackColor = clr

                Case TypeOf sender Is System.Windows.Forms.NumericUpDown
                    Dim nud As System.Windows.Forms.NumericUpDown = CType(sender, System.Windows.Forms.NumericUpDown)
                    'フォーカスが来たら、背景色を変える
                    nud.BackColor = clr

            End Select

        End Sub

        ''' <summary>
        ''' TextBox、ComboBox、NumericUpDownからフォーカスが外れたときに背景色を戻す
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub ChangeControlBackColor_Leave(sender As Object, e As System.EventArgs)
            ' SystemColors.Window is set whatever colour the control had before focus, so a custom
            ' BackColor is replaced after the first Enter/Leave cycle.
            Dim clr As Color = SystemColors.Window

            Select Case True
                Case TypeOf sender Is System.Windows.Forms.TextBox
                    Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
                    'フォーカスが外れたら、背景色を戻す
                    txt.BackColor = clr

                Case TypeOf sender Is System.Windows.Forms.ComboBox
                    Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
                    'フォーカスが外れたら、背景色を戻す
                    cmb.BackColor = clr

                Case TypeOf sender Is System.Windows.Forms.NumericUpDown
                    Dim nud As System.Windows.Forms.NumericUpDown = CType(sender, System.Windows.Forms.NumericUpDown)
                    'フォーカスが外れたら、背景色を戻す
                    nud.BackColor = clr
            End Select

        End Sub

        ''' <summary>
        ''' TextBox、ComboBoxにフォーカスが来た時にカーソルを最後に移動する
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Friend Shared Sub MoveCaretToEnd_Enter(sender As Object, e As System.EventArgs)
            ' Setting SelectionStart to Text.Length puts the caret after the last character. Only
            ' the TextBox branch also calls ScrollToCaret, so a long value shows its end; ComboBox
            ' has no ScrollToCaret.
            Select Case True
                Case TypeOf sender Is System.Windows.Forms.TextBox
                    Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

                    '最後に移動
                    txt.SelectionStart = txt.Text.Length
                    txt.ScrollToCaret()

                Case TypeOf sender Is System.Windows.Forms.ComboBox
                    Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)

                    '最後に移動
                    cmb.SelectionStart = cmb.Text.Length

            End Select

        End Sub

        ''' <summary>
        ''' フォーカスが来た時に末尾の2文字を選択する
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Friend Shared Sub txt_Enter(sender As Object, e As EventArgs)
            ' Only the last two characters are selected, and only when the box is exactly full at
            ' one of two MaxLength settings. With MaxLength 10 and ten characters, positions 8–9
            ' are highlighted; with MaxLength 7 and seven characters, positions 5–6. Any other
            ' case leaves the selection as the Enter event found it, and a non-TextBox sender
            ' makes the cast throw.
            Dim txt As TextBox = CType(sender, TextBox)

            If txt.MaxLength = 10 AndAlso txt.Text.Length = 10 Then
                txt.SelectionStart = 8
                txt.SelectionLength = 2

            ElseIf txt.MaxLength = 7 AndAlso txt.Text.Length = 7 Then
                txt.SelectionStart = 5
                txt.SelectionLength = 2

            End If

        End Sub

        ''' <summary>
        ''' 半角数字のみの入力制限を行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>数字とBS以外を消す</remarks>
        Public Shared Sub InputControlNumeric(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                ' Every KeyPress filter below starts this way. The carriage return is swallowed
                ' and a TAB keystroke is queued through SendKeys, so Enter moves focus to the next
                ' control in tab order instead of reaching this one.
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Characters are compared by code, so only ASCII '0' to '9' pass. Full-width digits
            ' and every control character other than backspace, such as those produced by Ctrl+C
            ' or Ctrl+V, are marked Handled and never reach the text. A paste from the context
            ' menu raises no KeyPress and is not filtered here.
            If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
                'キーが数字でない時はイベントをキャンセルする
                'バックスペースは除外する
                If e.KeyChar <> ControlChars.Back Then
                    e.Handled = True
                End If
            End If

        End Sub

        ''' <summary>
        ''' 数字オンリーの入力制限を行う
        ''' 小数可
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>数字、小数点、BS以外を消す</remarks>
        Public Shared Sub InputControlNumericReal(sender As Object, e As KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Same digit test, with '.' also let through. Each keystroke is judged alone, without
            ' looking at the text already in the box.
            If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
                'キーが数字でない時はイベントをキャンセルする
                'バックスペースは除外する
                'ドット（小数点）も除外する
                If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "."c Then
                    e.Handled = True
                End If
            End If

        End Sub

        ''' <summary>
        ''' 数字とスラッシュのみの入力制限を行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>数字とスラッシュとBS以外を消す</remarks>
        Public Shared Sub InputControlNumericAndSlash(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Besides digits and backspace, '/' is the only character accepted.
            If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) Then
                'キーが数字でない時はイベントをキャンセルする
                'バックスペースは除外する
                'スラッシュも除外する
                If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "/"c Then
                    e.Handled = True
                End If

            End If

        End Sub
        ''' <summary>
        ''' 数字とハイフンのみの入力制限を行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>数字とハイフンとBS以外を消す</remarks>
        Public Shared Sub InputControlNumericAndHyphon(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Besides digits and backspace, '-' is the only character accepted.
            If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) Then
                'キーが数字でない時はイベントをキャンセルする
                'バックスペースは除外する
                'ハイフンも除外する
                If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "-"c Then
                    e.Handled = True
                End If

            End If

        End Sub

        ''' <summary>
        ''' 数字とアルファベットのみの入力制限を行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>数字とアルファベットとBS以外を消す</remarks>
        Public Shared Sub InputControlNumericAlphabet(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            ' Letters pass only in the ASCII ranges a–z and A–Z. Accented or full-width letters
            ' fall outside these code ranges and are swallowed.
            If ("0"c > e.KeyChar OrElse e.KeyChar > "9"c) Then
                If e.KeyChar <> ControlChars.Back _
                AndAlso ("a"c > e.KeyChar OrElse e.KeyChar > "z"c) _
                AndAlso ("A"c > e.KeyChar OrElse e.KeyChar > "Z"c) Then
                    'キーが数字、半角アルファベットでない時はイベントをキャンセルする
                    'バックスペースは除外する
                    e.Handled = True
                End If
            End If

        End Sub

        ''' <summary>
        ''' Same filter as InputControlNumericAlphabet, but each accepted key is rewritten through
        ''' e.KeyChar, so an uppercase key inserts its lowercase letter. Digits and backspace pass
        ''' through Char.ToLower unchanged.
        ''' </summary>
        Public Shared Sub InputControlNumericLowerAlphabet(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            If ("0"c > e.KeyChar OrElse e.KeyChar > "9"c) Then
                If e.KeyChar <> ControlChars.Back _
                AndAlso ("a"c > e.KeyChar OrElse e.KeyChar > "z"c) _
                AndAlso ("A"c > e.KeyChar OrElse e.KeyChar > "Z"c) Then
                    'キーが数字、半角アルファベットでない時はイベントをキャンセルする
                    'バックスペースは除外する
                    e.Handled = True
                    ' Exit Sub keeps rejected keys away from the case conversion below.
                    Exit Sub
                End If
            End If

            '小文字に変換する
            e.KeyChar = Char.ToLower(e.KeyChar)

        End Sub
        ''' <summary>
        ''' Upper-case counterpart of InputControlNumericLowerAlphabet: a typed 'a' is inserted as
        ''' 'A', while digits and backspace pass through Char.ToUpper unchanged.
        ''' </summary>
        Public Shared Sub InputControlNumericUpperAlphabet(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

            If ("0"c > e.KeyChar OrElse e.KeyChar > "9"c) Then
                If e.KeyChar <> ControlChars.Back _
                AndAlso ("a"c > e.KeyChar OrElse e.KeyChar > "z"c) _
                AndAlso ("A"c > e.KeyChar OrElse e.KeyChar > "Z"c) Then
                    'キーが数字、半角アルファベットでない時はイベントをキャンセルする
                    'バックスペースは除外する
                    e.Handled = True
                    Exit Sub
                End If
            End If

            '大文字に変換する
            e.KeyChar = Char.ToUpper(e.KeyChar)

        End Sub

        ''' <summary>
        ''' Accepts digits, backspace and '%'. Neither the position nor the count of '%' in the text
        ''' is checked.
        ''' </summary>
        Public Shared Sub InputControlPercentKey(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

            'エンターが押された場合は無効とする
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If


            If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
                'キーが数字でない時はイベントをキャンセルする
                'バックスペースは除外する
                'パーセントも除外する
                If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "%"c Then
                    e.Handled = True
                End If

            End If

        End Sub

        ''' <summary>
        ''' Enterキーイベント
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Friend Shared Sub txt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            Dim c As System.Windows.Forms.Control = CType(sender, System.Windows.Forms.Control)

            If e.KeyCode = Keys.Enter Then
                ' SuppressKeyPress is set along with Handled so the Enter character never reaches
                ' KeyPress or the control. SendKeys then queues a TAB so focus moves on.
                e.Handled = True
                e.SuppressKeyPress = True

                System.Windows.Forms.SendKeys.Send("{TAB}")

            End If

        End Sub

        ''' <summary>
        ''' Enterキーイベント
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Friend Shared Sub txt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
            Dim c As System.Windows.Forms.Control = CType(sender, System.Windows.Forms.Control)

            'エンターキーが押されたらTABにする
            If e.KeyChar = ControlChars.Cr Then
                ' Only the carriage return is acted on; every other key passes through untouched,
                ' so this suits controls that need no character filtering.
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
                Exit Sub
            End If

        End Sub

        ''' <summary>
        ''' CTRL+方向キー の時に選択タブの移動をキャンセルする
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub TabControl_CtrlArrowCancel(sender As Object, e As System.Windows.Forms.KeyEventArgs)
            Dim ctrl As System.Windows.Forms.Control = CType(sender, System.Windows.Forms.Control)

            ' Only Ctrl+Left and Ctrl+Right are marked Handled, and only while the sender itself
            ' holds focus. Other Ctrl combinations pass through.
            If ctrl.Focused AndAlso e.Control AndAlso (e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left) Then
                e.Handled = True
            End If

        End Sub

        ''' <summary>
        ''' CTRL+Tab の時に選択タブの移動をキャンセルする
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub Form_CtrlTabKeyCancel(sender As Object, e As System.Windows.Forms.KeyEventArgs)

            ' OrElse marks the key Handled whenever Control is held, for any key, and also for Tab
            ' pressed alone.
            If e.Control OrElse e.KeyCode = Keys.Tab Then
                e.Handled = True
            End If

        End Sub

        ''' <summary>
        ''' テキストボックスの全選択のイベントを設定する
        ''' </summary>
        ''' <param name="c"></param>
        ''' <remarks></remarks>
        Friend Shared Sub SetEventTxtSelectAll(c As System.Windows.Forms.TextBox)
            ' Both handlers are needed. Enter selects all and raises flg_select_all; a click that
            ' gives the box focus then places the caret and drops that selection, so the following
            ' MouseDown selects all once more and clears the flag. Handlers are added on each
            ' call, so wiring the same box twice attaches them twice.
            AddHandler c.Enter, AddressOf txt_SelectAllEnter
            AddHandler c.MouseDown, AddressOf txt_SelectAllMouseDown
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>フォーカス取得</remarks>
        Private Shared Sub txt_SelectAllEnter(sender As Object, e As EventArgs)
            Dim c As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            c.SelectAll()

            flg_select_all = True
        End Sub

        ''' <summary>
        ''' テキストボックスの全選択
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub txt_SelectAllMouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
            Dim c As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' Only the first mouse press after Enter acts. Once the flag is False, a click keeps
            ' its default caret placement.
            If flg_select_all = True Then
                flg_select_all = False
                c.SelectAll()
            End If
        End Sub

#End Region

#Region "通知"

        ''' <summary>
        ''' Closes any previous notice, then opens a FormNotice at the parent's centre converted to
        ''' screen coordinates, and reactivates the parent so focus stays on the calling form. An
        ''' 800×600 parent passes (400, 300) to PointToScreen; CInt rounds half to even, so a width
        ''' of 801 also gives 400.
        ''' </summary>
        Public Shared Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form)
            EraseNotice()
            frm_notice = New FormNotice(msg, parent.PointToScreen(New Point(CInt(parent.Width / 2), CInt(parent.Height / 2))))
            frm_notice.Show()
            parent.Activate()
        End Sub

        ''' <summary>
        ''' Same steps as the two-argument overload, with the fade-in, fade-out and display times
        ''' forwarded to FormNotice unchanged.
        ''' </summary>
        Public Shared Sub ShowNotice(msg As String, parent As System.Windows.Forms.Form, time_fadein As Integer, time_fadeout As Integer, time_disp As Integer)
            EraseNotice()
            frm_notice = New FormNotice(msg, parent.PointToScreen(New Point(CInt(parent.Width / 2), CInt(parent.Height / 2))), time_fadein, time_fadeout, time_disp)
            frm_notice.Show()
            parent.Activate()
        End Sub

        Public Shared Sub EraseNotice()
            ' With no notice open, nothing happens. Close runs before Dispose, and the field is
            ' then cleared so the next ShowNotice starts fresh.
            If frm_notice IsNot Nothing Then
                frm_notice.Close()
                frm_notice.Dispose()
                frm_notice = Nothing

            End If
        End Sub

#End Region

#Region "年齢"

        Public Shared Function GetAgeAndMonth(birthday_str As String) As String()
            ' Both elements stay empty strings when the birthday text fails DateTime.TryParse
            ' under the current culture; otherwise the DateTime overload supplies the pair.
            Dim ret As String() = {"", ""}
            Dim birthday As DateTime

            If DateTime.TryParse(birthday_str, birthday) Then
                ret = GetAgeAndMonth(birthday)

            End If

            Return ret
        End Function

        Public Shared Function GetAgeAndMonth(birthday_str As String, targetdate_str As String) As String()
            Dim ret As String() = {"", ""}
            Dim birthday As DateTime
            Dim targetdate As DateTime

            ' And, not AndAlso, so both strings are always parsed. The result stays the two empty
            ' strings unless both parse.
            If DateTime.TryParse(birthday_str, birthday) And DateTime.TryParse(targetdate_str, targetdate) Then
                ret = GetAgeAndMonth(birthday, targetdate)

            End If

            Return ret
        End Function

#End Region

#Region "ラベル点滅"

        ''' <summary>
        ''' ラベルを点滅させる
        ''' </summary>
        ''' <param name="lbl"></param>
        ''' <remarks></remarks>
        Public Shared Sub BlinkLabel(lbl As System.Windows.Forms.Label)
            ' Toggles visibility three times with 200 ms sleeps on the calling thread, about 600
            ' ms in which the form handles no messages. Update forces each repaint immediately
            ' because the message loop can't run in between. Visible ends True whatever it was at
            ' the start.
            lbl.Visible = Not lbl.Visible
            lbl.Update()
            System.Threading.Thread.Sleep(200)
            lbl.Visible = Not lbl.Visible
            lbl.Update()
            System.Threading.Thread.Sleep(200)
            lbl.Visible = Not lbl.Visible
            lbl.Update()
            System.Threading.Thread.Sleep(200)
            lbl.Visible = True
        End Sub

        ''' <summary>
        ''' 複数のラベルを点滅させる
        ''' </summary>
        ''' <param name="lbls"></param>
        ''' <remarks></remarks>
        Public Shared Sub BlinkLabel(ParamArray lbls As System.Windows.Forms.Label())
            ' All labels are toggled before any is repainted, so they blink together. The timing
            ' and the final Visible = True match the single-label overload, and an empty array
            ' still sleeps about 600 ms.
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Visible = Not lbl.Visible
            Next
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Update()
            Next
            System.Threading.Thread.Sleep(200)
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Visible = Not lbl.Visible
            Next
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Update()
            Next
            System.Threading.Thread.Sleep(200)
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Visible = Not lbl.Visible
            Next
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Update()
            Next
            System.Threading.Thread.Sleep(200)
            For Each lbl As System.Windows.Forms.Label In lbls
                lbl.Visible = True
            Next
        End Sub

#End Region

#Region "ファイル"

        Public Shared Sub DeleteFile(path As String)
            ' The single path goes to DeleteFiles as a one-element list, so it follows the same
            ' rules as a batch.
            DeleteFiles(New List(Of String)(New String() {path}))
        End Sub

        ''' <summary>
        ''' ファイル名に使えない文字を取り除く
        ''' </summary>
        ''' <param name="filename"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetFilename_TrimUnusableStr(filename As String) As String
            ' Replace removes every occurrence of each listed character, not just the first. A
            ' name made only of these characters comes back as an empty string.
            filename = filename.Replace(DELIMITER_PATH, "")
            filename = filename.Replace(FILENAME_NG_CHAR1, "")
            filename = filename.Replace(FILENAME_NG_CHAR2, "")
            filename = filename.Replace(FILENAME_NG_CHAR3, "")
            filename = filename.Replace(FILENAME_NG_CHAR4, "")
            filename = filename.Replace(FILENAME_NG_CHAR5, "")
            filename = filename.Replace(FILENAME_NG_CHAR6, "")
            filename = filename.Replace(FILENAME_NG_CHAR7, "")
            filename = filename.Replace(FILENAME_NG_CHAR8, "")
            Return filename
        End Function

#End Region

#Region "レジストリ"

        Public Shared Function GetRegValue_System(valueName As String, defaultValue As String) As String
            ' Registry.GetValue returns defaultValue when the value name is absent and Nothing
            ' when the key itself doesn't exist; the IsNot Nothing check makes both cases return
            ' defaultValue. Non-string values come back through ToString, so a DWORD 5 becomes
            ' "5".
            Dim value As Object = Registry.GetValue(REG_PATH & REG_KEY_SYSTEM, valueName, defaultValue)
            If value IsNot Nothing Then
                Return value.ToString
            End If
            Return defaultValue
        End Function

        Public Shared Function GetRegValue(key As String, valueName As String, defaultValue As String) As String
            ' key is joined under REG_PATH with DELIMITER_PATH. Missing keys and values are
            ' handled as in GetRegValue_System.
            Dim value As Object = Registry.GetValue(REG_PATH & DELIMITER_PATH & key, valueName, defaultValue)
            If value IsNot Nothing Then
                Return value.ToString
            End If
            Return defaultValue
        End Function

        Public Shared Function GetRegValue_FullPath(path As String, valueName As String, defaultValue As String) As String
            ' path must be a full key name beginning with a root hive, as Registry.GetValue
            ' requires; otherwise it throws ArgumentException.
            Dim value As Object = Registry.GetValue(path, valueName, defaultValue)
            If value IsNot Nothing Then
                Return value.ToString
            End If
            Return defaultValue
        End Function

        Public Shared Sub SetRegValue_System(valueName As String, setValue As String)
            ' Registry.SetValue creates the key when it doesn't exist and stores the String as a
            ' string value.
            Registry.SetValue(REG_PATH & REG_KEY_SYSTEM, valueName, setValue)
        End Sub

        Public Shared Sub SetRegValue(key As String, valueName As String, setValue As String)
            ' Same as SetRegValue_System, but under REG_PATH joined with key.
            Registry.SetValue(REG_PATH & DELIMITER_PATH & key, valueName, setValue)
        End Sub

        ''' <summary>
        ''' 旧バージョンのフォルダが存在するかを確認する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function IsExistPck6() As Boolean
            Dim ret As Boolean = False
            ' The old folder setting is read through Pck6Registry. An empty result returns False
            ' without touching the file system.
            Dim folder As String = Pck6Registry.GetRegValue_PCK6(REG_KEY_PCK6, REG_VALUE_PCK6_FOLDER, "")

            If folder <> "" Then
                ' TrimEnd drops a trailing backslash so GetParent returns the configured folder's
                ' parent, not the folder itself. For example, "C:\Old\App\" is trimmed to
                ' "C:\Old\App", and "C:\Old" plus DELIMITER_PATH is what gets tested. The result
                ' depends on whether that parent exists.
                If Directory.Exists(Directory.GetParent(folder.TrimEnd("\"c)).FullName & DELIMITER_PATH) Then
                    ret = True
                Else
                    ret = False
                End If
            Else
                ret = False
            End If

            Return ret
        End Function

#End Region

#Region "C1FlexGrid関数"

        ''' <summary>
        ''' C1FlexGridの色設定を行う
        ''' </summary>
        ''' <param name="flex">C1FlexGridオブジェクト</param>
        ''' <remarks></remarks>
        Public Shared Sub SetC1FlexGridBase(ByRef flex As C1.Win.C1FlexGrid.C1FlexGrid)
            ' Row selection mode makes a click highlight the whole row in the Highlight style set
            ' below. Alternate styles every other scrollable row, and Normal styles the rest of
            ' the grid.
            flex.SelectionMode = SelectionModeEnum.Row

            '固定行背景
            flex.Styles.Fixed.BackColor = colorB4
            '固定行文字
            flex.Styles.Fixed.ForeColor = Color.White
            '固定行枠線
            flex.Styles.Fixed.Border.Color = SystemColors.ControlDarkDark

            '選択背景色
            flex.Styles.Highlight.BackColor = colorG2
            '選択文字色
            flex.Styles.Highlight.ForeColor = Color.Black

            '選択枠を無くす
            flex.FocusRect = FocusRectEnum.None

            '偶数行背景
            flex.Styles.Alternate.BackColor = Color.White
            '偶数行枠線色
            flex.Styles.Alternate.Border.Color = SystemColors.ControlDark

            '全体の背景色
            flex.Styles.Normal.BackColor = colorG1
            '全体の線色
            flex.Styles.Normal.Border.Color = SystemColors.ControlDark

        End Sub

        ''' <summary>
        ''' C1FlexGridのソートアイコンを昇順に変更する
        ''' </summary>
        ''' <param name="c1fg"></param>
        ''' <remarks></remarks>
        Public Shared Sub SetC1SortGlyphAsc(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            ' A new Bitmap starts fully transparent, so only the white triangle shows. Points
            ' (0,14), (8,14) and (4,8) form a triangle 8 wide and 6 tall with its apex up, in the
            ' lower part of the 12×22 canvas. The bitmap then replaces the grid's Ascending sort
            ' glyph.
            Dim pic As New Bitmap(12, 22)
            '対象Bitmapに描画するGraphicsオブジェクトを作成する
            Using g As Graphics = Graphics.FromImage(pic)
                '描画のクオリティを最高にする
                g.SmoothingMode = SmoothingMode.AntiAlias
                '三角描画
                g.FillPolygon(Brushes.White, New Point() {New Point(0, 14), New Point(8, 14), New Point(4, 8)}, System.Drawing.Drawing2D.FillMode.Winding)
                g.Dispose()
            End Using

            c1fg.Glyphs.Item(GlyphEnum.Ascending) = pic

        End Sub

        Public Shared Sub SetC1RowGlyph(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            ' Shows the row cursor column and allows rows to be dragged. The bitmap below replaces
            ' the DBCursor indicator with a white right-pointing triangle whose vertices (5,5),
            ' (10,10) and (5,15) sit in a 10×20 canvas.
            c1fg.ShowCursor = True
            c1fg.AllowDragging = AllowDraggingEnum.Rows

            Dim pic As New Bitmap(10, 20)
            '対象Bitmapに描画するGraphicsオブジェクトを作成する
            Using g As Graphics = Graphics.FromImage(pic)
                '描画のクオリティを最高にする
                g.SmoothingMode = SmoothingMode.AntiAlias
                '三角描画
                Dim triPoint As Point() = New Point() {New Point(5, 5), New Point(10, 10), New Point(5, 15)}
                g.FillPolygon(Brushes.White, triPoint, System.Drawing.Drawing2D.FillMode.Winding)
                g.Dispose()
            End Using

            c1fg.Glyphs.Item(GlyphEnum.DBCursor) = pic
        End Sub

        ''' <summary>
        ''' C1FlexGridの行を選択する
        ''' </summary>
        ''' <param name="idx"></param>
        ''' <param name="c1fg"></param>
        ''' <remarks></remarks>
        Public Shared Sub SelectNearRow(idx As Integer, c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
            'インデックスが行数以上の場合は一つ上を選択する
            If idx >= c1fg.Rows.Count Then
                ' Two decrements pull back an index up to two past the last row, as after trailing
                ' rows are removed. With Rows.Count 5, an idx of 6 becomes 4.
                idx = idx - 1
            End If

            '一つ上を選択してもインデックスが無い場合は、更に一つ上を選択する
            If idx >= c1fg.Rows.Count Then
                idx = idx - 1
            End If

            ' An idx of -1 means there is nothing to select, and the current Row is left as it is.
            If idx <> -1 Then
                ' The upward scan picks the nearest visible row at or above idx and stops at
                ' Rows.Fixed, so header rows are never chosen. Example: with Fixed 1 and Count 4,
                ' idx 4 is reduced to 3; if row 3 is hidden and row 2 visible, Row becomes 2.
                If idx > 0 Then
                    'インデックスからFixedまでさかのぼり、Visibleな行を選択状態にする
                    For i As Integer = idx To c1fg.Rows.Fixed Step -1
                        If c1fg.Rows.Item(i).Visible Then
                            c1fg.Row = i
                            Exit For
                        End If
                    Next
                End If

                ' The downward scan runs only if Row is still -1 here. That depends on the
                ' selection the grid already had before this call, not just on whether the upward
                ' scan found a row.
                If c1fg.Row = -1 Then
                    'インデックスから下へ、Visibleな行を選択状態にする
                    For i As Integer = idx To c1fg.Rows.Count - 1 Step 1
                        If c1fg.Rows.Item(i).Visible Then
                            c1fg.Row = i
                            Exit For
                        End If
                    Next
                End If

                ' A selection that ended up on a fixed row is cleared to -1.
                If c1fg.Row < c1fg.Rows.Fixed Then
                    c1fg.Row = -1
                End If

            End If

        End Sub

#End Region

#Region "テンポラリ（データ）"

        ''' <summary>
        ''' テンポラリテーブルが存在するのかチェックを行う
        ''' </summary>
        ''' <param name="tblname"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function IsExistTmpData(tblname As String) As Boolean
            ' False is returned both when the query reports zero and when it throws, because the
            ' exception is swallowed. The table name is appended directly to SQL_CHECK_EXIST.
            Dim ret As Boolean = False

            Using cn As New SqlConnection(CN_STRING)
                Dim cmd As SqlCommand = cn.CreateCommand
                cn.Open()

                cmd.CommandText = SQL_CHECK_EXIST & tblname

                Try
                    '存在しない場合は例外が発生する
                    ret = CInt(cmd.ExecuteScalar) > 0

                Catch ex As Exception
                End Try

                cn.Close()
            End Using

            Return ret
        End Function

#End Region


        ''' <summary>
        ''' テーブルの最終更新日時を取得する
        ''' </summary>
        ''' <param name="cn_str"></param>
        ''' <param name="tbl_name"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetTableModifyDate(cn_str As String, tbl_name As String) As String
            ' One query reads every modification row, and the table of interest is then filtered
            ' in memory. The adapter opens and closes the connection itself. On a query error the
            ' message is shown to the user and "" is returned.
            Dim ret As String
            Dim ret_str As String = ""
            Dim dt As New DataTable
            Dim dr As DataRow()

            Using cn As New SqlConnection(cn_str)
                Dim cmd As SqlCommand = cn.CreateCommand
                cmd.CommandText = SQL_SELECT_TABLE_MODIFY_DATE

                Try
                    Dim sda As New SqlDataAdapter(cmd)
                    sda.Fill(dt)

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return ""
                End Try
            End Using

            ' Single quotes in the name are doubled so they stay part of the DataTable.Select
            ' string literal instead of ending it. Only the first matching row is read, and no
            ' match gives "".
            dr = dt.Select(COL_TBL_MDATE & "='" & Replace(tbl_name, "'", "''") & "'")
            If dr.Length <> 0 Then
                ret_str = CStr(dr(0).Item(COL_MAX_DATE))

            End If

            ret = ret_str

            Return ret

        End Function

#Region "医療機関関連"

        ''' <summary>
        ''' マスタに設定されたID、PWの設定状態に応じたコードを返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function GetConvPw() As String
            Dim ret As String
            Dim ret_str As String = ""
            Dim dt As New DataTable
            Dim id_str As String
            Dim pw_str As String

            ' An adapter built from command text and a connection string opens and closes its own
            ' connection. Only the first returned row is examined.
            Using sda As New SqlDataAdapter(SQL_SELECT_MST_ITEM & MST_PW, CN_STRING)
                sda.Fill(dt)
            End Using

            If dt.Rows.Count = 0 Then
                ret = ""
            Else

                Dim dr As DataRow = dt.Rows(0)

                'ID、PWを取得する
                id_str = CStr(dr.Item(COL_CODE))
                pw_str = CStr(dr.Item(COL_COMMENT))

                ' ID and PW both set give c1Str; ID set with PW empty gives c1And3Str; an empty ID
                ' gives c3Str whatever PW holds. No rows at all give "".
                If id_str <> "" Then
                    If pw_str <> "" Then
                        ret_str = c1Str
                    Else
                        ret_str = c1And3Str
                    End If
                Else
                    ret_str = c3Str

                End If

                ret = ret_str
            End If

            Return ret
        End Function

#End Region

#Region "文字数カウント/LeftB"

        Public Shared Function HasDecimalPlace(s As String) As Boolean
            ' Non-numeric text counts as having no decimal places. Numeric text is converted with
            ' CDbl and passed to the Double overload.
            If Not IsNumeric(s) Then
                Return False

            End If

            Return HasDecimalPlace(CDbl(s))

        End Function

        Public Shared Function HasDecimalPlace(dbl As Double) As Boolean
            ' Subtracting Math.Floor leaves the fractional part, which is never negative. 2.5
            ' gives 0.5, −2.5 gives −2.5 − (−3) = 0.5, and 3.0 gives 0, so only 3.0 returns False.
            Return Not (dbl - Math.Floor(dbl) = 0)
        End Function

        Public Shared Function IsUnsignedInt(s As String) As Boolean
            ' The result rests entirely on the pattern held in REGEX_VB_UNSIGNED_INT.
            Return Regex.IsMatch(s, REGEX_VB_UNSIGNED_INT)
        End Function

        ''' <summary>
        ''' ミリメートルをTWIPSに変換する
        ''' </summary>
        ''' <param name="mm">対象となるミリメートル値</param>
        ''' <returns>Twipsに変換したDouble値</returns>
        Public Shared Function MmToTwips(mm As Double) As Double
            ' 56.6929 is 1440 twips per inch divided by 25.4 mm per inch, so 10 mm gives about
            ' 566.93 twips.
            Return mm * 56.6929

        End Function

        ''' <summary>
        ''' TwipsをＭＭに変換する関数
        ''' </summary>
        ''' <param name="twips">対象となるTwips値</param>
        ''' <returns>ミリメートルの単位に変換した値</returns>
        ''' <remarks>Twips/1440 = インチ値*25.4=ミリ</remarks>
        Public Shared Function TwipsToMm(twips As Double) As Double
            ' Inverse of MmToTwips with the same factor: 1440 twips give about 25.4 mm.
            Return twips / 56.6929

        End Function

        ''' <summary>
        ''' Dividing the millimetre value by 0.254 yields hundredths of an inch: 1440 twips → about
        ''' 25.4 mm → 100.
        ''' </summary>
        Public Shared Function TwipsToIn(twips As Double) As Double
            Return twips / 56.6929 / 0.254
        End Function

        ''' <summary>
        ''' LeftBと同様の機能を提供する関数
        ''' </summary>
        ''' <param name="str_target">処理を行う文字列</param>
        ''' <param name="byte_pos">処理を行うサイズ</param>
        ''' <returns>文字列から指定したサイズ分を返す。だたし全角文字は分解しない</returns>
        Public Shared Function GetLeftBString(str_target As String, byte_pos As Integer) As String

            ' Lengths are measured in Shift_JIS bytes, where ASCII and half-width katakana take
            ' one byte and double-byte characters take two.
            Dim sjis() As Byte = Encoding.GetEncoding("Shift_JIS").GetBytes(str_target)

            ' Text already within byte_pos is returned unchanged, and so is any text when byte_pos
            ' is zero or negative.
            If sjis.Length <= byte_pos OrElse byte_pos <= 0 Then

                Return str_target

            End If

            '最後のバイトが全角文字の1バイト目であった場合
            If IsCutInsideZenkaku(sjis, byte_pos) Then
                ' Example: "あいう" is 6 bytes. With byte_pos 3 the last kept byte is the lead byte
                ' of "い", so byte_pos drops to 2 and the result is "あ" instead of half a
                ' character.
                byte_pos -= 1
            End If

            Dim byte_new As New List(Of Byte)
            For i As Integer = 0 To byte_pos - 1 Step 1
                byte_new.Add(sjis(i))
            Next

            ' Thanks to the adjustment above, the kept prefix ends on a character boundary before
            ' it is decoded.
            Return Encoding.GetEncoding("Shift_JIS").GetString(byte_new.ToArray)

        End Function

        Private Shared Function IsCutInsideZenkaku(sjis() As Byte, byte_pos As Integer) As Boolean
            ' The walk starts at the first byte and steps two for each lead byte and one
            ' otherwise, so i always lands on a character boundary. Starting from zero matters
            ' because a trail byte can fall inside the lead-byte ranges, so testing sjis(byte_pos
            ' − 1) on its own could misjudge it. If a double-byte character ends exactly at
            ' byte_pos, i steps past byte_pos − 1 and the result is False.
            Dim i As Integer = 0
            Do While i < byte_pos - 1
                If IsSplitZenkaku(sjis(i)) Then
                    i += 2
                Else
                    i += 1
                End If
            Loop
            Return i = byte_pos - 1 AndAlso IsSplitZenkaku(sjis(i))
        End Function

        ''' <summary>
        ''' 全角文字の1バイト目であることを検証する関数
        ''' </summary>
        ''' <param name="b">全角であるかを検証する対象バイト</param>
        ''' <returns>全角であればTrue</returns>
        Public Shared Function IsSplitZenkaku(b As Byte) As Boolean

            ' VB's And binds tighter than Or, so this reads as 129..159 or 224..251. These are the
            ' lead-byte ranges tested; trail bytes are not examined.
            If b >= 129 And b <= 159 Or _
               b >= 224 And b < 252 Then

                Return True

            End If

            Return False
        End Function

        ''' <summary>
        ''' 文字列に全角文字が含まれるかを検証する関数
        ''' </summary>
        ''' <param name="s">検証対象の文字列</param>
        ''' <returns>文字列に全角文字が含まれていたらTrue</returns>
        Public Shared Function ContainZenkaku(s As String) As Boolean
            ' Every byte of the Shift_JIS form is checked, trail bytes included, and the first
            ' byte in a tested range returns True. Half-width katakana such as "ｱ" is single-byte
            ' and outside the ranges, so it does not count.
            Dim sjis() As Byte = Encoding.GetEncoding("Shift_JIS").GetBytes(s)

            For Each b As Byte In sjis
                If Chr(b) >= Chr(129) AndAlso Chr(b) <= Chr(159) OrElse _
                   Chr(b) > Chr(224) AndAlso Chr(b) < Chr(252) Then

                    Return True

                End If
            Next

            Return False

        End Function

        ''' <summary>
        ''' 全角を二文字としたバイト数をカウントする
        ''' </summary>
        ''' <param name="str"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function GetLenBByTextBox(str As String) As Integer
            ' Equals the Shift_JIS byte count, so "aあ" gives 3.
            Return Encoding.GetEncoding("Shift_JIS").GetBytes(str).Length

        End Function

#End Region

#Region "入力制限TextBox"

        ''' <summary>
        ''' 小数点二位に入力を制限する（100分の1）
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub InputValDecPt2_TextChanged(sender As Object, e As System.EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' If the value × 100 is below its own ceiling, there are digits past the second
            ' decimal place. For "1.234", 123.4 < 124, so the last character is removed, leaving
            ' "1.23". One character is removed per event, and the handler is detached during the
            ' assignment so its own change doesn't trigger it. Values such as "12" or "1.20" pass
            ' untouched.
            If IsNumeric(txt.Text) AndAlso CDec(txt.Text) * 100 < Math.Ceiling(CDec(txt.Text) * 100) Then
                RemoveHandler txt.TextChanged, AddressOf InputValDecPt2_TextChanged
                txt.Text = txt.Text.Remove(txt.Text.Length - 1, 1)
                txt.SelectionStart = txt.Text.Length
                AddHandler txt.TextChanged, AddressOf InputValDecPt2_TextChanged

            End If

        End Sub

        ''' <summary>
        ''' TextBoxの入力制限のためのバイト数チェックを行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' TEXTBOXのmaxlengthは文字数としてカウントするため
        ''' </remarks>
        Public Shared Sub TextBoxTextChangedCheck(sender As Object, e As System.EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' Single quotes are swapped for STR_QUOTE_REPLACE before measuring. The replacement's
            ' bytes therefore count toward the limit, and the box keeps the replaced text.
            Dim new_str As String = txt.Text.Replace("'", STR_QUOTE_REPLACE)
            Dim curlen As Integer = Encoding.GetEncoding("Shift_JIS").GetByteCount(new_str)
            Dim sellen As Integer = Encoding.GetEncoding("Shift_JIS").GetByteCount(txt.SelectedText)
            ' The selection's bytes are subtracted before comparing with MaxLength, so text is cut
            ' only if it is still over the limit without the selected part. Over the limit,
            ' GetLeftBString keeps whole characters: MaxLength 5 over "あいう" (6 bytes) leaves "あい".
            If curlen - sellen > txt.MaxLength Then
                new_str = GetLeftBString(new_str, txt.MaxLength)

            End If
            ' Text is always reassigned, even when unchanged, with the handler detached so the
            ' assignment doesn't re-enter this method. The caret is put back at its old index,
            ' clamped to the new length.
            RemoveHandler txt.TextChanged, AddressOf TextBoxTextChangedCheck
            Dim pos As Integer = txt.SelectionStart
            If pos > new_str.Length Then
                pos = new_str.Length
            End If
            txt.Text = new_str
            txt.SelectionStart = pos
            AddHandler txt.TextChanged, AddressOf TextBoxTextChangedCheck

        End Sub

        ''' <summary>
        ''' TextBoxの文字列をバイト数で切り詰める
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Friend Shared Sub TextBoxByteLimit_TextChanged(sender As Object, e As System.EventArgs)
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim sjis() As Byte = Encoding.GetEncoding("Shift_JIS").GetBytes(txt.Text)
            Dim max_len As Integer = txt.MaxLength

            If sjis.Length > txt.MaxLength Then
                ' Unlike TextBoxTextChangedCheck, selected text isn't discounted and quotes aren't
                ' replaced. Only the first max_len bytes are decoded: MaxLength 3 over "あい" keeps
                ' the bytes of "あ" plus the lead byte of "い".
                Dim new_str As String = Encoding.GetEncoding("Shift_JIS").GetString(sjis, 0, max_len)
                '全角文字が分断された場合は1バイト戻す
                If new_str.EndsWith(STR_SPLIT_CHAR) Then
                    ' When the decoded text ends with STR_SPLIT_CHAR, it is decoded again one byte
                    ' shorter. After any cut the caret is moved to the end.
                    new_str = Encoding.GetEncoding("Shift_JIS").GetString(sjis, 0, max_len - 1)
                End If
                RemoveHandler txt.TextChanged, AddressOf TextBoxByteLimit_TextChanged
                txt.Text = new_str
                txt.SelectionStart = txt.TextLength
                AddHandler txt.TextChanged, AddressOf TextBoxByteLimit_TextChanged
            End If

        End Sub

        ''' <summary>
        ''' COMBOBOXの入力制限のためのバイト数チェックを行う
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub ComboBoxTextChangedCheck(sender As Object, e As System.EventArgs)
            Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)

            ' Same rules as TextBoxTextChangedCheck, applied to a ComboBox's editable text. The
            ' handler is detached while Text is reassigned, and the caret is restored, clamped to
            ' the new length.
            Dim new_str As String = cmb.Text.Replace("'", STR_QUOTE_REPLACE)
            Dim curlen As Integer = Encoding.GetEncoding("Shift_JIS").GetByteCount(new_str)
            Dim sellen As Integer = Encoding.GetEncoding("Shift_JIS").GetByteCount(cmb.SelectedText)
            If curlen - sellen > cmb.MaxLength Then
                new_str = GetLeftBString(new_str, cmb.MaxLength)

            End If
            RemoveHandler cmb.TextChanged, AddressOf ComboBoxTextChangedCheck
            Dim pos As Integer = cmb.SelectionStart
            If pos > new_str.Length Then
                pos = new_str.Length
            End If
            cmb.Text = new_str
            cmb.SelectionStart = pos
            AddHandler cmb.TextChanged, AddressOf ComboBoxTextChangedCheck
        End Sub

#End Region

#Region "写真データ"

        ''' <summary>
        ''' 暗号化されたロゴファイルを復号化して保存する
        ''' </summary>
        ''' <param name="path_src"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function DecodeLogo(path_src As String) As Boolean
            Dim ret As Boolean = False
            Dim byte_src() As Byte
            Dim byte_dec() As Byte
            Dim byte_new As List(Of Byte)
            Dim sort_b() As Byte
            Dim sort_a() As Byte
            Dim path_dst As String

            Try
                Using fs_src As New System.IO.FileStream(path_src, IO.FileMode.Open, IO.FileAccess.Read)
                    ' The whole file is read into memory; a read failure returns False before
                    ' anything is written.
                    ReDim byte_src(fs_src.Length - 1)
                    '全てのデータを読み込む
                    fs_src.Read(byte_src, 0, byte_src.Length)
                    fs_src.Close()
                End Using

            Catch ex As Exception
                Return False
            End Try

            ' The first 10 bytes are dropped, the rest is split at Length \ 2, and the second half
            ' is written first. Example: a 15-byte file leaves a b c d e, the split point is 2,
            ' and the output is c d e a b. A file of 10 bytes or fewer leaves nothing, so an empty
            ' output file is written.
            byte_dec = byte_src.Skip(10).Take(byte_src.Length - 10).ToArray

            byte_new = New List(Of Byte)
            sort_b = byte_dec.Skip(byte_dec.Length \ 2).Take(byte_dec.Length - byte_dec.Length \ 2).ToArray
            sort_a = byte_dec.Skip(0).Take(byte_dec.Length \ 2).ToArray

            byte_new.AddRange(sort_b)
            byte_new.AddRange(sort_a)

            ' The output is named by appending FILE_LOGO_DEC to the source's directory path.
            ' FileMode.Create replaces any existing file there.
            path_dst = System.IO.Path.GetDirectoryName(path_src) & FILE_LOGO_DEC

            Try
                Using fs As New System.IO.FileStream(path_dst, IO.FileMode.Create, IO.FileAccess.Write)
                    fs.Write(byte_new.ToArray, 0, byte_new.Count)
                    fs.Close()
                    ' ret becomes True only after Write and Close have returned; any failure while
                    ' writing returns False.
                    ret = True
                End Using

            Catch ex As Exception
                Return False
            End Try

            Return ret
        End Function

        ''' <summary>
        ''' 暗号化されたロゴファイルを復号化して返す
        ''' </summary>
        ''' <param name="path_src">ロゴファイルのフルパス</param>
        ''' <returns>復号化されたバイト配列</returns>
        ''' <remarks></remarks>
        Public Shared Function GetDecodeLogo(path_src As String) As Byte()
            Dim byte_src() As Byte
            Dim byte_dec() As Byte
            Dim sort_b() As Byte
            Dim sort_a() As Byte

            Try
                Using fs_src As New System.IO.FileStream(path_src, IO.FileMode.Open, IO.FileAccess.Read)
                    ReDim byte_src(fs_src.Length - 1)
                    '全てのデータを読み込む
                    fs_src.Read(byte_src, 0, byte_src.Length)
                    fs_src.Close()
                End Using

            Catch ex As Exception
                Return Nothing
            End Try

            ' Same reordering as DecodeLogo, but the result is returned in memory. Nothing means
            ' the file couldn't be read or is shorter than 10 bytes; exactly 10 bytes gives an
            ' empty array.
            If byte_src.Length < 10 Then
                Return Nothing
            End If

            byte_dec = byte_src.Skip(10).Take(byte_src.Length - 10).ToArray

            Dim byte_new As New List(Of Byte)
            sort_b = byte_dec.Skip(byte_dec.Length \ 2).Take(byte_dec.Length - byte_dec.Length \ 2).ToArray
            sort_a = byte_dec.Skip(0).Take(byte_dec.Length \ 2).ToArray

            byte_new.AddRange(sort_b)
            byte_new.AddRange(sort_a)

            Return byte_new.ToArray
        End Function

        ''' <summary>
        ''' イメージへ読み込む
        ''' </summary>
        ''' <param name="filepath"></param>
        ''' <returns>イメージ</returns>
        ''' <remarks></remarks>
        Public Shared Function CreateImage(filepath As String) As Image
            Dim temp_meta As Image = Nothing

            Try
                ' Reading the bytes first leaves no handle open on the file. The MemoryStream is
                ' not disposed because Image.FromStream needs its stream for the image's lifetime.
                ' Any failure, including a missing file or an unsupported format, returns Nothing
                ' without a message.
                Dim fs As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(filepath))
                temp_meta = Image.FromStream(fs)

            Catch ex As Exception
                'ダイアログなし
            End Try

            Return temp_meta
        End Function
        ''' <summary>
        ''' パスのファイルの内容をメタファイルとして取得する
        ''' </summary>
        ''' <param name="filepath">パス</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CreateMetafile(filepath As String) As Metafile
            Dim temp_meta As Metafile = Nothing

            ' Nothing is returned for a missing file, an unreadable one, or an image that isn't a
            ' metafile; in the last case the CType cast throws and the exception is caught.
            If IO.File.Exists(filepath) Then
                Try
                    Dim fs As New System.IO.MemoryStream(System.IO.File.ReadAllBytes(filepath))
                    temp_meta = CType(Image.FromStream(fs), Metafile)

                Catch ex As Exception
                    'ダイアログなし
                End Try
            Else
                temp_meta = Nothing
            End If

            Return temp_meta
        End Function
        ''' <summary>
        ''' ファイルの内容をバイト型配列で取得する
        ''' </summary>
        ''' <param name="filepath">ファイルパス</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetImageDataBytes(filepath As String) As Byte()
            Dim data As Byte() = Nothing

            Try
                ' If the file can't be opened or read, the error text is shown and Nothing is
                ' returned.
                Using fs As New FileStream(filepath, FileMode.Open, FileAccess.Read)
                    Using bin As New BinaryReader(fs)
                        data = bin.ReadBytes(CInt(fs.Length))

                        bin.Close()
                    End Using
                    fs.Close()
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Return data
        End Function

#End Region


#Region "MoneyTextBox"

        ''' <summary>
        ''' 金額入力用テキストボックスのイベントを設定する
        ''' </summary>
        ''' <param name="a"></param>
        Friend Shared Sub SetEventMoneyTextBox(a As System.Windows.Forms.TextBox)
            ' InputControlNumeric limits keys to digits. Enter strips formatting and selects all,
            ' Leave goes to txt_LeaveMoneyTextBox, and MouseDown repeats the select-all once, as
            ' in SetEventTxtSelectAll.
            AddHandler a.KeyPress, AddressOf InputControlNumeric
            AddHandler a.Enter, AddressOf txt_EnterMoneyTextBox
            AddHandler a.Leave, AddressOf txt_LeaveMoneyTextBox
            AddHandler a.MouseDown, AddressOf MoneyTextBox_MouseDown

        End Sub

        Private Shared Sub txt_EnterMoneyTextBox(sender As Object, e As EventArgs)
            Dim txt As TextBox = DirectCast(sender, TextBox)
            ' Saved before the text is reformatted, so the stored value keeps its original
            ' grouping commas.
            money_text_before = txt.Text
            'フォーカスが来たら、TextBoxの文字を数値に変換し「,」を削除して設定する
            If IsNumeric(txt.Text) Then
                ' CInt accepts grouped digits, so "1,234" becomes "1234". A decimal value is
                ' rounded half to even, so "2.5" becomes "2". Text that IsNumeric rejects is left
                ' as it is.
                txt.Text = CStr(CInt(txt.Text))
            End If

            '全選択
            txt.SelectAll()

            flg_money_select_all = True

        End Sub

        ''' <summary>
        ''' TextBoxのすべてを選択
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Shared Sub MoneyTextBox_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
            Dim c As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)

            ' Only the first press after Enter re-selects. This flag is independent of
            ' flg_select_all.
            If flg_money_select_all = True Then
                flg_money_select_all = False
                c.SelectAll()
            End If
        End Sub

#End Region

#Region "読み取り専用TextBox"

        ''' <summary>
        ''' TextBoxの読み取り専用と書き込み可能を切り替える
        ''' </summary>
        ''' <param name="tbx"></param>
        ''' <remarks></remarks>
        Public Shared Sub TextBoxExchangeRW(tbx As System.Windows.Forms.TextBox)
            ' A box with no Tag becomes read-only, and TAG_TEXTBOX_READONLY switches it to
            ' writable. Any other Tag, including TAG_TEXTBOX_WRITABLE or an unrelated value, makes
            ' it read-only. Because the mode lives in Tag, other uses of Tag on the same box
            ' change what the toggle does.
            If tbx.Tag Is Nothing Then
                TextBoxReadOnly(tbx)
                Exit Sub
            End If

            If CStr(tbx.Tag) = TAG_TEXTBOX_READONLY Then
                TextBoxCanWrite(tbx)
                Exit Sub
            End If

            TextBoxReadOnly(tbx)
        End Sub

        Public Shared Sub TextBoxReadOnly(tbx As System.Windows.Forms.TextBox)
            ' Read-only mode also drops the box from the tab order, shows an arrow cursor and
            ' hides the caret on each mouse press. Each call attaches one more MouseDown handler.
            tbx.ReadOnly = True
            tbx.TabStop = False
            tbx.Cursor = Cursors.Arrow
            tbx.Tag = TAG_TEXTBOX_READONLY
            AddHandler tbx.MouseDown, AddressOf TextBoxHideCaret
        End Sub

        Public Shared Sub TextBoxCanWrite(tbx As System.Windows.Forms.TextBox)
            ' Reverses TextBoxReadOnly. RemoveHandler detaches one attached TextBoxHideCaret, and
            ' does nothing if none is attached.
            tbx.ReadOnly = False
            tbx.TabStop = True
            tbx.Cursor = Cursors.IBeam
            tbx.Tag = TAG_TEXTBOX_WRITABLE
            Try
                RemoveHandler tbx.MouseDown, AddressOf TextBoxHideCaret
            Catch ex As Exception
            End Try
        End Sub

        Public Shared Sub TextBoxHideCaret(sender As Object, e As System.Windows.Forms.MouseEventArgs)
            ' Runs on each mouse press while the box is read-only, so the caret isn't shown there.
            HideCaret(CType(sender, System.Windows.Forms.TextBox).Handle)
        End Sub

#End Region

#Region "ファイル名チェック"

        Public Shared Function CheckFileNameText(filename As String) As Boolean
            Dim ret As Boolean

            ' False when the name contains any of the eight FILENAME_NG_CHAR values or
            ' DELIMITER_PATH. An empty name passes.
            If filename.Contains(FILENAME_NG_CHAR1) OrElse filename.Contains(FILENAME_NG_CHAR3) OrElse _
               filename.Contains(FILENAME_NG_CHAR4) OrElse filename.Contains(FILENAME_NG_CHAR2) OrElse _
               filename.Contains(FILENAME_NG_CHAR5) OrElse filename.Contains(FILENAME_NG_CHAR7) OrElse _
               filename.Contains(FILENAME_NG_CHAR6) OrElse filename.Contains(FILENAME_NG_CHAR8) OrElse _
               filename.Contains(DELIMITER_PATH) Then
                ret = False
            Else
                ret = True
            End If

            Return ret
        End Function

        Public Shared Function CheckFolderText(txt As String) As Boolean
            ' In text longer than two characters, a second character equal to FILENAME_NG_CHAR3 is
            ' removed before checking, so that character is accepted in that one position only.
            ' DELIMITER_PATH isn't tested here, so separators between folder names pass.
            If txt.Length > 2 AndAlso txt.Substring(1, 1) = FILENAME_NG_CHAR3 Then
                txt = txt.Remove(1, 1)
            End If

            Dim ret As Boolean

            If txt.Contains(FILENAME_NG_CHAR1) OrElse txt.Contains(FILENAME_NG_CHAR3) OrElse _
               txt.Contains(FILENAME_NG_CHAR4) OrElse txt.Contains(FILENAME_NG_CHAR2) OrElse _
               txt.Contains(FILENAME_NG_CHAR5) OrElse txt.Contains(FILENAME_NG_CHAR7) OrElse _
               txt.Contains(FILENAME_NG_CHAR6) OrElse txt.Contains(FILENAME_NG_CHAR8) Then
                ret = False
            Else
                ret = True
            End If

            Return ret
        End Function

#End Region

#Region "性別変換"

        Public Shared Function GetVitaCR_VFile_Sex(sex As Integer) As Integer
            Dim ret As Integer

            ' 1 and 3 map to 1, 2 and 4 map to 2, and anything else, including 0, maps to 0.
            Select Case sex
                Case 1, 3
                    ret = 1
                Case 2, 4
                    ret = 2
                Case Else
                    ret = 0
            End Select

            Return ret
        End Function

        Public Shared Function GetRegiusSex(sex As Integer) As String
            ' REGIUS_SEX_SUFFIX is appended to whatever GetFcrSex returns, the unknown value
            ' included.
            Return GetFcrSex(sex) & REGIUS_SEX_SUFFIX
        End Function

        Public Shared Function GetFcrSex(sex As Integer) As String
            Dim ret As String

            ' Same grouping as GetVitaCR_VFile_Sex: 1 or 3 gives FCR_SEX_MALE, 2 or 4 gives
            ' FCR_SEX_FEMALE, and anything else gives FCR_SEX_UNKNOWN.
            Select Case sex
                Case 1, 3
                    ret = FCR_SEX_MALE
                Case 2, 4
                    ret = FCR_SEX_FEMALE
                Case Else
                    ret = FCR_SEX_UNKNOWN
            End Select

            Return ret
        End Function

#End Region

        ''' <summary>
        ''' 指定ミリ秒の間、イベントを処理しながら待機する
        ''' </summary>
        ''' <param name="ms"></param>
        ''' <remarks></remarks>
        Public Shared Sub Sleep(ms As Long)
            ' Waits in 100 ms slices and pumps messages with DoEvents after each one, so the total
            ' rounds up to a multiple of 100. For example, 250 gives three slices, 300 ms, and
            ' zero or a negative value returns at once. Clicks and other events are processed
            ' during the wait and can re-enter the caller's handlers.
            For i As Long = 0 To ms - 1 Step 100
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()
            Next
        End Sub

#Region "ボタン"

        Public Shared Sub homebtn_mouseenterleave(sender As Object, e As System.EventArgs)
            Dim img As Bitmap = My.Resources.img_home
            ' The image is placed at (7, 8) and scaled by FormMain.APPSIZE: a 24-pixel icon with
            ' APPSIZE 1.5 is drawn 36 pixels wide. Both the normal and the mouse-over colour sets
            ' are passed to drawimggradbtn.
            Dim rect As New RectangleF(New PointF(7, 8), New SizeF(img.Width * FormMain.APPSIZE, img.Height * FormMain.APPSIZE))
            drawimggradbtn(CType(sender, Button), img, rect, colorsHomeBtnNormal, colorsHomeBtnOnMouse)
        End Sub

        Public Shared Sub backbtn_mouseenterleave(sender As Object, e As System.EventArgs)
            Dim img As Bitmap = My.Resources.img_return
            ' Same as the home button, using the return image at x 14.
            Dim rect As New RectangleF(New PointF(14, 8), New SizeF(img.Width * FormMain.APPSIZE, img.Height * FormMain.APPSIZE))
            drawimggradbtn(CType(sender, Button), img, rect, colorsHomeBtnNormal, colorsHomeBtnOnMouse)
        End Sub

        Public Shared Sub tabbtn_mouseenterleave(sender As Object, e As System.EventArgs)
            ' Passes four colour sets to drawgradtabbtn: normal and mouse-over, each in a plain
            ' and a selected form.
            drawgradtabbtn(CType(sender, Button), colorsChgBtnNormal, colorsChgBtnOnMouse, colorsChgBtnNormalSelect, colorsChgBtnOnMouseSelect)
        End Sub

        ''' <summary>
        ''' ボタンにグラデーションの背景を描画する
        ''' </summary>
        ''' <param name="btn"></param>
        ''' <param name="colors">上半分の2色、下半分の2色</param>
        ''' <remarks></remarks>
        Public Shared Sub drawgradbtn(btn As System.Windows.Forms.Button, colors As Color())
            ' Paints a new bitmap the size of the button and assigns it to Image. colors must hold
            ' at least four entries: the top half fades from colors(0) to colors(1), the bottom
            ' half from colors(2) to colors(3).
            Dim bmp As New Bitmap(btn.Width, btn.Height)
            Dim gr As Graphics = Graphics.FromImage(bmp)
            Dim wid As Single = btn.Width
            Dim hgt As Single = CSng(btn.Height / 2)
            Dim brush_top As New LinearGradientBrush(New Rectangle(0, 0, CInt(wid), CInt(hgt)), colors(0), colors(1), LinearGradientMode.Vertical)
            ' The bottom brush starts at y −1 with period hgt, and a LinearGradientBrush repeats
            ' its gradient outside its rectangle. A fill starting at hgt − 1 therefore begins
            ' exactly one period later, at colors(2). Example: height 40 gives hgt 20, and the
            ' bottom fill starts at 19 = −1 + 20. Its height of hgt × 2 runs past the bitmap and
            ' is clipped.
            Dim brush_bottom As New LinearGradientBrush(New Rectangle(0, -1, CInt(wid), CInt(hgt)), colors(2), colors(3), LinearGradientMode.Vertical)

            gr.FillRectangle(brush_top, 0, 0, wid, hgt)
            gr.FillRectangle(brush_bottom, 0, hgt - 1, wid, hgt * 2)

            brush_top.Dispose()
            brush_bottom.Dispose()
            gr.Dispose()

            btn.Image = bmp
        End Sub

        ''' <summary>
        ''' Draws the same two fills onto a Graphics supplied by the caller, who remains responsible
        ''' for disposing it.
        ''' </summary>
        Private Shared Sub DrawGradientBackground(btn As System.Windows.Forms.Button, gr As Graphics, colors As Color())
            Dim wid As Single = btn.Width
            Dim hgt As Single = CSng(btn.Height / 2)
            Dim brush_top As New LinearGradientBrush(New Rectangle(0, 0, CInt(wid), CInt(hgt)), colors(0), colors(1), LinearGradientMode.Vertical)
            Dim brush_bottom As New LinearGradientBrush(New Rectangle(0, -1, CInt(wid), CInt(hgt)), colors(2), colors(3), LinearGradientMode.Vertical)

            gr.FillRectangle(brush_top, 0, 0, wid, hgt)
            gr.FillRectangle(brush_bottom, 0, hgt - 1, wid, hgt * 2)

            brush_top.Dispose()
            brush_bottom.Dispose()
        End Sub

        ''' <summary>
        ''' ボタンにグラデーションの背景と画像を描画する
        ''' </summary>
        ''' <param name="btn"></param>
        ''' <param name="img"></param>
        ''' <param name="rect"></param>
        ''' <param name="colors"></param>
        ''' <remarks></remarks>
        Public Shared Sub drawimggradbtn(btn As System.Windows.Forms.Button, img As Image, rect As RectangleF, colors As Color())
            Dim bmp As New Bitmap(btn.Width, btn.Height)
            Dim gr As Graphics = Graphics.FromImage(bmp)
            Dim wid As Single = btn.Width
            Dim hgt As Single = CSng(btn.Height / 2)
            Dim brush_top As New LinearGradientBrush(New Rectangle(0, 0, CInt(wid), CInt(hgt)), colors(0), colors(1), LinearGradientMode.Vertical)
            Dim brush_bottom As New LinearGradientBrush(New Rectangle(0, -1, CInt(wid), CInt(hgt)), colors(2), colors(3), LinearGradientMode.Vertical)

            gr.FillRectangle(brush_top, 0, 0, wid, hgt)
            gr.FillRectangle(brush_bottom, 0, hgt - 1, wid, hgt * 2)
            ' The image is drawn after both fills so it sits on top of the gradient; rect gives
            ' its position and size in bitmap pixels.
            gr.DrawImage(img, rect)

            brush_top.Dispose()
            brush_bottom.Dispose()
            gr.Dispose()

            btn.Image = bmp
        End Sub

#End Region

        ''' <summary>
        ''' 使用可能なシリアルポートの一覧を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetAvailableSerialPort() As List(Of String)
            Dim ports As New List(Of String)

            For Each port As String In My.Computer.Ports.SerialPortNames
                ports.Add(port)
            Next

            ' Sorted with the default string comparison, so "COM10" comes before "COM2".
            ports.Sort()
            Return ports
        End Function

#Region "C1report"

        ''' <summary>
        ''' レポートのセクションに透かし文字を追加する
        ''' </summary>
        ''' <remarks></remarks>
        Friend Shared Sub AddReportWatermark(rpt As C1.C1Report.C1Report, section As C1.C1Report.SectionTypeEnum, width As Integer, height As Integer)
            ' The field covers width × height from the section's origin, so JustMiddle centres the
            ' text in that area. The 72-point red text sits on a transparent background, so the
            ' section's other content shows through around it.
            Dim fld As C1.C1Report.Field = rpt.Sections(section).Fields.Add("", REPORT_WATERMARK_TEXT, 0, 0, width, height)
            fld.Font = New Font(FONT_NAME_DEFAULT, 72, FontStyle.Regular)
            fld.Align = C1.C1Report.FieldAlignEnum.JustMiddle
            fld.BackColor = Color.Transparent
            fld.ForeColor = Color.Red
            fld.SetZOrder(True)
        End Sub

#End Region

        ''' <summary>
        ''' 全角文字を半角カナに変換し、変換できない文字を取り除く
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub TextBoxHankaku_TextChanged(sender As Object, e As EventArgs)
            ' Each character of the text as it was on entry is tested. A double-byte character is
            ' converted to katakana and then to narrow form, so "あ" and "ア" both become "ｱ" and
            ' "ガ" becomes the two characters "ｶﾞ". A character that stays double-byte, such as a
            ' kanji, is removed and the caret moves back one place.
            Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            Dim txt_str As String = txt.Text
            Dim i As Integer = 0

            Do While i < txt_str.Length
                Dim chr_str As String = CStr(txt_str(i))
                If ContainZenkaku(chr_str) Then
                    RemoveHandler txt.TextChanged, AddressOf TextBoxHankaku_TextChanged
                    Dim pos As Integer = txt.SelectionStart
                    Dim narrow_str As String = StrConv(StrConv(chr_str, VbStrConv.Katakana), VbStrConv.Narrow)

                    '半角にできない文字は取り除く
                    If ContainZenkaku(narrow_str) Then
                        narrow_str = ""
                        If pos <> 0 Then
                            pos -= 1
                        End If
                    End If

                    ' Replace changes every occurrence of the character at once, while the loop
                    ' keeps walking the original snapshot. Because narrow forms can lengthen the
                    ' text, it is then cut to MaxLength characters.
                    txt.Text = txt.Text.Replace(chr_str, narrow_str)
                    If txt.Text.Length > txt.MaxLength Then
                        txt.Text = txt.Text.Substring(0, txt.MaxLength)
                    End If

                    If pos > txt.Text.Length Then
                        pos = txt.Text.Length
                    End If
                    txt.SelectionStart = pos
                    AddHandler txt.TextChanged, AddressOf TextBoxHankaku_TextChanged
                End If
                i += 1
            Loop
        End Sub

#Region "データベース"

        ''' <summary>
        ''' データベースのテーブルに不足している列を追加する
        ''' </summary>
        ''' <remarks></remarks>
        Friend Shared Sub UpdateDatabaseSchema()
            ' One connection and command serve both column checks. Any exception, including one
            ' rethrown by the helpers, is swallowed, and a failure in the first helper skips the
            ' second.
            Using cn As New SqlConnection(CN_STRING)
                cn.Open()
                Dim cmd As SqlCommand = cn.CreateCommand
                Try
                    AddColumnSpecAccntSetting1(cmd)
                    AddColumnSpecAccntSetting2(cmd)

                Catch ex As Exception
                Finally
                    cn.Close()
                End Try
            End Using
        End Sub

        Private Shared Sub AddColumnSpecAccntSetting1(cmd As SqlCommand)
            Try
                ' Switches to DB_NAME first so the queries that follow run against that database.
                cmd.CommandText = SQL_USE & DB_NAME & SQL_END
                cmd.ExecuteNonQuery()

                ' Existing column names are collected first, and the ALTER runs only when
                ' COL_SPEC_ACCNT_NEW1 is absent, so repeated runs add it once. Errors are rethrown
                ' as a plain Exception that carries only the original message.
                cmd.CommandText = SQL_SELECT_COLUMN_NAMES & MST_SPEC_ACCNT_SETTING & SQL_SELECT_COLUMN_NAMES_END
                Dim columns As New List(Of String)
                Using reader As SqlDataReader = cmd.ExecuteReader
                    While reader.Read
                        columns.Add(CStr(reader(COL_COLUMN_NAME)))
                    End While
                    reader.Close()
                End Using

                If Not columns.Contains(COL_SPEC_ACCNT_NEW1) Then
                    cmd.CommandText = SQL_ALTER_TABLE & MST_SPEC_ACCNT_SETTING & SQL_ADD_COLUMN_SPEC_ACCNT_NEW1
                    cmd.ExecuteNonQuery()
                End If

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

        Private Shared Sub AddColumnSpecAccntSetting2(cmd As SqlCommand)
            Try
                cmd.CommandText = SQL_USE & DB_NAME & SQL_END
                cmd.ExecuteNonQuery()

                Dim tbl_name As String = MST_SPEC_ACCNT_SETTING
                Dim col_name As String = COL_SPEC_ACCNT_NEW2
                cmd.CommandText = SQL_COL_LENGTH_1 & tbl_name & SQL_COL_LENGTH_2 & col_name & SQL_COL_LENGTH_3
                ' A DBNull result from the length query is taken to mean the column is missing,
                ' and only then is it added.
                If IsDBNull(cmd.ExecuteScalar) Then
                    cmd.CommandText = SQL_ALTER_TABLE & tbl_name & SQL_ADD_COLUMN_1 & col_name & SQL_ADD_COLUMN_2
                    cmd.ExecuteNonQuery()
                End If

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Sub

#End Region

#Region "ライセンス"

        ''' <summary>
        ''' ライセンス情報から製品データの2番目の項目を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function GetLicenseProductData() As String
            Dim ret As String
            Dim ret_str As String = ""
            ' An empty registry value returns "" without calling the license library.
            Dim reg_value As String = GetRegValue(REG_KEY_LICENSE, REG_VALUE_LICENSE, "")

            If reg_value = "" Then
                ret = ""
            Else
                Try
                    Dim product_data As String = Peaks.Common64.License.GetProductData(reg_value)
                    If product_data IsNot Nothing Then
                        ' Exactly three comma-separated items are required, and the middle one is
                        ' returned: "a,b,c" gives "b", while "a,b" or "a,b,c,d" give "". Nothing
                        ' from the library, or any exception, also gives "".
                        Dim items As String() = product_data.Split(","c)
                        If items.Length = 3 Then
                            ret_str = items(1)
                        Else
                            ret_str = ""
                        End If
                    Else
                        ret_str = ""
                    End If

                Catch ex As Exception
                    ret_str = ""
                End Try

                ret = ret_str
            End If

            Return ret
        End Function

        ''' <summary>
        ''' 製品の種類を取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function GetProductType() As ProductType
            ' Trial is the fallback for a missing license value, an unrecognised product code, and
            ' any exception, such as MST_SYSTEM having no rows.
            Dim ret As ProductType = ProductType.Trial

            Try
                If GetRegValue(REG_KEY_LICENSE, REG_VALUE_LICENSE, "") <> "" Then
                    Dim product_code As String = ""

                    Using cn As New SqlConnection(CN_STRING_MASTER)
                        cn.Open()
                        Dim cmd As New SqlCommand(SQL_SELECT_ALL & MST_SYSTEM & SQL_END, cn)
                        Using dt As New DataTable
                            dt.Load(cmd.ExecuteReader)
                            Dim dr As DataRow = dt.Rows(0)

                            ' COL_FLG_PRODUCT decides which stored code is decrypted with
                            ' CRYPT_KEY. A DBNull code leaves product_code empty, which matches no
                            ' case below.
                            If CBool(dr(COL_FLG_PRODUCT)) Then
                                If Not IsDBNull(dt.Rows(0)(COL_PRODUCT_CODE_1)) Then
                                    product_code = Peaks.Common64.Crypto.DecryptString(CStr(dr(COL_PRODUCT_CODE_1)), CRYPT_KEY)
                                End If
                            ElseIf Not IsDBNull(dt.Rows(0)(COL_PRODUCT_CODE_2)) Then
                                product_code = Peaks.Common64.Crypto.DecryptString(CStr(dr(COL_PRODUCT_CODE_2)), CRYPT_KEY)
                            End If
                        End Using
                    End Using

                    Select Case product_code
                        Case PRODUCT_CODE_LIGHT
                            ret = ProductType.Light
                        Case PRODUCT_CODE_STANDARD
                            ret = ProductType.Standard
                        Case PRODUCT_CODE_NETWORK
                            ret = ProductType.Network
                        Case PRODUCT_CODE_PROFESSIONAL
                            ret = ProductType.Professional
                        Case PRODUCT_CODE_ENTERPRISE
                            ret = ProductType.Enterprise
                    End Select
                Else
                    ret = ProductType.Trial
                End If

            Catch ex As Exception
            End Try

            Return ret
        End Function

        ''' <summary>
        ''' ネットワーク設定が有効かを取得する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend Shared Function IsNetworkEnabled() As Boolean
            Dim ret As Boolean = False

            Try
                Dim product_type As ProductType = GetProductType()

                ' Trial and Light return False without a query. Standard, Network and Professional
                ' read the flag from TBL_NETWORK. Enterprise matches no case, so ret stays False,
                ' and any exception also gives False.
                Select Case product_type
                    Case ProductType.Trial, ProductType.Light
                        ret = False
                    Case ProductType.Standard, ProductType.Network, ProductType.Professional
                        Using cn As New SqlConnection(CN_STRING)
                            cn.Open()
                            Dim cmd As SqlCommand = cn.CreateCommand
                            cmd.CommandText = SQL_SELECT_NETWORK & TBL_NETWORK & SQL_END
                            ret = CBool(cmd.ExecuteScalar)
                        End Using
                End Select

            Catch ex As Exception
                ret = False
            End Try

            Return ret
        End Function

#End Region

        ''' <summary>
        ''' 旧バージョンのレジストリ関連
        ''' </summary>
        ''' <remarks></remarks>
        Public Class Pck6Registry
            ''' <summary>
            ''' Registry root for the older installation's settings, taken once from REG_ROOT_PCK6.
            ''' </summary>
            Private Shared ReadOnly pck6_reg_root As String = REG_ROOT_PCK6

            Public Shared Function GetRegValue_PCK6(key As String, valueName As String, defaultValue As String) As String
                ' A missing key or value falls back to defaultValue, as in the outer GetRegValue
                ' methods.
                Dim value As Object = Registry.GetValue(pck6_reg_root & DELIMITER_PATH & key, valueName, defaultValue)
                If value IsNot Nothing Then
                    Return value.ToString
                End If
                Return defaultValue
            End Function

            Public Shared Function GetPck6Folder() As String
                ' Same parent-folder computation as IsExistPck6, but without its empty check. With
                ' no registry value, the empty path makes Directory.GetParent throw, so
                ' IsExistPck6 needs to return True before this is called.
                Return Directory.GetParent(GetRegValue_PCK6(REG_KEY_PCK6, REG_VALUE_PCK6_FOLDER, "").TrimEnd("\"c)).FullName & DELIMITER_PATH
            End Function
        End Class

    End Class
End Namespace
