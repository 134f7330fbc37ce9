<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSpecEtcPoint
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
        Me.gbx_use = New System.Windows.Forms.GroupBox()
        Me.rbtn_not_use = New System.Windows.Forms.RadioButton()
        Me.rbtn_use = New System.Windows.Forms.RadioButton()
        Me.lbl_rewrite_msg = New System.Windows.Forms.Label()
        Me.pnl_rewrite = New System.Windows.Forms.Panel()
        Me.pnl_msg = New System.Windows.Forms.Panel()
        Me.lbl_msg2 = New System.Windows.Forms.Label()
        Me.lbl_msg1 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_use.SuspendLayout()
        Me.pnl_rewrite.SuspendLayout()
        Me.pnl_msg.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 162)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.ctlString7.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(449, 50)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(252, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.ctlString7.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.ctlString7.bdc
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(348, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.ctlString7.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.ctlString7.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_use
        '
        Me.gbx_use.Controls.Add(Me.rbtn_not_use)
        Me.gbx_use.Controls.Add(Me.rbtn_use)
        Me.gbx_use.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_use.Location = New System.Drawing.Point(15, 13)
        Me.gbx_use.Name = Global.ValdaVik.My.Resources.ctlString7.gqk
        Me.gbx_use.Size = New System.Drawing.Size(180, 50)
        Me.gbx_use.TabIndex = 0
        Me.gbx_use.TabStop = False
        Me.gbx_use.Text = Global.ValdaVik.My.Resources.ctlString7.eqi
        '
        'rbtn_not_use
        '
        Me.rbtn_not_use.AutoSize = True
        Me.rbtn_not_use.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_not_use.Location = New System.Drawing.Point(91, 21)
        Me.rbtn_not_use.Name = Global.ValdaVik.My.Resources.ctlString7.ccz
        Me.rbtn_not_use.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use.TabIndex = 1
        Me.rbtn_not_use.TabStop = True
        Me.rbtn_not_use.Text = Global.ValdaVik.My.Resources.ctlString7.cda
        Me.rbtn_not_use.UseVisualStyleBackColor = True
        '
        'rbtn_use
        '
        Me.rbtn_use.AutoSize = True
        Me.rbtn_use.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_use.Location = New System.Drawing.Point(12, 21)
        Me.rbtn_use.Name = Global.ValdaVik.My.Resources.ctlString7.gql
        Me.rbtn_use.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use.TabIndex = 0
        Me.rbtn_use.TabStop = True
        Me.rbtn_use.Text = Global.ValdaVik.My.Resources.ctlString7.ccy
        Me.rbtn_use.UseVisualStyleBackColor = True
        '
        'lbl_rewrite_msg
        '
        Me.lbl_rewrite_msg.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_rewrite_msg.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_rewrite_msg.Location = New System.Drawing.Point(0, 0)
        Me.lbl_rewrite_msg.Name = Global.ValdaVik.My.Resources.ctlString7.gqm
        Me.lbl_rewrite_msg.Size = New System.Drawing.Size(425, 60)
        Me.lbl_rewrite_msg.TabIndex = 6
        Me.lbl_rewrite_msg.Text = Global.ValdaVik.My.Resources.ctlString7.gqn
        '
        'pnl_rewrite
        '
        Me.pnl_rewrite.Controls.Add(Me.lbl_rewrite_msg)
        Me.pnl_rewrite.Location = New System.Drawing.Point(14, 146)
        Me.pnl_rewrite.Name = Global.ValdaVik.My.Resources.ctlString7.fsk
        Me.pnl_rewrite.Size = New System.Drawing.Size(425, 70)
        Me.pnl_rewrite.TabIndex = 7
        '
        'pnl_msg
        '
        Me.pnl_msg.Controls.Add(Me.lbl_msg2)
        Me.pnl_msg.Controls.Add(Me.lbl_msg1)
        Me.pnl_msg.Location = New System.Drawing.Point(14, 76)
        Me.pnl_msg.Name = Global.ValdaVik.My.Resources.ctlString7.gqo
        Me.pnl_msg.Size = New System.Drawing.Size(425, 75)
        Me.pnl_msg.TabIndex = 8
        '
        'lbl_msg2
        '
        Me.lbl_msg2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg2.Location = New System.Drawing.Point(0, 42)
        Me.lbl_msg2.Name = Global.ValdaVik.My.Resources.ctlString7.gqp
        Me.lbl_msg2.Size = New System.Drawing.Size(425, 30)
        Me.lbl_msg2.TabIndex = 6
        Me.lbl_msg2.Text = Global.ValdaVik.My.Resources.ctlString7.gqj
        '
        'lbl_msg1
        '
        Me.lbl_msg1.AutoSize = True
        Me.lbl_msg1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg1.Location = New System.Drawing.Point(0, 0)
        Me.lbl_msg1.Name = Global.ValdaVik.My.Resources.ctlString7.gqq
        Me.lbl_msg1.Size = New System.Drawing.Size(388, 30)
        Me.lbl_msg1.TabIndex = 6
        Me.lbl_msg1.Text = Global.ValdaVik.My.Resources.ctlString7.gqr
        '
        'DialogSpecEtcPoint
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(449, 212)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_rewrite)
        Me.Controls.Add(Me.gbx_use)
        Me.Controls.Add(Me.pnl_msg)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ctlString7.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.ctlString7.gqs
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.ctlString7.eqi
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_use.ResumeLayout(False)
        Me.gbx_use.PerformLayout()
        Me.pnl_rewrite.ResumeLayout(False)
        Me.pnl_msg.ResumeLayout(False)
        Me.pnl_msg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As Panel
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
    Friend WithEvents gbx_use As GroupBox
    Friend WithEvents lbl_rewrite_msg As Label
    Friend WithEvents rbtn_not_use As RadioButton
    Friend WithEvents rbtn_use As RadioButton
    Friend WithEvents pnl_rewrite As Panel
    Friend WithEvents pnl_msg As Panel
    Friend WithEvents lbl_msg1 As Label
    Friend WithEvents lbl_msg2 As Label
End Class
