<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNumDispUpdWarn
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btn_ok = New System.Windows.Forms.Button()
    Me.pbx_icon = New System.Windows.Forms.PictureBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lbl_info1 = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout()
    CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel1.BackColor = System.Drawing.SystemColors.Control
    Me.Panel1.Controls.Add(Me.btn_ok)
    Me.Panel1.Location = New System.Drawing.Point(0, 118)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(374, 43)
    Me.Panel1.TabIndex = 0
    '
    'btn_ok
    '
    Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_ok.Location = New System.Drawing.Point(289, 9)
    Me.btn_ok.Name = "btn_ok"
    Me.btn_ok.Size = New System.Drawing.Size(75, 25)
    Me.btn_ok.TabIndex = 0
    Me.btn_ok.Text = "OK"
    Me.btn_ok.UseVisualStyleBackColor = True
    '
    'pbx_icon
    '
    Me.pbx_icon.Location = New System.Drawing.Point(14, 17)
    Me.pbx_icon.Name = "pbx_icon"
    Me.pbx_icon.Size = New System.Drawing.Size(32, 32)
    Me.pbx_icon.TabIndex = 48
    Me.pbx_icon.TabStop = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9!)
    Me.Label1.Location = New System.Drawing.Point(55, 17)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(184, 15)
    Me.Label1.TabIndex = 49
    Me.Label1.Text = "UDP送信を使用します。"
    '
    'lbl_info1
    '
    Me.lbl_info1.ForeColor = System.Drawing.Color.Tomato
    Me.lbl_info1.Location = New System.Drawing.Point(55, 45)
    Me.lbl_info1.Name = "lbl_info1"
    Me.lbl_info1.Size = New System.Drawing.Size(300, 60)
    Me.lbl_info1.TabIndex = 50
    Me.lbl_info1.Text = "※着信を受け取るすべてのPCで、プログラムを更新してから使用してください。" & _
    "更新されていないPCには着信が表示されません。"
    '
    'DialogNumDispUpdWarn
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(374, 161)
    Me.ControlBox = False
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.lbl_info1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.pbx_icon)
    Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "DialogNumDispUpdWarn"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "UDP送信の設定"
    Me.Panel1.ResumeLayout(False)
    CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents btn_ok As System.Windows.Forms.Button
  Friend WithEvents pbx_icon As System.Windows.Forms.PictureBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lbl_info1 As System.Windows.Forms.Label
End Class
