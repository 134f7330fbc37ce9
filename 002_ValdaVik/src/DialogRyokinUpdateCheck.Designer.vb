<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRyokinUpdateCheck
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
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_update = New System.Windows.Forms.Button()
        Me.lbl_info2 = New System.Windows.Forms.Label()
        Me.lbl_info1 = New System.Windows.Forms.Label()
        Me.pbx_icon = New System.Windows.Forms.PictureBox()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.cbx_is_update = New System.Windows.Forms.CheckBox()
        Me.lbl_warn = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Controls.Add(Me.btn_update)
        Me.Panel1.Location = New System.Drawing.Point(0, 183)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(474, 48)
        Me.Panel1.TabIndex = 0
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(383, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(80, 26)
        Me.btn_cancel.TabIndex = 0
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_update
        '
        Me.btn_update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_update.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btn_update.Location = New System.Drawing.Point(296, 11)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(80, 26)
        Me.btn_update.TabIndex = 1
        Me.btn_update.Text = "更新する"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'lbl_info2
        '
        Me.lbl_info2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_info2.AutoSize = True
        Me.lbl_info2.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lbl_info2.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_info2.Location = New System.Drawing.Point(58, 145)
        Me.lbl_info2.Name = "lbl_info2"
        Me.lbl_info2.Size = New System.Drawing.Size(282, 15)
        Me.lbl_info2.TabIndex = 55
        Me.lbl_info2.Text = "※ facomと通信してください。（マスタ更新完了通知）"
        '
        'lbl_info1
        '
        Me.lbl_info1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_info1.Location = New System.Drawing.Point(58, 17)
        Me.lbl_info1.Name = "lbl_info1"
        Me.lbl_info1.Size = New System.Drawing.Size(325, 72)
        Me.lbl_info1.TabIndex = 56
        Me.lbl_info1.Text = "No information."
        Me.lbl_info1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg.Location = New System.Drawing.Point(58, 103)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(88, 30)
        Me.lbl_msg.TabIndex = 56
        Me.lbl_msg.Text = "変更日時(仮)     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変更対象レコード変更対象レコード"
        '
        'cbx_is_update
        '
        Me.cbx_is_update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_is_update.AutoSize = True
        Me.cbx_is_update.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbx_is_update.Location = New System.Drawing.Point(61, 107)
        Me.cbx_is_update.Name = "cbx_is_update"
        Me.cbx_is_update.Size = New System.Drawing.Size(225, 34)
        Me.cbx_is_update.TabIndex = 57
        Me.cbx_is_update.Text = "記録されている仕様書を更新します。"
        Me.cbx_is_update.UseVisualStyleBackColor = True
        '
        'lbl_warn
        '
        Me.lbl_warn.AutoSize = True
        Me.lbl_warn.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_warn.Location = New System.Drawing.Point(58, 77)
        Me.lbl_warn.Name = "lbl_warn"
        Me.lbl_warn.Size = New System.Drawing.Size(415, 15)
        Me.lbl_warn.TabIndex = 58
        Me.lbl_warn.Text = "※データベース登録のタイミングで、制御使用区分が変わっている仕様書がありました。"
        Me.lbl_warn.Visible = False
        '
        'DialogRyokinUpdateCheck
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(474, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_warn)
        Me.Controls.Add(Me.cbx_is_update)
        Me.Controls.Add(Me.lbl_msg)
        Me.Controls.Add(Me.lbl_info1)
        Me.Controls.Add(Me.lbl_info2)
        Me.Controls.Add(Me.pbx_icon)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRyokinUpdateCheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "料金最新化案内"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_cancel As Button
    Friend WithEvents btn_update As Button
    Friend WithEvents pbx_icon As PictureBox
    Friend WithEvents lbl_info2 As Label
    Friend WithEvents lbl_info1 As Label
    Friend WithEvents lbl_msg As Label
    Friend WithEvents cbx_is_update As CheckBox
    Friend WithEvents lbl_warn As Label
End Class
