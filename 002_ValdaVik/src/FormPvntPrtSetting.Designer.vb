<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPvntPrtSetting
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
        Me.btn_prt_setting = New System.Windows.Forms.Button()
        Me.btn_neko_co = New System.Windows.Forms.Button()
        Me.btn_fila_co = New System.Windows.Forms.Button()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_vaccine = New System.Windows.Forms.Button()
        Me.btn_neko_kensa = New System.Windows.Forms.Button()
        Me.btn_fila_kensa = New System.Windows.Forms.Button()
        Me.btn_kyoken = New System.Windows.Forms.Button()
        Me.btn_filaria = New System.Windows.Forms.Button()
        Me.btn_prt_pos = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_kyoken_co = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.btn_abt_co = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_prt_setting
        '
        Me.btn_prt_setting.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_prt_setting.Location = New System.Drawing.Point(27, 20)
        Me.btn_prt_setting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_prt_setting.Name = "btn_prt_setting"
        Me.btn_prt_setting.Size = New System.Drawing.Size(164, 35)
        Me.btn_prt_setting.TabIndex = 1
        Me.btn_prt_setting.Text = Global.ValdaVik.My.Resources.Resources.gjt
        Me.btn_prt_setting.UseVisualStyleBackColor = True
        '
        'btn_neko_co
        '
        Me.btn_neko_co.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_neko_co.Location = New System.Drawing.Point(27, 220)
        Me.btn_neko_co.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_neko_co.Name = "btn_neko_co"
        Me.btn_neko_co.Size = New System.Drawing.Size(164, 35)
        Me.btn_neko_co.TabIndex = 5
        Me.btn_neko_co.Text = Global.ValdaVik.My.Resources.Resources.gjv
        Me.btn_neko_co.UseVisualStyleBackColor = True
        '
        'btn_fila_co
        '
        Me.btn_fila_co.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!)
        Me.btn_fila_co.Location = New System.Drawing.Point(27, 120)
        Me.btn_fila_co.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_fila_co.Name = "btn_fila_co"
        Me.btn_fila_co.Size = New System.Drawing.Size(164, 35)
        Me.btn_fila_co.TabIndex = 3
        Me.btn_fila_co.Text = Global.ValdaVik.My.Resources.Resources.gjx
        Me.btn_fila_co.UseVisualStyleBackColor = True
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 276)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(218, 45)
        Me.pnl_btns.TabIndex = 6
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(132, 10)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 25)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = Global.ValdaVik.My.Resources.Resources.bvd
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_vaccine
        '
        Me.btn_vaccine.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_vaccine.Location = New System.Drawing.Point(245, 22)
        Me.btn_vaccine.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_vaccine.Name = "btn_vaccine"
        Me.btn_vaccine.Size = New System.Drawing.Size(140, 35)
        Me.btn_vaccine.TabIndex = 0
        Me.btn_vaccine.TabStop = False
        Me.btn_vaccine.Text = Global.ValdaVik.My.Resources.Resources.gjz
        Me.btn_vaccine.UseVisualStyleBackColor = True
        Me.btn_vaccine.Visible = False
        '
        'btn_neko_kensa
        '
        Me.btn_neko_kensa.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_neko_kensa.Location = New System.Drawing.Point(245, 230)
        Me.btn_neko_kensa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_neko_kensa.Name = "btn_neko_kensa"
        Me.btn_neko_kensa.Size = New System.Drawing.Size(140, 35)
        Me.btn_neko_kensa.TabIndex = 0
        Me.btn_neko_kensa.TabStop = False
        Me.btn_neko_kensa.Text = Global.ValdaVik.My.Resources.Resources.gkb
        Me.btn_neko_kensa.UseVisualStyleBackColor = True
        Me.btn_neko_kensa.Visible = False
        '
        'btn_fila_kensa
        '
        Me.btn_fila_kensa.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_fila_kensa.Location = New System.Drawing.Point(245, 126)
        Me.btn_fila_kensa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_fila_kensa.Name = "btn_fila_kensa"
        Me.btn_fila_kensa.Size = New System.Drawing.Size(140, 35)
        Me.btn_fila_kensa.TabIndex = 0
        Me.btn_fila_kensa.TabStop = False
        Me.btn_fila_kensa.Text = Global.ValdaVik.My.Resources.Resources.gkd
        Me.btn_fila_kensa.UseVisualStyleBackColor = True
        Me.btn_fila_kensa.Visible = False
        '
        'btn_kyoken
        '
        Me.btn_kyoken.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_kyoken.Location = New System.Drawing.Point(245, 178)
        Me.btn_kyoken.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_kyoken.Name = "btn_kyoken"
        Me.btn_kyoken.Size = New System.Drawing.Size(140, 35)
        Me.btn_kyoken.TabIndex = 0
        Me.btn_kyoken.TabStop = False
        Me.btn_kyoken.Text = Global.ValdaVik.My.Resources.Resources.gkf
        Me.btn_kyoken.UseVisualStyleBackColor = True
        Me.btn_kyoken.Visible = False
        '
        'btn_filaria
        '
        Me.btn_filaria.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_filaria.Location = New System.Drawing.Point(245, 74)
        Me.btn_filaria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_filaria.Name = "btn_filaria"
        Me.btn_filaria.Size = New System.Drawing.Size(140, 35)
        Me.btn_filaria.TabIndex = 0
        Me.btn_filaria.TabStop = False
        Me.btn_filaria.Text = Global.ValdaVik.My.Resources.Resources.gkh
        Me.btn_filaria.UseVisualStyleBackColor = True
        Me.btn_filaria.Visible = False
        '
        'btn_prt_pos
        '
        Me.btn_prt_pos.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gp, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_prt_pos.Location = New System.Drawing.Point(245, 282)
        Me.btn_prt_pos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_prt_pos.Name = "btn_prt_pos"
        Me.btn_prt_pos.Size = New System.Drawing.Size(140, 35)
        Me.btn_prt_pos.TabIndex = 0
        Me.btn_prt_pos.TabStop = False
        Me.btn_prt_pos.Text = Global.ValdaVik.My.Resources.Resources.gkj
        Me.btn_prt_pos.UseVisualStyleBackColor = True
        Me.btn_prt_pos.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(391, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 30)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = Global.ValdaVik.My.Resources.Resources.gkk
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(391, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 45)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = Global.ValdaVik.My.Resources.Resources.gkl
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(391, 234)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 30)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = Global.ValdaVik.My.Resources.Resources.gkm
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(391, 294)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = Global.ValdaVik.My.Resources.Resources.gkn
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(391, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 30)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = Global.ValdaVik.My.Resources.Resources.gko
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(391, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = Global.ValdaVik.My.Resources.Resources.gkp
        Me.Label6.Visible = False
        '
        'btn_kyoken_co
        '
        Me.btn_kyoken_co.AutoSize = True
        Me.btn_kyoken_co.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_kyoken_co.Location = New System.Drawing.Point(27, 170)
        Me.btn_kyoken_co.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_kyoken_co.Name = "btn_kyoken_co"
        Me.btn_kyoken_co.Size = New System.Drawing.Size(164, 35)
        Me.btn_kyoken_co.TabIndex = 4
        Me.btn_kyoken_co.Text = Global.ValdaVik.My.Resources.Resources.gkr
        Me.btn_kyoken_co.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'btn_abt_co
        '
        Me.btn_abt_co.Location = New System.Drawing.Point(27, 70)
        Me.btn_abt_co.Name = "btn_abt_co"
        Me.btn_abt_co.Size = New System.Drawing.Size(164, 35)
        Me.btn_abt_co.TabIndex = 2
        Me.btn_abt_co.Text = Global.ValdaVik.My.Resources.Resources.gkt
        Me.btn_abt_co.UseVisualStyleBackColor = True
        '
        'FormPvntPrtSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(218, 321)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_abt_co)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_kyoken_co)
        Me.Controls.Add(Me.btn_fila_co)
        Me.Controls.Add(Me.btn_neko_co)
        Me.Controls.Add(Me.btn_prt_setting)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_kyoken)
        Me.Controls.Add(Me.btn_prt_pos)
        Me.Controls.Add(Me.btn_filaria)
        Me.Controls.Add(Me.btn_fila_kensa)
        Me.Controls.Add(Me.btn_neko_kensa)
        Me.Controls.Add(Me.btn_vaccine)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resources.gm, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.Resources.gku
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.Resources.gkv
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_prt_setting As System.Windows.Forms.Button
    Friend WithEvents btn_neko_co As System.Windows.Forms.Button
    Friend WithEvents btn_fila_co As System.Windows.Forms.Button
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_vaccine As System.Windows.Forms.Button
    Friend WithEvents btn_neko_kensa As System.Windows.Forms.Button
    Friend WithEvents btn_fila_kensa As System.Windows.Forms.Button
    Friend WithEvents btn_kyoken As System.Windows.Forms.Button
    Friend WithEvents btn_filaria As System.Windows.Forms.Button
    Friend WithEvents btn_prt_pos As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_kyoken_co As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_abt_co As System.Windows.Forms.Button
End Class
