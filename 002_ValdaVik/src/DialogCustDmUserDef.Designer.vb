<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogCustDmUserDef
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
        Me.tbx_dm2 = New System.Windows.Forms.TextBox()
        Me.tbx_dm1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tbx_userdef2_date = New System.Windows.Forms.TextBox()
        Me.tbx_userdef2_name = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbx_userdef1_date = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbx_userdef1_name = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbx_dm1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbx_dm2 = New System.Windows.Forms.CheckBox()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 245)
        Me.pnl_btns.Name = W.ap.bdy()
        Me.pnl_btns.Size = New System.Drawing.Size(414, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(217, 11)
        Me.btn_ok.Name = W.ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = W.ap.bdc()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(313, 11)
        Me.btn_cancel.Name = W.ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = W.ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cbx_dm2)
        Me.GroupBox1.Controls.Add(Me.cbx_dm1)
        Me.GroupBox1.Controls.Add(Me.tbx_dm2)
        Me.GroupBox1.Controls.Add(Me.tbx_dm1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 18)
        Me.GroupBox1.Name = W.ap.bde()
        Me.GroupBox1.Size = New System.Drawing.Size(370, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = W.ap.kbc()
        '
        'tbx_dm2
        '
        Me.tbx_dm2.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dm2.Location = New System.Drawing.Point(79, 54)
        Me.tbx_dm2.MaxLength = 10
        Me.tbx_dm2.Name = W.ap.kbd()
        Me.tbx_dm2.Size = New System.Drawing.Size(86, 23)
        Me.tbx_dm2.TabIndex = 1
        '
        'tbx_dm1
        '
        Me.tbx_dm1.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dm1.Location = New System.Drawing.Point(79, 24)
        Me.tbx_dm1.MaxLength = 10
        Me.tbx_dm1.Name = W.ap.kbe()
        Me.tbx_dm1.Size = New System.Drawing.Size(86, 23)
        Me.tbx_dm1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 58)
        Me.Label2.Name = W.ap.bee()
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = W.ap.kbf()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = W.ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = W.ap.kbg()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbx_userdef2_date)
        Me.GroupBox2.Controls.Add(Me.tbx_userdef2_name)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.tbx_userdef1_date)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.tbx_userdef1_name)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(20, 130)
        Me.GroupBox2.Name = W.ap.bjw()
        Me.GroupBox2.Size = New System.Drawing.Size(370, 93)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = W.ap.kbh()
        '
        'tbx_userdef2_date
        '
        Me.tbx_userdef2_date.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_userdef2_date.Location = New System.Drawing.Point(256, 56)
        Me.tbx_userdef2_date.MaxLength = 10
        Me.tbx_userdef2_date.Name = W.ap.kbi()
        Me.tbx_userdef2_date.Size = New System.Drawing.Size(86, 23)
        Me.tbx_userdef2_date.TabIndex = 3
        '
        'tbx_userdef2_name
        '
        Me.tbx_userdef2_name.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_userdef2_name.Location = New System.Drawing.Point(79, 56)
        Me.tbx_userdef2_name.MaxLength = 10
        Me.tbx_userdef2_name.Name = W.ap.kbj()
        Me.tbx_userdef2_name.Size = New System.Drawing.Size(86, 23)
        Me.tbx_userdef2_name.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(195, 29)
        Me.Label6.Name = W.ap.bjr()
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = W.ap.kbk()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 29)
        Me.Label3.Name = W.ap.bec()
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = W.ap.kbl()
        '
        'tbx_userdef1_date
        '
        Me.tbx_userdef1_date.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_userdef1_date.Location = New System.Drawing.Point(256, 26)
        Me.tbx_userdef1_date.MaxLength = 10
        Me.tbx_userdef1_date.Name = W.ap.kbm()
        Me.tbx_userdef1_date.Size = New System.Drawing.Size(86, 23)
        Me.tbx_userdef1_date.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(195, 60)
        Me.Label5.Name = W.ap.bka()
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = W.ap.kbn()
        '
        'tbx_userdef1_name
        '
        Me.tbx_userdef1_name.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_userdef1_name.Location = New System.Drawing.Point(79, 26)
        Me.tbx_userdef1_name.MaxLength = 10
        Me.tbx_userdef1_name.Name = W.ap.kbo()
        Me.tbx_userdef1_name.Size = New System.Drawing.Size(86, 23)
        Me.tbx_userdef1_name.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 60)
        Me.Label4.Name = W.ap.bjz()
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = W.ap.kbp()
        '
        'cbx_dm1
        '
        Me.cbx_dm1.AutoSize = True
        Me.cbx_dm1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_dm1.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_dm1.Location = New System.Drawing.Point(173, 26)
        Me.cbx_dm1.Name = W.ap.kbq()
        Me.cbx_dm1.Size = New System.Drawing.Size(198, 20)
        Me.cbx_dm1.TabIndex = 2
        Me.cbx_dm1.Text = W.ap.kbr()
        Me.cbx_dm1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 0)
        Me.Label7.Name = W.ap.bjl()
        Me.Label7.Size = New System.Drawing.Size(79, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = W.ap.kbc()
        '
        'cbx_dm2
        '
        Me.cbx_dm2.AutoSize = True
        Me.cbx_dm2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_dm2.Location = New System.Drawing.Point(173, 56)
        Me.cbx_dm2.Name = W.ap.kbs()
        Me.cbx_dm2.Size = New System.Drawing.Size(198, 20)
        Me.cbx_dm2.TabIndex = 2
        Me.cbx_dm2.Text = W.ap.kbr()
        Me.cbx_dm2.UseVisualStyleBackColor = True
        '
        'DialogCustDmUserDef
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(414, 295)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.kbt()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.kbu()
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_dm2 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dm1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_userdef2_date As System.Windows.Forms.TextBox
    Friend WithEvents tbx_userdef2_name As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbx_userdef1_date As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbx_userdef1_name As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbx_dm2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_dm1 As System.Windows.Forms.CheckBox
End Class
