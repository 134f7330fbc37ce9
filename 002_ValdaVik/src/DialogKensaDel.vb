''' <summary>
''' Confirmation dialog that shows a message built around the name given to its constructor, next to
''' an asterisk icon, and returns OK or Cancel through DialogResult.
''' </summary>
Public Class DialogKensaDel

    Dim kensa_name As String

    Public Sub New(ByVal kensa_name As String)
        Me.InitializeComponent()
        Me.kensa_name = kensa_name
    End Sub

    Private Sub DialogKensaDel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The system icon is drawn onto a bitmap the size of the picture box, which then displays
        ' that bitmap.
        Dim bmp As New Bitmap(pbx_icon.Width, pbx_icon.Height)
        With Graphics.FromImage(bmp)
            .DrawIcon(System.Drawing.SystemIcons.Asterisk, 0, 0)
            .Dispose()
        End With

        pbx_icon.Image = bmp

        Dim message As String = MESSAGE_001 & kensa_name & MESSAGE_002

        Me.lbl_msg.Text = message
        ' The form grows by however far the label exceeds 290 pixels, so a 350-pixel label widens
        ' the form by 60.
        If Me.lbl_msg.Width > 290 Then
            Me.Width = Me.Width + (Me.lbl_msg.Width - 290)
        End If
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
