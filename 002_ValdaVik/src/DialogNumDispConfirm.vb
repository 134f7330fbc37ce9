''' <summary>
''' Yes/no confirmation dialog that draws the system information icon on load, and hides the second
''' info label and shrinks itself to 180 pixels when the constructor flag is False; each button sets
''' DialogResult and closes.
''' </summary>
Public Class DialogNumDispConfirm

  Private m_ci_disp As Boolean = False   '値情報の表示

  Friend Sub New(ByVal ci_disp As Boolean)

    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。
    m_ci_disp = ci_disp

  End Sub

  Private Sub DialogNumDispConfirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    'アイコン設定
    Using bmp As New Bitmap(pbx_icon.Width, pbx_icon.Height)
      Using g As Graphics = Graphics.FromImage(bmp)
        g.DrawIcon(SystemIcons.Information, 0, 0)
        g.Dispose()
      End Using
      ' Store a clone because the bitmap is disposed when this Using block ends.
      pbx_icon.Image = CType(bmp.Clone(), Image)
      bmp.Dispose()
    End Using


    '値情報の表示がない場合
    If Not m_ci_disp Then
      'ダイアログの高さを小さくして余白を詰める
      Me.Top = Me.Top + (Me.Height - 180) \ 2
      ' Top was first moved down by half the height reduction, so the center stays put; e.g. a
      ' 260-pixel dialog moves down 40.
      Me.Height = 180
      '余分なデータを非表示に
      Me.lbl_info2.Visible = False
    End If
  End Sub

  Private Sub Btn_yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_yes.Click

    ' The caller reads this from ShowDialog.
    Me.DialogResult = DialogResult.Yes
    Me.Close()

  End Sub

  Private Sub Btn_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_no.Click

    Me.DialogResult = DialogResult.No
    Me.Close()

  End Sub
End Class
