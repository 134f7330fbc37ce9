''' <summary>
''' Modal dialog asking whether to load temporarily saved input or start a new entry; the save date
''' given to the constructor is read at Load to build the message, and the button the user clicks is
''' returned to the caller as DialogResult Yes or No.
''' </summary>
Public Class DialogRyokinTemp

    ''' <summary>
    ''' When empty, Load leaves the date line out, but its line break stays, so the message shows a
    ''' blank line there.
    ''' </summary>
    Dim modify_date As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal modify_date As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.modify_date = modify_date
    End Sub


    ''' <summary>
    ''' Load時
    ''' </summary>
    Private Sub DialogRyokinTemp_Load(sender As Object, e As EventArgs) Handles Me.Load

        'アイコン設定
        Dim bmp As Bitmap = New Bitmap(pbx_icon.Width, pbx_icon.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.DrawIcon(SystemIcons.Asterisk, 0, 0)
        ' Only the Graphics is disposed; the bitmap lives on as the icon image.
        g.Dispose()
        pbx_icon.Image = bmp

        'メッセージ
        Dim modify_date_str As String = If(modify_date = "", "", _
                                  Resources.HEADER_SAVE_DATE & modify_date & Resources.HEADER_SAVE_DATE_END)
        lbl_msg.Text = (Resources.TempDialog_QuestionMessage & vbCrLf & _
                        Resources.TempDialog_QuestionMessageDetail1 & vbCrLf & _
                        modify_date_str & vbCrLf & _
                        Resources.TempDialog_QuestionMessageDetail2)

    End Sub


    ''' <summary>
    ''' Shown時
    ''' </summary>
    Private Sub DialogRyokinTemp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus moves to a dummy button so neither answer button holds focus when the dialog first
        ' appears.
        btn_dummy.Focus()
    End Sub

    ''' <summary>
    ''' 一時保存を読み込むイベント
    ''' </summary>
    Private Sub btn_temp_Click(sender As Object, e As EventArgs) Handles btn_temp.Click
        ' Yes tells the caller to load the saved input; Close ends ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' 新規入力イベント
    ''' </summary>
    Private Sub btn_new_Click(sender As Object, e As EventArgs) Handles btn_new.Click
        ' No tells the caller to start a new entry.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
End Class
