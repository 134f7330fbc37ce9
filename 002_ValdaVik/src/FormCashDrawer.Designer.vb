<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCashDrawer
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn_not_use = New System.Windows.Forms.RadioButton()
        Me.rbtn_use = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_cash_drawer = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtn_pc415 = New System.Windows.Forms.RadioButton()
        Me.rbtn_dsm36sus2 = New System.Windows.Forms.RadioButton()
        Me.pnl_port = New System.Windows.Forms.Panel()
        Me.btn_port = New System.Windows.Forms.Button()
        Me.btn_devmgmt = New System.Windows.Forms.Button()
        Me.lbl_port_no = New System.Windows.Forms.Label()
        Me.lbl_port_no_warn = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_cash_drawer.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnl_port.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 227)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(444, 50)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(246, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "保存(&S)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(343, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "取消(&C)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn_not_use)
        Me.GroupBox1.Controls.Add(Me.rbtn_use)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 50)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "キャッシュドロア"
        '
        'rbtn_not_use
        '
        Me.rbtn_not_use.AutoSize = True
        Me.rbtn_not_use.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_not_use.Location = New System.Drawing.Point(227, 21)
        Me.rbtn_not_use.Name = "rbtn_not_use"
        Me.rbtn_not_use.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use.TabIndex = 1
        Me.rbtn_not_use.TabStop = True
        Me.rbtn_not_use.Text = "使用しない"
        Me.rbtn_not_use.UseVisualStyleBackColor = True
        '
        'rbtn_use
        '
        Me.rbtn_use.AutoSize = True
        Me.rbtn_use.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_use.Location = New System.Drawing.Point(155, 21)
        Me.rbtn_use.Name = "rbtn_use"
        Me.rbtn_use.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use.TabIndex = 0
        Me.rbtn_use.TabStop = True
        Me.rbtn_use.Text = "使用する"
        Me.rbtn_use.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "キャッシュドロア"
        '
        'pnl_cash_drawer
        '
        Me.pnl_cash_drawer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_cash_drawer.Controls.Add(Me.GroupBox2)
        Me.pnl_cash_drawer.Controls.Add(Me.pnl_port)
        Me.pnl_cash_drawer.Enabled = False
        Me.pnl_cash_drawer.Location = New System.Drawing.Point(0, 65)
        Me.pnl_cash_drawer.Name = "pnl_cash_drawer"
        Me.pnl_cash_drawer.Size = New System.Drawing.Size(444, 163)
        Me.pnl_cash_drawer.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn_pc415)
        Me.GroupBox2.Controls.Add(Me.rbtn_dsm36sus2)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(238, 76)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "フレームワーク"
        '
        'rbtn_pc415
        '
        Me.rbtn_pc415.AutoSize = True
        Me.rbtn_pc415.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_pc415.Location = New System.Drawing.Point(13, 23)
        Me.rbtn_pc415.Name = "rbtn_pc415"
        Me.rbtn_pc415.Size = New System.Drawing.Size(206, 19)
        Me.rbtn_pc415.TabIndex = 0
        Me.rbtn_pc415.TabStop = True
        Me.rbtn_pc415.Text = "iOpen PC415 シリアル接続タイプ"
        Me.rbtn_pc415.UseVisualStyleBackColor = True
        '
        'rbtn_dsm36sus2
        '
        Me.rbtn_dsm36sus2.AutoSize = True
        Me.rbtn_dsm36sus2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_dsm36sus2.Location = New System.Drawing.Point(13, 45)
        Me.rbtn_dsm36sus2.Name = "rbtn_dsm36sus2"
        Me.rbtn_dsm36sus2.Size = New System.Drawing.Size(161, 19)
        Me.rbtn_dsm36sus2.TabIndex = 1
        Me.rbtn_dsm36sus2.TabStop = True
        Me.rbtn_dsm36sus2.Text = "CASIO DSM-360SUS2"
        Me.rbtn_dsm36sus2.UseVisualStyleBackColor = True
        '
        'pnl_port
        '
        Me.pnl_port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_port.Controls.Add(Me.btn_port)
        Me.pnl_port.Controls.Add(Me.btn_devmgmt)
        Me.pnl_port.Controls.Add(Me.lbl_port_no)
        Me.pnl_port.Controls.Add(Me.lbl_port_no_warn)
        Me.pnl_port.Controls.Add(Me.Label11)
        Me.pnl_port.Location = New System.Drawing.Point(16, 96)
        Me.pnl_port.Name = "pnl_port"
        Me.pnl_port.Size = New System.Drawing.Size(412, 52)
        Me.pnl_port.TabIndex = 13
        Me.pnl_port.Visible = False
        '
        'btn_port
        '
        Me.btn_port.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_port.Location = New System.Drawing.Point(159, 13)
        Me.btn_port.Name = "btn_port"
        Me.btn_port.Size = New System.Drawing.Size(50, 24)
        Me.btn_port.TabIndex = 12
        Me.btn_port.Text = "設定"
        Me.btn_port.UseVisualStyleBackColor = True
        '
        'btn_devmgmt
        '
        Me.btn_devmgmt.Location = New System.Drawing.Point(293, 21)
        Me.btn_devmgmt.Name = "btn_devmgmt"
        Me.btn_devmgmt.Size = New System.Drawing.Size(113, 24)
        Me.btn_devmgmt.TabIndex = 7
        Me.btn_devmgmt.TabStop = False
        Me.btn_devmgmt.Text = "デバイスマネージャー"
        Me.btn_devmgmt.UseVisualStyleBackColor = True
        '
        'lbl_port_no
        '
        Me.lbl_port_no.AutoSize = True
        Me.lbl_port_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_port_no.ForeColor = System.Drawing.Color.Gray
        Me.lbl_port_no.Location = New System.Drawing.Point(73, 17)
        Me.lbl_port_no.Name = "lbl_port_no"
        Me.lbl_port_no.Size = New System.Drawing.Size(86, 15)
        Me.lbl_port_no.TabIndex = 11
        Me.lbl_port_no.Text = "未選択(COM9)"
        '
        'lbl_port_no_warn
        '
        Me.lbl_port_no_warn.AutoSize = True
        Me.lbl_port_no_warn.Font = New System.Drawing.Font("ＭＳ ゴシック", 7.5!)
        Me.lbl_port_no_warn.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_port_no_warn.Location = New System.Drawing.Point(5, 33)
        Me.lbl_port_no_warn.Name = "lbl_port_no_warn"
        Me.lbl_port_no_warn.Size = New System.Drawing.Size(144, 13)
        Me.lbl_port_no_warn.TabIndex = 9
        Me.lbl_port_no_warn.Text = ""
        Me.lbl_port_no_warn.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "通信ポート："
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 0)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormCashDrawer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.pnl_cash_drawer)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormCashDrawer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "キャッシュドロア設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_cash_drawer.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnl_port.ResumeLayout(False)
        Me.pnl_port.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_not_use As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_use As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnl_cash_drawer As System.Windows.Forms.Panel
    Friend WithEvents btn_devmgmt As System.Windows.Forms.Button
    Friend WithEvents rbtn_pc415 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_dsm36sus2 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_port As System.Windows.Forms.Button
    Friend WithEvents lbl_port_no As System.Windows.Forms.Label
    Friend WithEvents lbl_port_no_warn As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_port As System.Windows.Forms.Panel
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
