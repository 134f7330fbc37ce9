<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogBloodEvalDefSetting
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
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.tbx_eval = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn_use = New System.Windows.Forms.RadioButton()
        Me.rbtn_not_use = New System.Windows.Forms.RadioButton()
        Me.pnl_eval_def = New System.Windows.Forms.Panel()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_eval_def.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 98)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(600, 48)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(402, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(499, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'tbx_eval
        '
        Me.tbx_eval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_eval.Location = New System.Drawing.Point(77, 8)
        Me.tbx_eval.MaxLength = 70
        Me.tbx_eval.Name = "tbx_eval"
        Me.tbx_eval.Size = New System.Drawing.Size(502, 23)
        Me.tbx_eval.TabIndex = 50
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(14, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 17)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "評価"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "評価使用"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn_not_use)
        Me.GroupBox1.Controls.Add(Me.rbtn_use)
        Me.GroupBox1.Location = New System.Drawing.Point(77, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 40)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'rbtn_use
        '
        Me.rbtn_use.AutoSize = True
        Me.rbtn_use.Location = New System.Drawing.Point(11, 14)
        Me.rbtn_use.Name = "rbtn_use"
        Me.rbtn_use.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use.TabIndex = 0
        Me.rbtn_use.TabStop = True
        Me.rbtn_use.Text = "使用する"
        Me.rbtn_use.UseVisualStyleBackColor = True
        '
        'rbtn_not_use
        '
        Me.rbtn_not_use.AutoSize = True
        Me.rbtn_not_use.Location = New System.Drawing.Point(87, 14)
        Me.rbtn_not_use.Name = "rbtn_not_use"
        Me.rbtn_not_use.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use.TabIndex = 0
        Me.rbtn_not_use.TabStop = True
        Me.rbtn_not_use.Text = "使用しない"
        Me.rbtn_not_use.UseVisualStyleBackColor = True
        '
        'pnl_eval_def
        '
        Me.pnl_eval_def.Controls.Add(Me.tbx_eval)
        Me.pnl_eval_def.Controls.Add(Me.Label3)
        Me.pnl_eval_def.Location = New System.Drawing.Point(0, 45)
        Me.pnl_eval_def.Name = "pnl_eval_def"
        Me.pnl_eval_def.Size = New System.Drawing.Size(600, 53)
        Me.pnl_eval_def.TabIndex = 54
        '
        'DialogBloodEvalDefSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 146)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_eval_def)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogBloodEvalDefSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "採血評価初期化設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_eval_def.ResumeLayout(False)
        Me.pnl_eval_def.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents tbx_eval As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtn_not_use As RadioButton
    Friend WithEvents rbtn_use As RadioButton
    Friend WithEvents pnl_eval_def As Panel
End Class
