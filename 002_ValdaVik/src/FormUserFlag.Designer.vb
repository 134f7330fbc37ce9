<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserFlag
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
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnl_userflag1 = New System.Windows.Forms.Panel
        Me.tbx_name1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbx_is_use1 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pnl_userflag2 = New System.Windows.Forms.Panel
        Me.tbx_name2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbx_is_use2 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_userflag1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnl_userflag2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 188)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.pnl_btns_Name
        Me.pnl_btns.Size = New System.Drawing.Size(414, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName2, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(216, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.btn_ok_Name
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.Word.str_ok
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName2, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(313, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.btn_cancel_Name
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.Word.str_cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnl_userflag1)
        Me.GroupBox1.Controls.Add(Me.cbx_is_use1)
        Me.GroupBox1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 56)
        Me.GroupBox1.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.GroupBox_Name
        Me.GroupBox1.Size = New System.Drawing.Size(380, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.ValdaVik.My.Resources.ResFormUserFlag.GroupBox_Text
        '
        'pnl_userflag1
        '
        Me.pnl_userflag1.Controls.Add(Me.tbx_name1)
        Me.pnl_userflag1.Controls.Add(Me.Label1)
        Me.pnl_userflag1.Enabled = False
        Me.pnl_userflag1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_userflag1.Location = New System.Drawing.Point(92, 19)
        Me.pnl_userflag1.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.pnl_userflag1_Name
        Me.pnl_userflag1.Size = New System.Drawing.Size(250, 23)
        Me.pnl_userflag1.TabIndex = 1
        '
        'tbx_name1
        '
        Me.tbx_name1.Location = New System.Drawing.Point(53, 0)
        Me.tbx_name1.MaxLength = 20
        Me.tbx_name1.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.tbx_name1_Name
        Me.tbx_name1.Size = New System.Drawing.Size(150, 23)
        Me.tbx_name1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.Label_Name
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = Global.ValdaVik.My.Resources.Word.str_name
        '
        'cbx_is_use1
        '
        Me.cbx_is_use1.AutoSize = True
        Me.cbx_is_use1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_is_use1.Location = New System.Drawing.Point(10, 22)
        Me.cbx_is_use1.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.cbx_is_use1_Name
        Me.cbx_is_use1.Size = New System.Drawing.Size(69, 19)
        Me.cbx_is_use1.TabIndex = 0
        Me.cbx_is_use1.Text = Global.ValdaVik.My.Resources.Word.str_use
        Me.cbx_is_use1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnl_userflag2)
        Me.GroupBox2.Controls.Add(Me.cbx_is_use2)
        Me.GroupBox2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 118)
        Me.GroupBox2.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.GroupBox_Name2
        Me.GroupBox2.Size = New System.Drawing.Size(380, 50)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = Global.ValdaVik.My.Resources.ResFormUserFlag.GroupBox_Text2
        '
        'pnl_userflag2
        '
        Me.pnl_userflag2.Controls.Add(Me.tbx_name2)
        Me.pnl_userflag2.Controls.Add(Me.Label2)
        Me.pnl_userflag2.Enabled = False
        Me.pnl_userflag2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_userflag2.Location = New System.Drawing.Point(92, 19)
        Me.pnl_userflag2.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.pnl_userflag2_Name
        Me.pnl_userflag2.Size = New System.Drawing.Size(250, 23)
        Me.pnl_userflag2.TabIndex = 1
        '
        'tbx_name2
        '
        Me.tbx_name2.Location = New System.Drawing.Point(53, 0)
        Me.tbx_name2.MaxLength = 20
        Me.tbx_name2.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.tbx_name2_Name
        Me.tbx_name2.Size = New System.Drawing.Size(150, 23)
        Me.tbx_name2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 4)
        Me.Label2.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.Label_Name2
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = Global.ValdaVik.My.Resources.Word.str_name
        '
        'cbx_is_use2
        '
        Me.cbx_is_use2.AutoSize = True
        Me.cbx_is_use2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_is_use2.Location = New System.Drawing.Point(10, 22)
        Me.cbx_is_use2.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.cbx_is_use2_Name
        Me.cbx_is_use2.Size = New System.Drawing.Size(69, 19)
        Me.cbx_is_use2.TabIndex = 0
        Me.cbx_is_use2.Text = Global.ValdaVik.My.Resources.Word.str_use
        Me.cbx_is_use2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(13, 13)
        Me.Label3.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.Label_Name3
        Me.Label3.Size = New System.Drawing.Size(380, 30)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = Global.ValdaVik.My.Resources.Word.str_alert_max20length
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.btn_dummy_Name
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormUserFlag
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(414, 238)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Def.FontName3, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.ResFormUserFlag.Name
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.ResFormUserFlag.Text
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_userflag1.ResumeLayout(False)
        Me.pnl_userflag1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnl_userflag2.ResumeLayout(False)
        Me.pnl_userflag2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_name1 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_is_use1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnl_userflag1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_userflag2 As System.Windows.Forms.Panel
    Friend WithEvents tbx_name2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbx_is_use2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
