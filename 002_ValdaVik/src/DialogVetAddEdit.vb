' Dialog form that either appends a row to a caller's DataTable or edits an existing row in place,
' depending on whether the constructor receives a row. Load fills the three text boxes from the
' edited row and attaches the input handlers. The OK click writes the box contents into the table
' and then sets DialogResult, so the caller's table has already changed when the dialog closes.
' Helper routines compare and trim text by its encoded byte count.
Imports W
Imports System.Text

Public Class DialogVetAddEdit
    ''' <summary>
    ''' Shared, so one encoding instance serves every dialog and the shared trimming routine below.
    ''' </summary>
    Private Shared sjisEnc As Encoding = Encoding.GetEncoding(ap.bpm)
    Private dt_vet As DataTable
    ''' <summary>
    ''' Nothing selects add mode and a row selects edit mode; both Load and the OK click branch on
    ''' this.
    ''' </summary>
    Private row_edit As DataRow = Nothing
    Private nick_edit As String = Nothing

    Public Sub New(ByVal dt_vet As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.dt_vet = dt_vet
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogVetAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        If row_edit Is Nothing Then
            'ダイアログの表題
            Me.Text = ap.epp
            Me.btn_ok.Text = ap.bdm

        Else
            Me.Text = ap.epq
            Me.btn_ok.Text = ap.bdk
            nick_edit = CStr(row_edit.Item(ap.ejq))    '編集中のニックネームをキープしておく
            Me.tbx_nickname.Text = nick_edit
            Me.tbx_vettitle.Text = CStr(row_edit.Item(ap.ejr))
            Me.tbx_vetname.Text = CStr(row_edit.Item(ap.ejs))

        End If

        'TextBox関係のイベントハンドラー
        AddHandler Me.tbx_nickname.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_nickname.Enter, AddressOf SelectAllWhenEnter
        AddHandler Me.tbx_nickname.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_nickname.KeyPress, AddressOf PressKeyOnlyNumeric_ForTextBox
        AddHandler Me.tbx_nickname.TextChanged, AddressOf ExchangeZenToHan

        AddHandler Me.tbx_vettitle.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_vettitle.Enter, AddressOf SelectAllWhenEnter
        AddHandler Me.tbx_vettitle.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_vettitle.KeyPress, AddressOf TextBoxByteSizeLimit
        Me.tbx_vettitle.ImeMode = ImeMode.Hiragana

        AddHandler Me.tbx_vetname.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_vetname.Enter, AddressOf SelectAllWhenEnter
        AddHandler Me.tbx_vetname.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_vetname.KeyPress, AddressOf TextBoxByteSizeLimit
        Me.tbx_vetname.ImeMode = ImeMode.Hiragana


    End Sub

    Private Sub DialogVetAddEdit_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If row_edit Is Nothing Then
            Dim row As DataRow = Me.dt_vet.NewRow
            row(ap.ekf) = -1 'id は新規の場合は一旦-1をセットする
            row(ap.ejq) = Me.tbx_nickname.Text
            row(ap.ejr) = Me.tbx_vettitle.Text
            row(ap.ejs) = Me.tbx_vetname.Text
            ' The order value is one past the current row count, read before the add, e.g. 3
            ' existing rows gives 4.
            row(ap.ejt) = Me.dt_vet.Rows.Count + 1
            ' The new row goes straight into the shared table; the caller receives no separate
            ' copy to commit.
            Me.dt_vet.Rows.Add(row)
        Else
            ' Edit mode writes directly into the caller's row, so the change shows through the
            ' table without adding a row.
            row_edit.Item(ap.ejq) = Me.tbx_nickname.Text
            row_edit.Item(ap.ejr) = Me.tbx_vettitle.Text
            row_edit.Item(ap.ejs) = Me.tbx_vetname.Text
        End If

        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Function HasZenkaku(s As String) As Boolean    '文字列の中に全角文字があればTrue

        ' Len counts characters and GetByteCount counts encoded bytes; any character needing more
        ' than one byte makes them differ, e.g. three characters encoding to four bytes gives
        ' True.
        If Len(s) = Encoding.GetEncoding(ap.bpm).GetByteCount(s) Then
            Return False
        Else
            Return True
        End If

    End Function
    '文字列が2byte文字で設定された文字数以上になった場合それ以上入力されない
    Private Shared Sub LimitTextByteSize(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim t As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        Dim b As Byte() = sjisEnc.GetBytes(t.Text)
        Dim i As Integer = t.MaxLength
        ' Text longer than MaxLength bytes is cut to its first MaxLength bytes, e.g. MaxLength 10
        ' with 11 bytes keeps bytes 0 to 9.
        If b.Length > t.MaxLength Then
            '全角が入力できないとき
            Dim s As String = sjisEnc.GetString(b, 0, i)
            '全角が入力できないとき（文字化け）
            If s.EndsWith("?") Then
                ' A cut through a multi-byte character decodes to a trailing ?, so one byte fewer
                ' is kept to drop the broken half.
                s = sjisEnc.GetString(b, 0, i - 1)
            End If
            '再表示時に一時的にTextChangedイベントハンドラを削除する
            RemoveHandler t.TextChanged, AddressOf LimitTextByteSize
            ' Setting Text raises TextChanged, so the handler is detached around this assignment
            ' to keep the routine from re-entering itself.
            t.Text = s
            'カーソルが文字列の最後にくるようにする
            t.SelectionStart = t.TextLength
            '再表示時にTextChangedイベントハンドラを元に戻す
            AddHandler t.TextChanged, AddressOf LimitTextByteSize
        End If
    End Sub

    'LeadByteかどうかを返す
    Private Shared Function IsLeadByte(b As Byte) As Boolean
        ' Because each byte is compared through Chr, the first range includes both of its ends
        ' while the second excludes E0 and FC themselves.
        If (Chr(b) >= Chr(&H81) And Chr(b) <= Chr(&H9F)) Or _
            (Chr(b) > Chr(&HE0) And Chr(b) < Chr(&HFC)) Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
