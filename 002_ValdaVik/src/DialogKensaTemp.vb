''' <summary>
''' Modal dialog asking whether to keep a saved history entry: the constructor stores its timestamp,
''' Load draws the system asterisk icon into the picture box and builds the prompt, and either
''' button closes the dialog with a distinct result.
''' </summary>
Public Class DialogKensaTemp

    Sub New(modify_date As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        _modifyDate = modify_date

    End Sub

    Private _modifyDate As String

    Private Sub DialogKensaTemp_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim canvas = New Bitmap(pbx_icon.Width, pbx_icon.Height)
        Dim g = Graphics.FromImage(canvas)

        g.DrawIcon(System.Drawing.SystemIcons.Asterisk, 0, 0)

        g.Dispose()

        pbx_icon.Image = canvas

        ' An empty timestamp drops the whole "日時 … " phrase instead of leaving a blank date.
        Dim date_msg As String = If(_modifyDate = "", "", "日時 " & _modifyDate & " ")
        lbl_msg.Text = "以下に保存された履歴があります。新規の場合には保存します。保存に成功、または失敗したら履歴を削除してください。" _
        & vbNewLine & date_msg & "の履歴を保存しますか？"


    End Sub

    Private Sub btn_temp_Click(sender As System.Object, e As System.EventArgs) Handles btn_temp.Click
        ' Yes means the saved history was chosen.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btn_new_Click(sender As System.Object, e As System.EventArgs) Handles btn_new.Click
        ' No means start new.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
End Class
