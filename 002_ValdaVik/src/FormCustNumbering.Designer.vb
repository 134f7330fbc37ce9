<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustNumbering
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCustNumbering))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rbtn_cust_no_manual = New System.Windows.Forms.RadioButton
        Me.rbtn_cust_no_auto = New System.Windows.Forms.RadioButton
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 132)
        Me.pnl_btns.Name = CType(resources.GetObject("pnl_btns.Name"), String)
        Me.pnl_btns.Size = New System.Drawing.Size(344, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(CType(resources.GetObject("btn_ok.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(147, 11)
        Me.btn_ok.Name = CType(resources.GetObject("btn_ok.Name"), String)
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(243, 11)
        Me.btn_cancel.Name = CType(resources.GetObject("btn_cancel.Name"), String)
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbtn_cust_no_manual)
        Me.GroupBox1.Controls.Add(Me.rbtn_cust_no_auto)
        Me.GroupBox1.Font = New System.Drawing.Font(CType(resources.GetObject("GroupBox1.Font"), String), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 14)
        Me.GroupBox1.Name = CType(resources.GetObject("GroupBox1.Name"), String)
        Me.GroupBox1.Size = New System.Drawing.Size(310, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CType(resources.GetObject("Label1.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 72)
        Me.Label1.Name = CType(resources.GetObject("Label1.Name"), String)
        Me.Label1.Size = New System.Drawing.Size(266, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'rbtn_cust_no_manual
        '
        Me.rbtn_cust_no_manual.AutoSize = True
        Me.rbtn_cust_no_manual.Font = New System.Drawing.Font(CType(resources.GetObject("rbtn_cust_no_manual.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_cust_no_manual.Location = New System.Drawing.Point(12, 51)
        Me.rbtn_cust_no_manual.Name = CType(resources.GetObject("rbtn_cust_no_manual.Name"), String)
        Me.rbtn_cust_no_manual.Size = New System.Drawing.Size(116, 19)
        Me.rbtn_cust_no_manual.TabIndex = 1
        Me.rbtn_cust_no_manual.TabStop = True
        Me.rbtn_cust_no_manual.Text = resources.GetString("rbtn_cust_no_manual.Text")
        Me.rbtn_cust_no_manual.UseVisualStyleBackColor = True
        '
        'rbtn_cust_no_auto
        '
        Me.rbtn_cust_no_auto.AutoSize = True
        Me.rbtn_cust_no_auto.Font = New System.Drawing.Font(CType(resources.GetObject("rbtn_cust_no_auto.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_cust_no_auto.Location = New System.Drawing.Point(12, 23)
        Me.rbtn_cust_no_auto.Name = CType(resources.GetObject("rbtn_cust_no_auto.Name"), String)
        Me.rbtn_cust_no_auto.Size = New System.Drawing.Size(97, 19)
        Me.rbtn_cust_no_auto.TabIndex = 0
        Me.rbtn_cust_no_auto.TabStop = True
        Me.rbtn_cust_no_auto.Text = resources.GetString("rbtn_cust_no_auto.Text")
        Me.rbtn_cust_no_auto.UseVisualStyleBackColor = True
        '
        'FormCustNumbering
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(344, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(CType(resources.GetObject("$this.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CType(resources.GetObject("$this.Name"), String)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtn_cust_no_manual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_cust_no_auto As System.Windows.Forms.RadioButton
End Class
