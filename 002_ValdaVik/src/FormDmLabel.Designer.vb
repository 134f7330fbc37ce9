<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDmLabel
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
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.updown_18_y = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbx_tackseal18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_print_18 = New System.Windows.Forms.Button()
        Me.updown_18_x = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbx_tackseal10 = New System.Windows.Forms.GroupBox()
        Me.btn_print_10 = New System.Windows.Forms.Button()
        Me.updown_10_x = New System.Windows.Forms.NumericUpDown()
        Me.pbx_tackseal10 = New System.Windows.Forms.PictureBox()
        Me.updown_10_y = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.updown_18_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_tackseal18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_18_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_tackseal10.SuspendLayout()
        CType(Me.updown_10_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_tackseal10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_10_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 522)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(854, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(656, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "Buat Label"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(753, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "Batal"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.updown_18_y)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.pbx_tackseal18)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.btn_print_18)
        Me.GroupBox1.Controls.Add(Me.updown_18_x)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(345, 386)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tack Seal 0,8 x 1,8m (mm)"
        '
        'updown_18_y
        '
        Me.updown_18_y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.updown_18_y.Location = New System.Drawing.Point(133, 297)
        Me.updown_18_y.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_18_y.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.updown_18_y.Name = "updown_18_y"
        Me.updown_18_y.Size = New System.Drawing.Size(41, 23)
        Me.updown_18_y.TabIndex = 0
        Me.updown_18_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(176, 301)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Vertical (ke atas)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 301)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Adjust Posisi Label"
        '
        'pbx_tackseal18
        '
        Me.pbx_tackseal18.BackColor = System.Drawing.Color.White
        Me.pbx_tackseal18.Location = New System.Drawing.Point(255, 17)
        Me.pbx_tackseal18.Name = "pbx_tackseal18"
        Me.pbx_tackseal18.Size = New System.Drawing.Size(88, 114)
        Me.pbx_tackseal18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_tackseal18.TabIndex = 6
        Me.pbx_tackseal18.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.ValdaVik.My.Resources.Resources.tac_s
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(15, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(290, 230)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btn_print_18
        '
        Me.btn_print_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_print_18.Location = New System.Drawing.Point(256, 348)
        Me.btn_print_18.Name = "btn_print_18"
        Me.btn_print_18.Size = New System.Drawing.Size(75, 25)
        Me.btn_print_18.TabIndex = 2
        Me.btn_print_18.Text = "Print"
        Me.btn_print_18.UseVisualStyleBackColor = True
        '
        'updown_18_x
        '
        Me.updown_18_x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.updown_18_x.Location = New System.Drawing.Point(133, 325)
        Me.updown_18_x.Margin = New System.Windows.Forms.Padding(0)
        Me.updown_18_x.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updown_18_x.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_18_x.Name = "updown_18_x"
        Me.updown_18_x.Size = New System.Drawing.Size(41, 23)
        Me.updown_18_x.TabIndex = 1
        Me.updown_18_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(176, 329)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Vertical (ke atas)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 329)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Adjust Posisi Label"
        '
        'gbx_tackseal10
        '
        Me.gbx_tackseal10.Controls.Add(Me.btn_print_10)
        Me.gbx_tackseal10.Controls.Add(Me.updown_10_x)
        Me.gbx_tackseal10.Controls.Add(Me.pbx_tackseal10)
        Me.gbx_tackseal10.Controls.Add(Me.updown_10_y)
        Me.gbx_tackseal10.Controls.Add(Me.Label5)
        Me.gbx_tackseal10.Controls.Add(Me.Label8)
        Me.gbx_tackseal10.Controls.Add(Me.Label6)
        Me.gbx_tackseal10.Controls.Add(Me.Label7)
        Me.gbx_tackseal10.Controls.Add(Me.PictureBox2)
        Me.gbx_tackseal10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_tackseal10.Location = New System.Drawing.Point(382, 34)
        Me.gbx_tackseal10.Name = "gbx_tackseal10"
        Me.gbx_tackseal10.Size = New System.Drawing.Size(420, 386)
        Me.gbx_tackseal10.TabIndex = 1
        Me.gbx_tackseal10.TabStop = False
        Me.gbx_tackseal10.Text = "Tack Seal 0,8 x 1,0m (mm)"
        '
        'btn_print_10
        '
        Me.btn_print_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_print_10.Location = New System.Drawing.Point(323, 347)
        Me.btn_print_10.Name = "btn_print_10"
        Me.btn_print_10.Size = New System.Drawing.Size(75, 25)
        Me.btn_print_10.TabIndex = 2
        Me.btn_print_10.Text = "Print"
        Me.btn_print_10.UseVisualStyleBackColor = True
        '
        'updown_10_x
        '
        Me.updown_10_x.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.updown_10_x.Location = New System.Drawing.Point(133, 324)
        Me.updown_10_x.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updown_10_x.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_10_x.Name = "updown_10_x"
        Me.updown_10_x.Size = New System.Drawing.Size(43, 21)
        Me.updown_10_x.TabIndex = 1
        Me.updown_10_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pbx_tackseal10
        '
        Me.pbx_tackseal10.BackColor = System.Drawing.Color.White
        Me.pbx_tackseal10.Location = New System.Drawing.Point(323, 16)
        Me.pbx_tackseal10.Name = "pbx_tackseal10"
        Me.pbx_tackseal10.Size = New System.Drawing.Size(90, 114)
        Me.pbx_tackseal10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_tackseal10.TabIndex = 6
        Me.pbx_tackseal10.TabStop = False
        '
        'updown_10_y
        '
        Me.updown_10_y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.updown_10_y.Location = New System.Drawing.Point(133, 298)
        Me.updown_10_y.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_10_y.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.updown_10_y.Name = "updown_10_y"
        Me.updown_10_y.Size = New System.Drawing.Size(43, 21)
        Me.updown_10_y.TabIndex = 0
        Me.updown_10_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 301)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Adjust Posisi Label"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(176, 327)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Vertical (ke atas)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 301)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Vertical (ke atas)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Adjust Posisi Label"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = Global.ValdaVik.My.Resources.Resources.tac_l
        Me.PictureBox2.Location = New System.Drawing.Point(14, 25)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(390, 260)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.gbx_tackseal10)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(820, 492)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cetak Label Hazard"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(419, 437)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(275, 30)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Ukuran Tack Seal : 100mm x 125mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dengan garis hitam tebal selebar 20 mm dan "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(38, 436)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(281, 30)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Ukuran Tack Seal : 100mm x 180mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dengan garis hitam tebal selebar 35 mm dan "
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormDmLabel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(854, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDmLabel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hazard Label Printing"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.updown_18_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_tackseal18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_18_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_tackseal10.ResumeLayout(False)
        Me.gbx_tackseal10.PerformLayout()
        CType(Me.updown_10_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_tackseal10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_10_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbx_tackseal18 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_tackseal10 As System.Windows.Forms.GroupBox
    Friend WithEvents pbx_tackseal10 As System.Windows.Forms.PictureBox
    Friend WithEvents updown_18_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents updown_18_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents updown_10_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents updown_10_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_print_18 As System.Windows.Forms.Button
    Friend WithEvents btn_print_10 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
