Partial Class DialogEkartePrescriptionFile
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.btn_import = New System.Windows.Forms.Button()
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.pnl_export = New System.Windows.Forms.Panel()
        Me.lbl_export_csv_warn = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_export_msg = New System.Windows.Forms.Label()
        Me.lbl_export_type_warn = New System.Windows.Forms.Label()
        Me.gbx_export_type = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtn_export_xls = New System.Windows.Forms.RadioButton()
        Me.rbtn_export_csv = New System.Windows.Forms.RadioButton()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.pnl_import = New System.Windows.Forms.Panel()
        Me.lbl_import_type_warn = New System.Windows.Forms.Label()
        Me.pnl_import_info = New System.Windows.Forms.Panel()
        Me.lbl_import_info_msg = New System.Windows.Forms.Label()
        Me.gbx_import_type = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbtn_import_tabtxt = New System.Windows.Forms.RadioButton()
        Me.rbtn_import_xls = New System.Windows.Forms.RadioButton()
        Me.rbtn_import_csv = New System.Windows.Forms.RadioButton()
        Me.lbl_import_type_csv_warn = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.pnl_export.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbx_export_type.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.pnl_import.SuspendLayout()
        Me.pnl_import_info.SuspendLayout()
        Me.gbx_import_type.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 266)
        Me.pnl_btns.Name = ""
        Me.pnl_btns.Size = New System.Drawing.Size(644, 45)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(557, 10)
        Me.btn_close.Name = ""
        Me.btn_close.Size = New System.Drawing.Size(75, 25)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = ""
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = ""
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'btn_export
        '
        Me.btn_export.Location = New System.Drawing.Point(30, 70)
        Me.btn_export.Name = ""
        Me.btn_export.Size = New System.Drawing.Size(145, 38)
        Me.btn_export.TabIndex = 1
        Me.btn_export.Text = ""
        Me.btn_export.UseVisualStyleBackColor = True
        '
        'btn_import
        '
        Me.btn_import.Location = New System.Drawing.Point(30, 144)
        Me.btn_import.Name = ""
        Me.btn_import.Size = New System.Drawing.Size(145, 38)
        Me.btn_import.TabIndex = 1
        Me.btn_import.Text = ""
        Me.btn_import.UseVisualStyleBackColor = True
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.AcceptsCtrlTab = False
        Me.C1DockingTab1.Animate = False
        Me.C1DockingTab1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Indent = 0
        Me.C1DockingTab1.Location = New System.Drawing.Point(71, 389)
        Me.C1DockingTab1.Name = ""
        Me.C1DockingTab1.Padding = New System.Drawing.Point(40, 5)
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(549, 292)
        Me.C1DockingTab1.TabAreaSpacing = 0
        Me.C1DockingTab1.TabIndex = 4
        Me.C1DockingTab1.TabsCanFocus = False
        Me.C1DockingTab1.TabSizeMode = CType(2, C1.Win.C1Command.TabSizeModeEnum)
        Me.C1DockingTab1.TabsSpacing = -1
        Me.C1DockingTab1.TabStyle = CType(4, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab1.Visible = False
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.pnl_export)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(0, 29)
        Me.C1DockingTabPage1.Name = ""
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(549, 263)
        Me.C1DockingTabPage1.TabBackColor = System.Drawing.SystemColors.Control
        Me.C1DockingTabPage1.TabBackColorSelected = System.Drawing.Color.White
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = ""
        '
        'pnl_export
        '
        Me.pnl_export.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_export.BackColor = System.Drawing.Color.White
        Me.pnl_export.Controls.Add(Me.lbl_export_csv_warn)
        Me.pnl_export.Controls.Add(Me.Panel1)
        Me.pnl_export.Controls.Add(Me.lbl_export_type_warn)
        Me.pnl_export.Controls.Add(Me.gbx_export_type)
        Me.pnl_export.Location = New System.Drawing.Point(0, 0)
        Me.pnl_export.Name = ""
        Me.pnl_export.Size = New System.Drawing.Size(549, 263)
        Me.pnl_export.TabIndex = 70
        '
        'lbl_export_csv_warn
        '
        Me.lbl_export_csv_warn.AutoSize = True
        Me.lbl_export_csv_warn.ForeColor = System.Drawing.Color.Red
        Me.lbl_export_csv_warn.Location = New System.Drawing.Point(40, 91)
        Me.lbl_export_csv_warn.Name = ""
        Me.lbl_export_csv_warn.Size = New System.Drawing.Size(258, 30)
        Me.lbl_export_csv_warn.TabIndex = 70
        Me.lbl_export_csv_warn.Text = ""
        Me.lbl_export_csv_warn.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl_export_msg)
        Me.Panel1.Location = New System.Drawing.Point(14, 179)
        Me.Panel1.Name = ""
        Me.Panel1.Size = New System.Drawing.Size(520, 75)
        Me.Panel1.TabIndex = 2
        '
        'lbl_export_msg
        '
        Me.lbl_export_msg.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_export_msg.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_export_msg.Location = New System.Drawing.Point(10, 10)
        Me.lbl_export_msg.Name = ""
        Me.lbl_export_msg.Size = New System.Drawing.Size(491, 55)
        Me.lbl_export_msg.TabIndex = 69
        Me.lbl_export_msg.Text = ""
        '
        'lbl_export_type_warn
        '
        Me.lbl_export_type_warn.AutoSize = True
        Me.lbl_export_type_warn.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_export_type_warn.ForeColor = System.Drawing.Color.Red
        Me.lbl_export_type_warn.Location = New System.Drawing.Point(330, 24)
        Me.lbl_export_type_warn.Name = ""
        Me.lbl_export_type_warn.Size = New System.Drawing.Size(102, 30)
        Me.lbl_export_type_warn.TabIndex = 68
        Me.lbl_export_type_warn.Text = ""
        Me.lbl_export_type_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_export_type_warn.Visible = False
        '
        'gbx_export_type
        '
        Me.gbx_export_type.Controls.Add(Me.Label2)
        Me.gbx_export_type.Controls.Add(Me.Label1)
        Me.gbx_export_type.Controls.Add(Me.rbtn_export_xls)
        Me.gbx_export_type.Controls.Add(Me.rbtn_export_csv)
        Me.gbx_export_type.Location = New System.Drawing.Point(15, 14)
        Me.gbx_export_type.Name = ""
        Me.gbx_export_type.Size = New System.Drawing.Size(310, 75)
        Me.gbx_export_type.TabIndex = 0
        Me.gbx_export_type.TabStop = False
        Me.gbx_export_type.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 24)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(104, 18)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = ""
        '
        'rbtn_export_xls
        '
        Me.rbtn_export_xls.AutoSize = True
        Me.rbtn_export_xls.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_export_xls.Location = New System.Drawing.Point(12, 22)
        Me.rbtn_export_xls.Name = ""
        Me.rbtn_export_xls.Size = New System.Drawing.Size(123, 19)
        Me.rbtn_export_xls.TabIndex = 49
        Me.rbtn_export_xls.TabStop = True
        Me.rbtn_export_xls.Text = ""
        Me.rbtn_export_xls.UseVisualStyleBackColor = True
        '
        'rbtn_export_csv
        '
        Me.rbtn_export_csv.AutoSize = True
        Me.rbtn_export_csv.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_export_csv.Location = New System.Drawing.Point(12, 45)
        Me.rbtn_export_csv.Name = ""
        Me.rbtn_export_csv.Size = New System.Drawing.Size(124, 19)
        Me.rbtn_export_csv.TabIndex = 48
        Me.rbtn_export_csv.TabStop = True
        Me.rbtn_export_csv.Text = ""
        Me.rbtn_export_csv.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1DockingTabPage2.Controls.Add(Me.pnl_import)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(0, 29)
        Me.C1DockingTabPage2.Name = ""
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(549, 263)
        Me.C1DockingTabPage2.TabBackColor = System.Drawing.SystemColors.Control
        Me.C1DockingTabPage2.TabBackColorSelected = System.Drawing.Color.White
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = ""
        '
        'pnl_import
        '
        Me.pnl_import.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_import.BackColor = System.Drawing.Color.White
        Me.pnl_import.Controls.Add(Me.lbl_import_type_warn)
        Me.pnl_import.Controls.Add(Me.pnl_import_info)
        Me.pnl_import.Controls.Add(Me.gbx_import_type)
        Me.pnl_import.Controls.Add(Me.lbl_import_type_csv_warn)
        Me.pnl_import.Location = New System.Drawing.Point(0, 0)
        Me.pnl_import.Name = ""
        Me.pnl_import.Size = New System.Drawing.Size(549, 263)
        Me.pnl_import.TabIndex = 0
        '
        'lbl_import_type_warn
        '
        Me.lbl_import_type_warn.AutoSize = True
        Me.lbl_import_type_warn.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_import_type_warn.ForeColor = System.Drawing.Color.Red
        Me.lbl_import_type_warn.Location = New System.Drawing.Point(330, 24)
        Me.lbl_import_type_warn.Name = ""
        Me.lbl_import_type_warn.Size = New System.Drawing.Size(102, 30)
        Me.lbl_import_type_warn.TabIndex = 71
        Me.lbl_import_type_warn.Text = ""
        Me.lbl_import_type_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_import_type_warn.Visible = False
        '
        'pnl_import_info
        '
        Me.pnl_import_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_import_info.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnl_import_info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_import_info.Controls.Add(Me.lbl_import_info_msg)
        Me.pnl_import_info.Location = New System.Drawing.Point(14, 179)
        Me.pnl_import_info.Name = ""
        Me.pnl_import_info.Size = New System.Drawing.Size(520, 75)
        Me.pnl_import_info.TabIndex = 70
        '
        'lbl_import_info_msg
        '
        Me.lbl_import_info_msg.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_import_info_msg.Location = New System.Drawing.Point(10, 10)
        Me.lbl_import_info_msg.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_import_info_msg.Name = ""
        Me.lbl_import_info_msg.Size = New System.Drawing.Size(494, 45)
        Me.lbl_import_info_msg.TabIndex = 1
        Me.lbl_import_info_msg.Text = ""
        '
        'gbx_import_type
        '
        Me.gbx_import_type.Controls.Add(Me.Label4)
        Me.gbx_import_type.Controls.Add(Me.Label3)
        Me.gbx_import_type.Controls.Add(Me.rbtn_import_tabtxt)
        Me.gbx_import_type.Controls.Add(Me.rbtn_import_xls)
        Me.gbx_import_type.Controls.Add(Me.rbtn_import_csv)
        Me.gbx_import_type.Location = New System.Drawing.Point(15, 14)
        Me.gbx_import_type.Name = ""
        Me.gbx_import_type.Size = New System.Drawing.Size(310, 95)
        Me.gbx_import_type.TabIndex = 0
        Me.gbx_import_type.TabStop = False
        Me.gbx_import_type.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 0)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(128, 18)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(133, 24)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(43, 15)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = ""
        '
        'rbtn_import_tabtxt
        '
        Me.rbtn_import_tabtxt.AutoSize = True
        Me.rbtn_import_tabtxt.Location = New System.Drawing.Point(12, 68)
        Me.rbtn_import_tabtxt.Name = ""
        Me.rbtn_import_tabtxt.Size = New System.Drawing.Size(147, 19)
        Me.rbtn_import_tabtxt.TabIndex = 51
        Me.rbtn_import_tabtxt.TabStop = True
        Me.rbtn_import_tabtxt.Text = ""
        Me.rbtn_import_tabtxt.UseVisualStyleBackColor = True
        '
        'rbtn_import_xls
        '
        Me.rbtn_import_xls.AutoSize = True
        Me.rbtn_import_xls.Location = New System.Drawing.Point(12, 22)
        Me.rbtn_import_xls.Name = ""
        Me.rbtn_import_xls.Size = New System.Drawing.Size(123, 19)
        Me.rbtn_import_xls.TabIndex = 49
        Me.rbtn_import_xls.TabStop = True
        Me.rbtn_import_xls.Text = ""
        Me.rbtn_import_xls.UseVisualStyleBackColor = True
        '
        'rbtn_import_csv
        '
        Me.rbtn_import_csv.AutoSize = True
        Me.rbtn_import_csv.Location = New System.Drawing.Point(12, 45)
        Me.rbtn_import_csv.Name = ""
        Me.rbtn_import_csv.Size = New System.Drawing.Size(124, 19)
        Me.rbtn_import_csv.TabIndex = 48
        Me.rbtn_import_csv.TabStop = True
        Me.rbtn_import_csv.Text = ""
        Me.rbtn_import_csv.UseVisualStyleBackColor = True
        '
        'lbl_import_type_csv_warn
        '
        Me.lbl_import_type_csv_warn.AutoSize = True
        Me.lbl_import_type_csv_warn.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_import_type_csv_warn.ForeColor = System.Drawing.Color.Red
        Me.lbl_import_type_csv_warn.Location = New System.Drawing.Point(160, 180)
        Me.lbl_import_type_csv_warn.Name = ""
        Me.lbl_import_type_csv_warn.Size = New System.Drawing.Size(163, 14)
        Me.lbl_import_type_csv_warn.TabIndex = 52
        Me.lbl_import_type_csv_warn.Text = ""
        Me.lbl_import_type_csv_warn.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(189, 196)
        Me.Label5.Name = ""
        Me.Label5.Size = New System.Drawing.Size(346, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(189, 93)
        Me.Label6.Name = ""
        Me.Label6.Size = New System.Drawing.Size(258, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(189, 75)
        Me.Label7.Name = ""
        Me.Label7.Size = New System.Drawing.Size(241, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(189, 146)
        Me.Label8.Name = ""
        Me.Label8.Size = New System.Drawing.Size(425, 45)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 11)
        Me.Label9.Name = ""
        Me.Label9.Size = New System.Drawing.Size(270, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = ""
        '
        'DialogEkartePrescriptionFile
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(644, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_import)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_export)
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.pnl_export.ResumeLayout(False)
        Me.pnl_export.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.gbx_export_type.ResumeLayout(False)
        Me.gbx_export_type.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.pnl_import.ResumeLayout(False)
        Me.pnl_import.PerformLayout()
        Me.pnl_import_info.ResumeLayout(False)
        Me.gbx_import_type.ResumeLayout(False)
        Me.gbx_import_type.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_import As System.Windows.Forms.Button
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents pnl_export As System.Windows.Forms.Panel
    Friend WithEvents lbl_export_csv_warn As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_export_msg As System.Windows.Forms.Label
    Friend WithEvents lbl_export_type_warn As System.Windows.Forms.Label
    Friend WithEvents gbx_export_type As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtn_export_xls As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_export_csv As System.Windows.Forms.RadioButton
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents pnl_import As System.Windows.Forms.Panel
    Friend WithEvents lbl_import_type_warn As System.Windows.Forms.Label
    Friend WithEvents pnl_import_info As System.Windows.Forms.Panel
    Friend WithEvents lbl_import_info_msg As System.Windows.Forms.Label
    Friend WithEvents gbx_import_type As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbtn_import_tabtxt As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_import_xls As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_import_csv As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_import_type_csv_warn As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
