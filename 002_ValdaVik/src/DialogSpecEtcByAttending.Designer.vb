<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSpecEtcByAttending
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.gbx_use = New System.Windows.Forms.GroupBox()
        Me.rbtn_not_use = New System.Windows.Forms.RadioButton()
        Me.rbtn_use = New System.Windows.Forms.RadioButton()
        Me.pnl_msg = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.gbx_use.SuspendLayout()
        Me.pnl_msg.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Controls.Add(Me.btn_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 45)
        Me.Panel1.TabIndex = 3
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(359, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(277, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "ＯＫ"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'gbx_use
        '
        Me.gbx_use.Controls.Add(Me.rbtn_not_use)
        Me.gbx_use.Controls.Add(Me.rbtn_use)
        Me.gbx_use.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_use.Location = New System.Drawing.Point(20, 13)
        Me.gbx_use.Name = "gbx_use"
        Me.gbx_use.Size = New System.Drawing.Size(180, 50)
        Me.gbx_use.TabIndex = 1
        Me.gbx_use.TabStop = False
        Me.gbx_use.Text = "担当医別の明細"
        '
        'rbtn_not_use
        '
        Me.rbtn_not_use.AutoSize = True
        Me.rbtn_not_use.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_not_use.Location = New System.Drawing.Point(91, 21)
        Me.rbtn_not_use.Name = "rbtn_not_use"
        Me.rbtn_not_use.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use.TabIndex = 1
        Me.rbtn_not_use.TabStop = True
        Me.rbtn_not_use.Text = "しない"
        Me.rbtn_not_use.UseVisualStyleBackColor = True
        '
        'rbtn_use
        '
        Me.rbtn_use.AutoSize = True
        Me.rbtn_use.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_use.Location = New System.Drawing.Point(12, 21)
        Me.rbtn_use.Name = "rbtn_use"
        Me.rbtn_use.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use.TabIndex = 0
        Me.rbtn_use.TabStop = True
        Me.rbtn_use.Text = "する"
        Me.rbtn_use.UseVisualStyleBackColor = True
        '
        'pnl_msg
        '
        Me.pnl_msg.Controls.Add(Me.Label2)
        Me.pnl_msg.Controls.Add(Me.Label1)
        Me.pnl_msg.Location = New System.Drawing.Point(20, 87)
        Me.pnl_msg.Name = "pnl_msg"
        Me.pnl_msg.Size = New System.Drawing.Size(400, 75)
        Me.pnl_msg.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Tomato
        Me.Label2.Location = New System.Drawing.Point(0, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(403, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "明細を担当医別に分けて作成します。"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 30)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "会計時に担当医ごとの明細が作られます。"
        '
        'DialogSpecEtcByAttending
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_msg)
        Me.Controls.Add(Me.gbx_use)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSpecEtcByAttending"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "担当医別明細の設定"
        Me.Panel1.ResumeLayout(False)
        Me.gbx_use.ResumeLayout(False)
        Me.gbx_use.PerformLayout()
        Me.pnl_msg.ResumeLayout(False)
        Me.pnl_msg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_use As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_not_use As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_use As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_msg As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
