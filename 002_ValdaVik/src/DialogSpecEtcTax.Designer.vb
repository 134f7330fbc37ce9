<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSpecEtcTax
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

    'Windows フォームデザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnl_tax_rate = New System.Windows.Forms.Panel
        Me.tbx_tax_rate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbbx_taxtype = New System.Windows.Forms.ComboBox
        Me.pnl_outtax = New System.Windows.Forms.Panel
        Me.gbx_outtax = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbtn_outtax_round5 = New System.Windows.Forms.RadioButton
        Me.rbtn_outtax_round4 = New System.Windows.Forms.RadioButton
        Me.rbtn_outtax_round3 = New System.Windows.Forms.RadioButton
        Me.rbtn_outtax_round2 = New System.Windows.Forms.RadioButton
        Me.rbtn_outtax_round1 = New System.Windows.Forms.RadioButton
        Me.pnl_intax = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbbx_intax_round = New System.Windows.Forms.ComboBox
        Me.gbx_intax = New System.Windows.Forms.GroupBox
        Me.lbl_disp3_ex = New System.Windows.Forms.Label
        Me.lbl_disp2_ex = New System.Windows.Forms.Label
        Me.lbl_disp1_ex = New System.Windows.Forms.Label
        Me.rbtn_intax_disp3 = New System.Windows.Forms.RadioButton
        Me.rbtn_intax_disp2 = New System.Windows.Forms.RadioButton
        Me.rbtn_intax_disp1 = New System.Windows.Forms.RadioButton
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_tax_rate.SuspendLayout()
        Me.pnl_outtax.SuspendLayout()
        Me.gbx_outtax.SuspendLayout()
        Me.pnl_intax.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbx_intax.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 308)
        Me.Panel2.Name = CStr(W.ap.bfc())
        Me.Panel2.Size = New System.Drawing.Size(550, 50)
        Me.Panel2.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(CStr(W.ap.bdz()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(352, 11)
        Me.btn_ok.Name = CStr(W.ap.bdb())
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = CStr(W.ap.boz())
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CStr(W.ap.bdz()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(449, 11)
        Me.btn_cancel.Name = CStr(W.ap.bcz())
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = CStr(W.ap.bda())
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnl_tax_rate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbbx_taxtype)
        Me.GroupBox1.Controls.Add(Me.pnl_outtax)
        Me.GroupBox1.Controls.Add(Me.pnl_intax)
        Me.GroupBox1.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox1.Name = CStr(W.ap.bde())
        Me.GroupBox1.Size = New System.Drawing.Size(512, 276)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = CStr(W.ap.ipm())
        '
        'pnl_tax_rate
        '
        Me.pnl_tax_rate.Controls.Add(Me.tbx_tax_rate)
        Me.pnl_tax_rate.Controls.Add(Me.Label3)
        Me.pnl_tax_rate.Controls.Add(Me.Label2)
        Me.pnl_tax_rate.Location = New System.Drawing.Point(21, 56)
        Me.pnl_tax_rate.Name = CStr(W.ap.ipn())
        Me.pnl_tax_rate.Size = New System.Drawing.Size(123, 30)
        Me.pnl_tax_rate.TabIndex = 1
        '
        'tbx_tax_rate
        '
        Me.tbx_tax_rate.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_tax_rate.Location = New System.Drawing.Point(64, 4)
        Me.tbx_tax_rate.MaxLength = 2
        Me.tbx_tax_rate.Name = CStr(W.ap.ipo())
        Me.tbx_tax_rate.Size = New System.Drawing.Size(23, 23)
        Me.tbx_tax_rate.TabIndex = 2
        Me.tbx_tax_rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(88, 8)
        Me.Label3.Name = CStr(W.ap.bec())
        Me.Label3.Size = New System.Drawing.Size(19, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = CStr(W.ap.ewh())
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 8)
        Me.Label2.Name = CStr(W.ap.bee())
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = CStr(W.ap.ipp())
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = CStr(W.ap.bdp())
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = CStr(W.ap.ipq())
        '
        'cbbx_taxtype
        '
        Me.cbbx_taxtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_taxtype.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_taxtype.FormattingEnabled = True
        Me.cbbx_taxtype.Items.AddRange(New Object() {W.ap.dko(), W.ap.dkn(), W.ap.dkp()})
        Me.cbbx_taxtype.Location = New System.Drawing.Point(85, 28)
        Me.cbbx_taxtype.Name = CStr(W.ap.ipr())
        Me.cbbx_taxtype.Size = New System.Drawing.Size(60, 23)
        Me.cbbx_taxtype.TabIndex = 0
        '
        'pnl_outtax
        '
        Me.pnl_outtax.Controls.Add(Me.gbx_outtax)
        Me.pnl_outtax.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_outtax.Location = New System.Drawing.Point(119, 95)
        Me.pnl_outtax.Name = CStr(W.ap.ips())
        Me.pnl_outtax.Size = New System.Drawing.Size(443, 165)
        Me.pnl_outtax.TabIndex = 2
        '
        'gbx_outtax
        '
        Me.gbx_outtax.Controls.Add(Me.Label7)
        Me.gbx_outtax.Controls.Add(Me.rbtn_outtax_round5)
        Me.gbx_outtax.Controls.Add(Me.rbtn_outtax_round4)
        Me.gbx_outtax.Controls.Add(Me.rbtn_outtax_round3)
        Me.gbx_outtax.Controls.Add(Me.rbtn_outtax_round2)
        Me.gbx_outtax.Controls.Add(Me.rbtn_outtax_round1)
        Me.gbx_outtax.Location = New System.Drawing.Point(0, 0)
        Me.gbx_outtax.Name = CStr(W.ap.ipt())
        Me.gbx_outtax.Size = New System.Drawing.Size(418, 150)
        Me.gbx_outtax.TabIndex = 0
        Me.gbx_outtax.TabStop = False
        Me.gbx_outtax.Text = CStr(W.ap.ipu())
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(154, 22)
        Me.Label7.Name = CStr(W.ap.bjl())
        Me.Label7.Size = New System.Drawing.Size(246, 52)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = CStr(W.ap.ipv())
        '
        'rbtn_outtax_round5
        '
        Me.rbtn_outtax_round5.AutoSize = True
        Me.rbtn_outtax_round5.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_outtax_round5.Location = New System.Drawing.Point(16, 118)
        Me.rbtn_outtax_round5.Name = CStr(W.ap.ipw())
        Me.rbtn_outtax_round5.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_outtax_round5.TabIndex = 4
        Me.rbtn_outtax_round5.TabStop = True
        Me.rbtn_outtax_round5.Text = CStr(W.ap.ipx())
        Me.rbtn_outtax_round5.UseVisualStyleBackColor = True
        '
        'rbtn_outtax_round4
        '
        Me.rbtn_outtax_round4.AutoSize = True
        Me.rbtn_outtax_round4.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_outtax_round4.Location = New System.Drawing.Point(16, 94)
        Me.rbtn_outtax_round4.Name = CStr(W.ap.ipy())
        Me.rbtn_outtax_round4.Size = New System.Drawing.Size(109, 19)
        Me.rbtn_outtax_round4.TabIndex = 3
        Me.rbtn_outtax_round4.TabStop = True
        Me.rbtn_outtax_round4.Text = CStr(W.ap.ipz())
        Me.rbtn_outtax_round4.UseVisualStyleBackColor = True
        '
        'rbtn_outtax_round3
        '
        Me.rbtn_outtax_round3.AutoSize = True
        Me.rbtn_outtax_round3.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_outtax_round3.Location = New System.Drawing.Point(16, 70)
        Me.rbtn_outtax_round3.Name = CStr(W.ap.iqa())
        Me.rbtn_outtax_round3.Size = New System.Drawing.Size(116, 19)
        Me.rbtn_outtax_round3.TabIndex = 2
        Me.rbtn_outtax_round3.TabStop = True
        Me.rbtn_outtax_round3.Text = CStr(W.ap.iqb())
        Me.rbtn_outtax_round3.UseVisualStyleBackColor = True
        '
        'rbtn_outtax_round2
        '
        Me.rbtn_outtax_round2.AutoSize = True
        Me.rbtn_outtax_round2.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_outtax_round2.Location = New System.Drawing.Point(16, 46)
        Me.rbtn_outtax_round2.Name = CStr(W.ap.iqc())
        Me.rbtn_outtax_round2.Size = New System.Drawing.Size(116, 19)
        Me.rbtn_outtax_round2.TabIndex = 1
        Me.rbtn_outtax_round2.TabStop = True
        Me.rbtn_outtax_round2.Text = CStr(W.ap.iqd())
        Me.rbtn_outtax_round2.UseVisualStyleBackColor = True
        '
        'rbtn_outtax_round1
        '
        Me.rbtn_outtax_round1.AutoSize = True
        Me.rbtn_outtax_round1.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_outtax_round1.Location = New System.Drawing.Point(16, 22)
        Me.rbtn_outtax_round1.Name = CStr(W.ap.iqe())
        Me.rbtn_outtax_round1.Size = New System.Drawing.Size(123, 19)
        Me.rbtn_outtax_round1.TabIndex = 0
        Me.rbtn_outtax_round1.TabStop = True
        Me.rbtn_outtax_round1.Text = CStr(W.ap.iqf())
        Me.rbtn_outtax_round1.UseVisualStyleBackColor = True
        '
        'pnl_intax
        '
        Me.pnl_intax.Controls.Add(Me.GroupBox2)
        Me.pnl_intax.Controls.Add(Me.gbx_intax)
        Me.pnl_intax.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_intax.Location = New System.Drawing.Point(19, 95)
        Me.pnl_intax.Name = CStr(W.ap.iqg())
        Me.pnl_intax.Size = New System.Drawing.Size(443, 165)
        Me.pnl_intax.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbbx_intax_round)
        Me.GroupBox2.Location = New System.Drawing.Point(185, 0)
        Me.GroupBox2.Name = CStr(W.ap.bjw())
        Me.GroupBox2.Size = New System.Drawing.Size(139, 65)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = CStr(W.ap.iqh())
        '
        'cbbx_intax_round
        '
        Me.cbbx_intax_round.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_intax_round.FormattingEnabled = True
        Me.cbbx_intax_round.Items.AddRange(New Object() {W.ap.iqi(), W.ap.iqj(), W.ap.iqk()})
        Me.cbbx_intax_round.Location = New System.Drawing.Point(20, 26)
        Me.cbbx_intax_round.Name = CStr(W.ap.iql())
        Me.cbbx_intax_round.Size = New System.Drawing.Size(95, 23)
        Me.cbbx_intax_round.TabIndex = 0
        '
        'gbx_intax
        '
        Me.gbx_intax.Controls.Add(Me.lbl_disp3_ex)
        Me.gbx_intax.Controls.Add(Me.lbl_disp2_ex)
        Me.gbx_intax.Controls.Add(Me.lbl_disp1_ex)
        Me.gbx_intax.Controls.Add(Me.rbtn_intax_disp3)
        Me.gbx_intax.Controls.Add(Me.rbtn_intax_disp2)
        Me.gbx_intax.Controls.Add(Me.rbtn_intax_disp1)
        Me.gbx_intax.Location = New System.Drawing.Point(0, 0)
        Me.gbx_intax.Name = CStr(W.ap.iqm())
        Me.gbx_intax.Size = New System.Drawing.Size(171, 165)
        Me.gbx_intax.TabIndex = 0
        Me.gbx_intax.TabStop = False
        Me.gbx_intax.Text = CStr(W.ap.iqn())
        '
        'lbl_disp3_ex
        '
        Me.lbl_disp3_ex.AutoSize = True
        Me.lbl_disp3_ex.Location = New System.Drawing.Point(37, 134)
        Me.lbl_disp3_ex.Name = CStr(W.ap.iqo())
        Me.lbl_disp3_ex.Size = New System.Drawing.Size(115, 15)
        Me.lbl_disp3_ex.TabIndex = 7
        Me.lbl_disp3_ex.Text = CStr(W.ap.iqp())
        '
        'lbl_disp2_ex
        '
        Me.lbl_disp2_ex.AutoSize = True
        Me.lbl_disp2_ex.Location = New System.Drawing.Point(37, 86)
        Me.lbl_disp2_ex.Name = CStr(W.ap.iqq())
        Me.lbl_disp2_ex.Size = New System.Drawing.Size(117, 15)
        Me.lbl_disp2_ex.TabIndex = 7
        Me.lbl_disp2_ex.Text = CStr(W.ap.iqr())
        '
        'lbl_disp1_ex
        '
        Me.lbl_disp1_ex.AutoSize = True
        Me.lbl_disp1_ex.Location = New System.Drawing.Point(37, 42)
        Me.lbl_disp1_ex.Name = CStr(W.ap.iqs())
        Me.lbl_disp1_ex.Size = New System.Drawing.Size(51, 15)
        Me.lbl_disp1_ex.TabIndex = 7
        Me.lbl_disp1_ex.Text = CStr(W.ap.iqt())
        '
        'rbtn_intax_disp3
        '
        Me.rbtn_intax_disp3.AutoSize = True
        Me.rbtn_intax_disp3.Location = New System.Drawing.Point(16, 112)
        Me.rbtn_intax_disp3.Name = CStr(W.ap.iqu())
        Me.rbtn_intax_disp3.Size = New System.Drawing.Size(112, 19)
        Me.rbtn_intax_disp3.TabIndex = 2
        Me.rbtn_intax_disp3.TabStop = True
        Me.rbtn_intax_disp3.Text = CStr(W.ap.iqv())
        Me.rbtn_intax_disp3.UseVisualStyleBackColor = True
        '
        'rbtn_intax_disp2
        '
        Me.rbtn_intax_disp2.AutoSize = True
        Me.rbtn_intax_disp2.Location = New System.Drawing.Point(16, 64)
        Me.rbtn_intax_disp2.Name = CStr(W.ap.iqw())
        Me.rbtn_intax_disp2.Size = New System.Drawing.Size(131, 19)
        Me.rbtn_intax_disp2.TabIndex = 1
        Me.rbtn_intax_disp2.TabStop = True
        Me.rbtn_intax_disp2.Text = CStr(W.ap.iqx())
        Me.rbtn_intax_disp2.UseVisualStyleBackColor = True
        '
        'rbtn_intax_disp1
        '
        Me.rbtn_intax_disp1.AutoSize = True
        Me.rbtn_intax_disp1.Location = New System.Drawing.Point(16, 20)
        Me.rbtn_intax_disp1.Name = CStr(W.ap.iqy())
        Me.rbtn_intax_disp1.Size = New System.Drawing.Size(107, 19)
        Me.rbtn_intax_disp1.TabIndex = 0
        Me.rbtn_intax_disp1.TabStop = True
        Me.rbtn_intax_disp1.Text = CStr(W.ap.iqz())
        Me.rbtn_intax_disp1.UseVisualStyleBackColor = True
        '
        'DialogSpecEtcTax
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(550, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(CStr(W.ap.bdg()), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CStr(W.ap.ira())
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = CStr(W.ap.irb())
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_tax_rate.ResumeLayout(False)
        Me.pnl_tax_rate.PerformLayout()
        Me.pnl_outtax.ResumeLayout(False)
        Me.gbx_outtax.ResumeLayout(False)
        Me.gbx_outtax.PerformLayout()
        Me.pnl_intax.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbx_intax.ResumeLayout(False)
        Me.gbx_intax.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_tax_rate As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbbx_taxtype As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbx_outtax As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_intax As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_outtax_round5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_outtax_round4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_outtax_round3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_outtax_round2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_outtax_round1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_disp3_ex As System.Windows.Forms.Label
    Friend WithEvents lbl_disp2_ex As System.Windows.Forms.Label
    Friend WithEvents lbl_disp1_ex As System.Windows.Forms.Label
    Friend WithEvents rbtn_intax_disp3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_intax_disp2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_intax_disp1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbbx_intax_round As System.Windows.Forms.ComboBox
    Friend WithEvents pnl_tax_rate As System.Windows.Forms.Panel
    Friend WithEvents pnl_outtax As System.Windows.Forms.Panel
    Friend WithEvents pnl_intax As System.Windows.Forms.Panel
End Class
