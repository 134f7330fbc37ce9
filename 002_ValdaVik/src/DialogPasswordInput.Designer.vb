<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPasswordInput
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
        Me.lbl_title = New System.Windows.Forms.Label()
        Me.pnl_input = New System.Windows.Forms.Panel()
        Me.gbx_pw = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_input = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_pw_name = New System.Windows.Forms.Label()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.pnl_input.SuspendLayout()
        Me.gbx_pw.SuspendLayout()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_title
        '
        Me.lbl_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_title.BackColor = System.Drawing.Color.Blue
        Me.lbl_title.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_title.Location = New System.Drawing.Point(0, 0)
        Me.lbl_title.Name = W.ap.dtl()
        Me.lbl_title.Size = New System.Drawing.Size(294, 22)
        Me.lbl_title.TabIndex = 2
        Me.lbl_title.Text = W.ap.jha()
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl_input
        '
        Me.pnl_input.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_input.Controls.Add(Me.gbx_pw)
        Me.pnl_input.Location = New System.Drawing.Point(0, 22)
        Me.pnl_input.Name = W.ap.jhb()
        Me.pnl_input.Size = New System.Drawing.Size(294, 110)
        Me.pnl_input.TabIndex = 0
        '
        'gbx_pw
        '
        Me.gbx_pw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_pw.Controls.Add(Me.Label1)
        Me.gbx_pw.Controls.Add(Me.tbx_input)
        Me.gbx_pw.Controls.Add(Me.Label6)
        Me.gbx_pw.Controls.Add(Me.lbl_pw_name)
        Me.gbx_pw.Location = New System.Drawing.Point(15, 9)
        Me.gbx_pw.Name = W.ap.jhc()
        Me.gbx_pw.Size = New System.Drawing.Size(264, 90)
        Me.gbx_pw.TabIndex = 0
        Me.gbx_pw.TabStop = False
        Me.gbx_pw.Text = W.ap.jhd()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 22)
        Me.Label1.Name = W.ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(137, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = W.ap.jhe()
        '
        'tbx_input
        '
        Me.tbx_input.Location = New System.Drawing.Point(123, 58)
        Me.tbx_input.MaxLength = 12
        Me.tbx_input.Name = W.ap.jhf()
        Me.tbx_input.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbx_input.Size = New System.Drawing.Size(96, 23)
        Me.tbx_input.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 36)
        Me.Label6.Name = W.ap.bjr()
        Me.Label6.Size = New System.Drawing.Size(181, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = W.ap.jhg()
        '
        'lbl_pw_name
        '
        Me.lbl_pw_name.AutoSize = True
        Me.lbl_pw_name.Location = New System.Drawing.Point(27, 62)
        Me.lbl_pw_name.Name = W.ap.jhh()
        Me.lbl_pw_name.Size = New System.Drawing.Size(89, 15)
        Me.lbl_pw_name.TabIndex = 0
        Me.lbl_pw_name.Text = W.ap.jgy()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 132)
        Me.pnl_btns.Name = W.ap.bdy()
        Me.pnl_btns.Size = New System.Drawing.Size(294, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(105, 11)
        Me.btn_ok.Name = W.ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(85, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = W.ap.bmb()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(197, 11)
        Me.btn_cancel.Name = W.ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(85, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = W.ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'DialogPasswordInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(294, 182)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_input)
        Me.Controls.Add(Me.lbl_title)
        Me.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.jhi()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.jgz()
        Me.pnl_input.ResumeLayout(False)
        Me.gbx_pw.ResumeLayout(False)
        Me.gbx_pw.PerformLayout()
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_title As System.Windows.Forms.Label
    Friend WithEvents pnl_input As System.Windows.Forms.Panel
    Friend WithEvents gbx_pw As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_input As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_pw_name As System.Windows.Forms.Label
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
End Class
