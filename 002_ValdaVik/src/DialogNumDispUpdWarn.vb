''' <summary>
''' Shows the system warning icon with an OK button, and closes with DialogResult.OK when that
''' button is clicked.
''' </summary>
Public Class DialogNumDispUpdWarn

  Private Sub DialogNumDispUpdWarn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    'アイコン設定
    Using bmp As New Bitmap(pbx_icon.Width, pbx_icon.Height)
      Using g As Graphics = Graphics.FromImage(bmp)
        g.DrawIcon(SystemIcons.Warning, 0, 0)
      End Using
      ' The clone keeps the picture usable after the Using block disposes bmp.
      pbx_icon.Image = CType(bmp.Clone(), Image)
    End Using

  End Sub

  Private Sub Btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

    Me.DialogResult = DialogResult.OK
    Me.Close()

  End Sub
End Class
