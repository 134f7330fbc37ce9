<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaTemp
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
        Me.btn_new = New System.Windows.Forms.Button()
        Me.btn_temp = New System.Windows.Forms.Button()
        Me.pbx_icon = New System.Windows.Forms.PictureBox()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_new)
        Me.Panel1.Controls.Add(Me.btn_temp)
        Me.Panel1.Location = New System.Drawing.Point(0, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(344, 60)
        Me.Panel1.TabIndex = 52
        '
        'btn_new
        '
        Me.btn_new.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_new.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_new.Location = New System.Drawing.Point(243, 12)
        Me.btn_new.Name = "btn_new"
        Me.btn_new.Size = New System.Drawing.Size(90, 37)
        Me.btn_new.TabIndex = 2
        Me.btn_new.Text = "新規"
        Me.btn_new.UseVisualStyleBackColor = True
        '
        'btn_temp
        '
        Me.btn_temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_temp.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_temp.Location = New System.Drawing.Point(146, 12)
        Me.btn_temp.Name = "btn_temp"
        Me.btn_temp.Size = New System.Drawing.Size(90, 37)
        Me.btn_temp.TabIndex = 3
        Me.btn_temp.Text = "一時保存"
        Me.btn_temp.UseVisualStyleBackColor = True
        '
        'pbx_icon
        '
        Me.pbx_icon.Location = New System.Drawing.Point(14, 17)
        Me.pbx_icon.Name = "pbx_icon"
        Me.pbx_icon.Size = New System.Drawing.Size(32, 32)
        Me.pbx_icon.TabIndex = 53
        Me.pbx_icon.TabStop = False
        '
        'lbl_msg
        '
        Me.lbl_msg.AutoSize = False
        Me.lbl_msg.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg.Location = New System.Drawing.Point(58, 17)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(260, 92)
        Me.lbl_msg.TabIndex = 54
        Me.lbl_msg.Text = "以下に保存された履歴があります。新規の場合には保存は成" & _
    "功、または失敗の後、履歴を消してください"
        '
        'DialogKensaTemp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(344, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_msg)
        Me.Controls.Add(Me.pbx_icon)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogKensaTemp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "一時保存履歴が存在します"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_new As System.Windows.Forms.Button
    Friend WithEvents btn_temp As System.Windows.Forms.Button
    Friend WithEvents pbx_icon As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
End Class
