''' <summary>
''' Modal dialog with two modes, chosen by which constructor is used. In Locked mode it says the
''' update cannot proceed and lists the locked specification nicknames. In PendSpec mode it reports
''' how many specification records changed and asks for confirmation. The Load handler builds the
''' layout for the stored mode. The buttons set DialogResult, and the caller reads
''' is_update_check_flg after the dialog closes.
''' </summary>
Public Class DialogRyokinUpdateCheck

    Enum MsgType
        Locked
        PendSpec
    End Enum

    ''' <summary>
    ''' Locked-mode constructor. The list must not be Nothing, because Load iterates it in this
    ''' mode.
    ''' </summary>
    Public Sub New(ByVal msg_type As MsgType, ByVal nicknames As List(Of String))
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _msg_type = msg_type
        _nicknames = nicknames
    End Sub

    ''' <summary>
    ''' PendSpec-mode constructor. _nicknames stays Nothing here, which is harmless because only the
    ''' Locked branch reads it.
    ''' </summary>
    Public Sub New(ByVal msg_type As MsgType, ByVal pencspec_count As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _msg_type = msg_type
        _pencspec_count = pencspec_count
    End Sub

    Private _msg_type As MsgType = ValdaVik.DialogRyokinUpdateCheck.MsgType.Locked
    Private _nicknames As List(Of String)
    Private _pencspec_count As Integer

    ''' <summary>
    ''' Stays False unless the update button is clicked in PendSpec mode, where it copies the
    ''' checkbox state.
    ''' </summary>
    Friend is_update_check_flg As Boolean = False

    Private Sub DialogRyokinUpdateCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case _msg_type
            Case MsgType.Locked
                btn_update.Visible = False
                btn_cancel.Text = "閉じる"
                ' The system icon is drawn onto a bitmap the size of the picture box and shown as
                ' its image.
                Dim tmp_bmp As New Bitmap(pbx_icon.Width, pbx_icon.Height)
                Using g As Graphics = Graphics.FromImage(tmp_bmp)
                    g.DrawIcon(SystemIcons.Exclamation, 0, 0)
                    g.Dispose()
                End Using
                pbx_icon.Image = tmp_bmp
                lbl_info1.Text = "確定出力情報があるため更新することができません。"
                lbl_msg.Text = "ロックがかかっている仕様書一覧："
                ' Names are separated by CRLF with no break before the first. For example,
                ' ["A","B"] gives the header followed by "A" on the same line, then "B" on the
                ' next line.
                For i As Integer = 0 To _nicknames.Count - 1
                    If i <> 0 Then
                        lbl_msg.Text += vbCrLf
                    End If
                    lbl_msg.Text += _nicknames(i)
                Next
                lbl_info2.Visible = False
                cbx_is_update.Visible = False
                Me.Size = New Size(Me.Width, 240)

            Case MsgType.PendSpec
                Dim tmp_bmp As New Bitmap(pbx_icon.Width, pbx_icon.Height)
                Dim strmsg As String
                Using g As Graphics = Graphics.FromImage(tmp_bmp)
                    g.DrawIcon(SystemIcons.Information, 0, 0)
                    g.Dispose()
                End Using
                pbx_icon.Image = tmp_bmp
                strmsg = ""
                lbl_info1.AutoSize = False
                lbl_info1.Size = New Size(lbl_info1.Width, 32)
                lbl_info1.Text = "制御使用区分が変わった仕様書が" & _pencspec_count & "レコードありました。"
                lbl_info1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
                strmsg += "クラウドに保存している仕様書レコードは全て削除され、" & vbCrLf
                strmsg += "代わりに発電所に保存している仕様書から再登録されます。"
                lbl_msg.Text = strmsg
                ' Stacks the message directly under info1 and the warning under the message, since
                ' info1 was resized to 32 pixels above.
                lbl_msg.Location = New System.Drawing.Point(lbl_info1.Left, lbl_info1.Top + lbl_info1.Height)
                lbl_warn.Top = lbl_msg.Bottom
                lbl_warn.Visible = True
                Me.Size = New Size(510, 270)

        End Select

    End Sub

    Private Sub btn_update_Click(sender As Object, e As EventArgs) Handles btn_update.Click
        ' The checkbox is only consulted in PendSpec mode.
        If _msg_type = MsgType.PendSpec Then
            is_update_check_flg = cbx_is_update.Checked
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Fills a table with every row of the lock table and appends each row's SIYOSYO_NICKNAME to
    ''' the caller's list without clearing it first. Returns True when at least one row exists.
    ''' </summary>
    Private Function get_spec_kengen(ByRef nicknames As List(Of String)) As Boolean

        Dim is_rock As Boolean = False
        Dim da_lock As New SqlClient.SqlDataAdapter("SELECT * FROM " & TBL_SPEC_LOCK, G_ADO)
        Dim dt_lock As New DataTable
        da_lock.Fill(dt_lock)

        If dt_lock.Rows.Count > 0 Then
            is_rock = True
            For Each row As DataRow In dt_lock.Rows
                nicknames.Add(CType(row("SIYOSYO_NICKNAME"), String))
            Next
        Else
            is_rock = False
        End If

        Return is_rock

    End Function

End Class
