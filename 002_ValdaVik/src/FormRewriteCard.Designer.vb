Partial Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRewriteCard))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtn_repf100 = New System.Windows.Forms.RadioButton
        Me.rbtn_absv31 = New System.Windows.Forms.RadioButton
        Me.gbx_printer_setting = New System.Windows.Forms.GroupBox
        Me.pnl_repf100_prtsetting = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.updown_erase_density_roiko = New System.Windows.Forms.NumericUpDown
        Me.updown_print_density_roiko = New System.Windows.Forms.NumericUpDown
        Me.updown_erase_density_white = New System.Windows.Forms.NumericUpDown
        Me.updown_print_density_white = New System.Windows.Forms.NumericUpDown
        Me.cbbx_rep_f100_cardtype = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnl_absv31_prtsetting = New System.Windows.Forms.Panel
        Me.cbbx_absv31_kind = New System.Windows.Forms.ComboBox
        Me.cbbx_absv31_prtpos = New System.Windows.Forms.ComboBox
        Me.rbtn_absv31_roiko_white = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.rbtn_absv31_roiko = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbtn_not_use_rewrite = New System.Windows.Forms.RadioButton
        Me.rbtn_use_rewrite = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnl_rewrite = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btn_edit_oldchar = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.tbx_oldchar = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_cleaning = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btn_prt_test_white = New System.Windows.Forms.Button
        Me.btn_prt_test_roiko = New System.Windows.Forms.Button
        Me.gbx_print_type = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnl_co = New System.Windows.Forms.Panel
        Me.c1fg_title = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btn_delete_co = New System.Windows.Forms.Button
        Me.btn_edit_co = New System.Windows.Forms.Button
        Me.c1fg_co = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btn_add_co = New System.Windows.Forms.Button
        Me.lbl_print_type_info = New System.Windows.Forms.Label
        Me.LabelEx1 = New ValdaVik.LabelEx
        Me.pnl_print_type_sample = New System.Windows.Forms.Panel
        Me.lbl_co_line13 = New System.Windows.Forms.Label
        Me.lbl_co_line12 = New System.Windows.Forms.Label
        Me.lbl_co_line8 = New System.Windows.Forms.Label
        Me.lbl_co_line4 = New System.Windows.Forms.Label
        Me.lbl_co_line10 = New System.Windows.Forms.Label
        Me.lbl_co_line6 = New System.Windows.Forms.Label
        Me.lbl_co_line2 = New System.Windows.Forms.Label
        Me.lbl_co_line11 = New System.Windows.Forms.Label
        Me.lbl_co_line1 = New System.Windows.Forms.Label
        Me.lbl_co_line7 = New System.Windows.Forms.Label
        Me.lbl_co_line5 = New System.Windows.Forms.Label
        Me.lbl_co_line3 = New System.Windows.Forms.Label
        Me.lbl_co_line9 = New System.Windows.Forms.Label
        Me.lbl_nextdate_pvnt = New System.Windows.Forms.Label
        Me.lbl_nextdate = New System.Windows.Forms.Label
        Me.cbx_fullname = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_pt = New System.Windows.Forms.Label
        Me.cbbx_print_type = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbl_port_no = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbl_port_no_warn = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_info = New System.Windows.Forms.Label
        Me.btn_devmgmt = New System.Windows.Forms.Button
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbx_printer_setting.SuspendLayout()
        Me.pnl_repf100_prtsetting.SuspendLayout()
        CType(Me.updown_erase_density_roiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_print_density_roiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_erase_density_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_print_density_white, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_absv31_prtsetting.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnl_rewrite.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbx_print_type.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnl_co.SuspendLayout()
        CType(Me.c1fg_title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_co, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_print_type_sample.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 634)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(964, 50)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(766, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(863, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn_repf100)
        Me.GroupBox1.Controls.Add(Me.rbtn_absv31)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(161, 76)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "プリンタ機種選択"
        '
        'rbtn_repf100
        '
        Me.rbtn_repf100.AutoSize = True
        Me.rbtn_repf100.Enabled = False
        Me.rbtn_repf100.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_repf100.Location = New System.Drawing.Point(13, 45)
        Me.rbtn_repf100.Name = "rbtn_repf100"
        Me.rbtn_repf100.Size = New System.Drawing.Size(80, 19)
        Me.rbtn_repf100.TabIndex = 1
        Me.rbtn_repf100.TabStop = True
        Me.rbtn_repf100.Text = "REP-F100"
        Me.rbtn_repf100.UseVisualStyleBackColor = True
        '
        'rbtn_absv31
        '
        Me.rbtn_absv31.AutoSize = True
        Me.rbtn_absv31.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_absv31.Location = New System.Drawing.Point(13, 23)
        Me.rbtn_absv31.Name = "rbtn_absv31"
        Me.rbtn_absv31.Size = New System.Drawing.Size(76, 19)
        Me.rbtn_absv31.TabIndex = 0
        Me.rbtn_absv31.TabStop = True
        Me.rbtn_absv31.Text = "AB-SV31"
        Me.rbtn_absv31.UseVisualStyleBackColor = True
        '
        'gbx_printer_setting
        '
        Me.gbx_printer_setting.Controls.Add(Me.pnl_repf100_prtsetting)
        Me.gbx_printer_setting.Controls.Add(Me.pnl_absv31_prtsetting)
        Me.gbx_printer_setting.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_printer_setting.Location = New System.Drawing.Point(189, 8)
        Me.gbx_printer_setting.Name = "gbx_printer_setting"
        Me.gbx_printer_setting.Size = New System.Drawing.Size(420, 142)
        Me.gbx_printer_setting.TabIndex = 13
        Me.gbx_printer_setting.TabStop = False
        Me.gbx_printer_setting.Text = "プリンタの設定内容"
        '
        'pnl_repf100_prtsetting
        '
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label16)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label15)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.updown_erase_density_roiko)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.updown_print_density_roiko)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.updown_erase_density_white)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.updown_print_density_white)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.cbbx_rep_f100_cardtype)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label8)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label12)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label14)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label13)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label10)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label7)
        Me.pnl_repf100_prtsetting.Controls.Add(Me.Label9)
        Me.pnl_repf100_prtsetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_repf100_prtsetting.Location = New System.Drawing.Point(210, 20)
        Me.pnl_repf100_prtsetting.Name = "pnl_repf100_prtsetting"
        Me.pnl_repf100_prtsetting.Size = New System.Drawing.Size(390, 110)
        Me.pnl_repf100_prtsetting.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(302, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 57)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "°C"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(13, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(284, 1)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Label15"
        '
        'updown_erase_density_roiko
        '
        Me.updown_erase_density_roiko.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.updown_erase_density_roiko.Location = New System.Drawing.Point(246, 75)
        Me.updown_erase_density_roiko.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.updown_erase_density_roiko.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_erase_density_roiko.Name = "updown_erase_density_roiko"
        Me.updown_erase_density_roiko.ReadOnly = True
        Me.updown_erase_density_roiko.Size = New System.Drawing.Size(45, 23)
        Me.updown_erase_density_roiko.TabIndex = 3
        Me.updown_erase_density_roiko.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.updown_erase_density_roiko.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'updown_print_density_roiko
        '
        Me.updown_print_density_roiko.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.updown_print_density_roiko.Location = New System.Drawing.Point(123, 75)
        Me.updown_print_density_roiko.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.updown_print_density_roiko.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_print_density_roiko.Name = "updown_print_density_roiko"
        Me.updown_print_density_roiko.ReadOnly = True
        Me.updown_print_density_roiko.Size = New System.Drawing.Size(45, 23)
        Me.updown_print_density_roiko.TabIndex = 3
        Me.updown_print_density_roiko.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.updown_print_density_roiko.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'updown_erase_density_white
        '
        Me.updown_erase_density_white.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.updown_erase_density_white.Location = New System.Drawing.Point(246, 41)
        Me.updown_erase_density_white.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.updown_erase_density_white.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_erase_density_white.Name = "updown_erase_density_white"
        Me.updown_erase_density_white.ReadOnly = True
        Me.updown_erase_density_white.Size = New System.Drawing.Size(45, 23)
        Me.updown_erase_density_white.TabIndex = 3
        Me.updown_erase_density_white.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.updown_erase_density_white.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'updown_print_density_white
        '
        Me.updown_print_density_white.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.updown_print_density_white.Location = New System.Drawing.Point(123, 41)
        Me.updown_print_density_white.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.updown_print_density_white.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_print_density_white.Name = "updown_print_density_white"
        Me.updown_print_density_white.ReadOnly = True
        Me.updown_print_density_white.Size = New System.Drawing.Size(45, 23)
        Me.updown_print_density_white.TabIndex = 3
        Me.updown_print_density_white.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.updown_print_density_white.Value = New Decimal(New Integer() {250, 0, 0, 0})
        '
        'cbbx_rep_f100_cardtype
        '
        Me.cbbx_rep_f100_cardtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_rep_f100_cardtype.FormattingEnabled = True
        Me.cbbx_rep_f100_cardtype.Items.AddRange(New Object() {"ローイコ", "白"})
        Me.cbbx_rep_f100_cardtype.Location = New System.Drawing.Point(95, 0)
        Me.cbbx_rep_f100_cardtype.Name = "cbbx_rep_f100_cardtype"
        Me.cbbx_rep_f100_cardtype.Size = New System.Drawing.Size(90, 23)
        Me.cbbx_rep_f100_cardtype.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "温度"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(66, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "印字濃度"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(189, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "消去濃度"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(189, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "消去濃度"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(66, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "印字濃度"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "白部"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "カード車"
        '
        'pnl_absv31_prtsetting
        '
        Me.pnl_absv31_prtsetting.Controls.Add(Me.cbbx_absv31_kind)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.cbbx_absv31_prtpos)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.rbtn_absv31_roiko_white)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.Label6)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.rbtn_absv31_roiko)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.Label5)
        Me.pnl_absv31_prtsetting.Controls.Add(Me.Label3)
        Me.pnl_absv31_prtsetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_absv31_prtsetting.Location = New System.Drawing.Point(10, 20)
        Me.pnl_absv31_prtsetting.Name = "pnl_absv31_prtsetting"
        Me.pnl_absv31_prtsetting.Size = New System.Drawing.Size(390, 110)
        Me.pnl_absv31_prtsetting.TabIndex = 0
        '
        'cbbx_absv31_kind
        '
        Me.cbbx_absv31_kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_absv31_kind.FormattingEnabled = True
        Me.cbbx_absv31_kind.Items.AddRange(New Object() {"白(片面)", "白(両面)", "ローイコ"})
        Me.cbbx_absv31_kind.Location = New System.Drawing.Point(95, 55)
        Me.cbbx_absv31_kind.Name = "cbbx_absv31_kind"
        Me.cbbx_absv31_kind.Size = New System.Drawing.Size(75, 23)
        Me.cbbx_absv31_kind.TabIndex = 2
        '
        'cbbx_absv31_prtpos
        '
        Me.cbbx_absv31_prtpos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_absv31_prtpos.FormattingEnabled = True
        Me.cbbx_absv31_prtpos.Items.AddRange(New Object() {"上段", "中段", "下段"})
        Me.cbbx_absv31_prtpos.Location = New System.Drawing.Point(330, 55)
        Me.cbbx_absv31_prtpos.Name = "cbbx_absv31_prtpos"
        Me.cbbx_absv31_prtpos.Size = New System.Drawing.Size(36, 23)
        Me.cbbx_absv31_prtpos.TabIndex = 2
        '
        'rbtn_absv31_roiko_white
        '
        Me.rbtn_absv31_roiko_white.AutoSize = True
        Me.rbtn_absv31_roiko_white.Enabled = False
        Me.rbtn_absv31_roiko_white.Location = New System.Drawing.Point(97, 21)
        Me.rbtn_absv31_roiko_white.Name = "rbtn_absv31_roiko_white"
        Me.rbtn_absv31_roiko_white.Size = New System.Drawing.Size(141, 19)
        Me.rbtn_absv31_roiko_white.TabIndex = 1
        Me.rbtn_absv31_roiko_white.TabStop = True
        Me.rbtn_absv31_roiko_white.Text = "片面ローイコ車+白車"
        Me.rbtn_absv31_roiko_white.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(239, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "両面印字位置"
        '
        'rbtn_absv31_roiko
        '
        Me.rbtn_absv31_roiko.AutoSize = True
        Me.rbtn_absv31_roiko.Location = New System.Drawing.Point(97, 2)
        Me.rbtn_absv31_roiko.Name = "rbtn_absv31_roiko"
        Me.rbtn_absv31_roiko.Size = New System.Drawing.Size(99, 19)
        Me.rbtn_absv31_roiko.TabIndex = 1
        Me.rbtn_absv31_roiko.TabStop = True
        Me.rbtn_absv31_roiko.Text = "ローイコ車"
        Me.rbtn_absv31_roiko.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "カード種類"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "カード車"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtn_not_use_rewrite)
        Me.GroupBox3.Controls.Add(Me.rbtn_use_rewrite)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(290, 50)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "書き換え"
        '
        'rbtn_not_use_rewrite
        '
        Me.rbtn_not_use_rewrite.AutoSize = True
        Me.rbtn_not_use_rewrite.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_not_use_rewrite.Location = New System.Drawing.Point(200, 21)
        Me.rbtn_not_use_rewrite.Name = "rbtn_not_use_rewrite"
        Me.rbtn_not_use_rewrite.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use_rewrite.TabIndex = 1
        Me.rbtn_not_use_rewrite.TabStop = True
        Me.rbtn_not_use_rewrite.Text = "使用しない"
        Me.rbtn_not_use_rewrite.UseVisualStyleBackColor = True
        '
        'rbtn_use_rewrite
        '
        Me.rbtn_use_rewrite.AutoSize = True
        Me.rbtn_use_rewrite.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_use_rewrite.Location = New System.Drawing.Point(128, 21)
        Me.rbtn_use_rewrite.Name = "rbtn_use_rewrite"
        Me.rbtn_use_rewrite.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use_rewrite.TabIndex = 0
        Me.rbtn_use_rewrite.TabStop = True
        Me.rbtn_use_rewrite.Text = "使用する"
        Me.rbtn_use_rewrite.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "書き換え"
        '
        'pnl_rewrite
        '
        Me.pnl_rewrite.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox7)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox2)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox6)
        Me.pnl_rewrite.Controls.Add(Me.gbx_print_type)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox5)
        Me.pnl_rewrite.Controls.Add(Me.gbx_printer_setting)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox1)
        Me.pnl_rewrite.Controls.Add(Me.GroupBox4)
        Me.pnl_rewrite.Location = New System.Drawing.Point(0, 65)
        Me.pnl_rewrite.Name = "pnl_rewrite"
        Me.pnl_rewrite.Size = New System.Drawing.Size(964, 569)
        Me.pnl_rewrite.TabIndex = 17
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btn_edit_oldchar)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.tbx_oldchar)
        Me.GroupBox7.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(458, 158)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(494, 330)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "旧券面文字列"
        '
        'btn_edit_oldchar
        '
        Me.btn_edit_oldchar.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_oldchar.Location = New System.Drawing.Point(430, 293)
        Me.btn_edit_oldchar.Name = "btn_edit_oldchar"
        Me.btn_edit_oldchar.Size = New System.Drawing.Size(50, 25)
        Me.btn_edit_oldchar.TabIndex = 6
        Me.btn_edit_oldchar.Text = "編集"
        Me.btn_edit_oldchar.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(297, 15)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "会員カードの券面に印字するための文字列です。"
        '
        'tbx_oldchar
        '
        Me.tbx_oldchar.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_oldchar.Location = New System.Drawing.Point(13, 48)
        Me.tbx_oldchar.MaxLength = 248
        Me.tbx_oldchar.Multiline = True
        Me.tbx_oldchar.Name = "tbx_oldchar"
        Me.tbx_oldchar.ReadOnly = True
        Me.tbx_oldchar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_oldchar.Size = New System.Drawing.Size(467, 239)
        Me.tbx_oldchar.TabIndex = 0
        Me.tbx_oldchar.Text = resources.GetString("tbx_oldchar.Text")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_cleaning)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(784, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(147, 109)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "クリーニング"
        '
        'btn_cleaning
        '
        Me.btn_cleaning.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cleaning.Location = New System.Drawing.Point(17, 23)
        Me.btn_cleaning.Name = "btn_cleaning"
        Me.btn_cleaning.Size = New System.Drawing.Size(114, 28)
        Me.btn_cleaning.TabIndex = 0
        Me.btn_cleaning.Text = "クリーニング"
        Me.btn_cleaning.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(6, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(138, 45)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "クリーニング後はロボットをLVCHに移動させてください。"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btn_prt_test_white)
        Me.GroupBox6.Controls.Add(Me.btn_prt_test_roiko)
        Me.GroupBox6.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(623, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(147, 109)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "試験印字"
        '
        'btn_prt_test_white
        '
        Me.btn_prt_test_white.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_prt_test_white.Location = New System.Drawing.Point(17, 60)
        Me.btn_prt_test_white.Name = "btn_prt_test_white"
        Me.btn_prt_test_white.Size = New System.Drawing.Size(114, 28)
        Me.btn_prt_test_white.TabIndex = 0
        Me.btn_prt_test_white.Text = "白"
        Me.btn_prt_test_white.UseVisualStyleBackColor = True
        Me.btn_prt_test_white.Visible = False
        '
        'btn_prt_test_roiko
        '
        Me.btn_prt_test_roiko.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_prt_test_roiko.Location = New System.Drawing.Point(17, 23)
        Me.btn_prt_test_roiko.Name = "btn_prt_test_roiko"
        Me.btn_prt_test_roiko.Size = New System.Drawing.Size(114, 28)
        Me.btn_prt_test_roiko.TabIndex = 0
        Me.btn_prt_test_roiko.Text = "ローイコ"
        Me.btn_prt_test_roiko.UseVisualStyleBackColor = True
        '
        'gbx_print_type
        '
        Me.gbx_print_type.Controls.Add(Me.Panel1)
        Me.gbx_print_type.Controls.Add(Me.pnl_print_type_sample)
        Me.gbx_print_type.Controls.Add(Me.lbl_nextdate_pvnt)
        Me.gbx_print_type.Controls.Add(Me.lbl_nextdate)
        Me.gbx_print_type.Controls.Add(Me.cbx_fullname)
        Me.gbx_print_type.Controls.Add(Me.Label4)
        Me.gbx_print_type.Controls.Add(Me.lbl_pt)
        Me.gbx_print_type.Controls.Add(Me.cbbx_print_type)
        Me.gbx_print_type.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_print_type.Location = New System.Drawing.Point(14, 158)
        Me.gbx_print_type.Name = "gbx_print_type"
        Me.gbx_print_type.Size = New System.Drawing.Size(428, 404)
        Me.gbx_print_type.TabIndex = 17
        Me.gbx_print_type.TabStop = False
        Me.gbx_print_type.Text = "印字種類"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnl_co)
        Me.Panel1.Controls.Add(Me.lbl_print_type_info)
        Me.Panel1.Controls.Add(Me.LabelEx1)
        Me.Panel1.Location = New System.Drawing.Point(209, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(204, 376)
        Me.Panel1.TabIndex = 21
        '
        'pnl_co
        '
        Me.pnl_co.Controls.Add(Me.c1fg_title)
        Me.pnl_co.Controls.Add(Me.btn_delete_co)
        Me.pnl_co.Controls.Add(Me.btn_edit_co)
        Me.pnl_co.Controls.Add(Me.c1fg_co)
        Me.pnl_co.Controls.Add(Me.btn_add_co)
        Me.pnl_co.Location = New System.Drawing.Point(7, 38)
        Me.pnl_co.Name = "pnl_co"
        Me.pnl_co.Size = New System.Drawing.Size(190, 332)
        Me.pnl_co.TabIndex = 1
        '
        'c1fg_title
        '
        Me.c1fg_title.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_title.AllowEditing = False
        Me.c1fg_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_title.ColumnInfo = resources.GetString("c1fg_title.ColumnInfo")
        Me.c1fg_title.ExtendLastCol = True
        Me.c1fg_title.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_title.Location = New System.Drawing.Point(0, 0)
        Me.c1fg_title.Name = "c1fg_title"
        Me.c1fg_title.Rows.Count = 1
        Me.c1fg_title.Rows.DefaultSize = 18
        Me.c1fg_title.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_title.Size = New System.Drawing.Size(190, 21)
        Me.c1fg_title.StyleInfo = resources.GetString("c1fg_title.StyleInfo")
        Me.c1fg_title.TabIndex = 0
        '
        'btn_delete_co
        '
        Me.btn_delete_co.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_co.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_co.Location = New System.Drawing.Point(141, 306)
        Me.btn_delete_co.Name = "btn_delete_co"
        Me.btn_delete_co.Size = New System.Drawing.Size(50, 25)
        Me.btn_delete_co.TabIndex = 6
        Me.btn_delete_co.Text = "削除"
        Me.btn_delete_co.UseVisualStyleBackColor = True
        '
        'btn_edit_co
        '
        Me.btn_edit_co.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_co.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_co.Location = New System.Drawing.Point(90, 306)
        Me.btn_edit_co.Name = "btn_edit_co"
        Me.btn_edit_co.Size = New System.Drawing.Size(50, 25)
        Me.btn_edit_co.TabIndex = 5
        Me.btn_edit_co.Text = "編集"
        Me.btn_edit_co.UseVisualStyleBackColor = True
        '
        'c1fg_co
        '
        Me.c1fg_co.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_co.AllowEditing = False
        Me.c1fg_co.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_co.ColumnInfo = resources.GetString("c1fg_co.ColumnInfo")
        Me.c1fg_co.ExtendLastCol = True
        Me.c1fg_co.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_co.Location = New System.Drawing.Point(0, 20)
        Me.c1fg_co.Name = "c1fg_co"
        Me.c1fg_co.Rows.Count = 0
        Me.c1fg_co.Rows.DefaultSize = 18
        Me.c1fg_co.Rows.Fixed = 0
        Me.c1fg_co.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_co.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_co.Size = New System.Drawing.Size(190, 284)
        Me.c1fg_co.StyleInfo = resources.GetString("c1fg_co.StyleInfo")
        Me.c1fg_co.TabIndex = 0
        '
        'btn_add_co
        '
        Me.btn_add_co.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_co.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_co.Location = New System.Drawing.Point(39, 306)
        Me.btn_add_co.Name = "btn_add_co"
        Me.btn_add_co.Size = New System.Drawing.Size(50, 25)
        Me.btn_add_co.TabIndex = 4
        Me.btn_add_co.Text = "追加"
        Me.btn_add_co.UseVisualStyleBackColor = True
        '
        'lbl_print_type_info
        '
        Me.lbl_print_type_info.AutoSize = True
        Me.lbl_print_type_info.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_print_type_info.ForeColor = System.Drawing.Color.Red
        Me.lbl_print_type_info.Location = New System.Drawing.Point(6, 5)
        Me.lbl_print_type_info.Name = "lbl_print_type_info"
        Me.lbl_print_type_info.Size = New System.Drawing.Size(191, 30)
        Me.lbl_print_type_info.TabIndex = 2
        Me.lbl_print_type_info.Text = "会員カードに印字する内容は複数行あります"
        '
        'LabelEx1
        '
        Me.LabelEx1.BorderColor = System.Drawing.Color.Black
        Me.LabelEx1.BorderWidth = 1
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(204, 376)
        Me.LabelEx1.TabIndex = 22
        '
        'pnl_print_type_sample
        '
        Me.pnl_print_type_sample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line13)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line12)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line8)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line4)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line10)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line6)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line2)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line11)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line1)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line7)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line5)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line3)
        Me.pnl_print_type_sample.Controls.Add(Me.lbl_co_line9)
        Me.pnl_print_type_sample.Location = New System.Drawing.Point(16, 99)
        Me.pnl_print_type_sample.Name = "pnl_print_type_sample"
        Me.pnl_print_type_sample.Size = New System.Drawing.Size(176, 209)
        Me.pnl_print_type_sample.TabIndex = 20
        '
        'lbl_co_line13
        '
        Me.lbl_co_line13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line13.Location = New System.Drawing.Point(7, 187)
        Me.lbl_co_line13.Name = "lbl_co_line13"
        Me.lbl_co_line13.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line13.TabIndex = 19
        Me.lbl_co_line13.Text = "---"
        '
        'lbl_co_line12
        '
        Me.lbl_co_line12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line12.Location = New System.Drawing.Point(7, 172)
        Me.lbl_co_line12.Name = "lbl_co_line12"
        Me.lbl_co_line12.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line12.TabIndex = 19
        Me.lbl_co_line12.Text = "---"
        '
        'lbl_co_line8
        '
        Me.lbl_co_line8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line8.Location = New System.Drawing.Point(7, 112)
        Me.lbl_co_line8.Name = "lbl_co_line8"
        Me.lbl_co_line8.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line8.TabIndex = 19
        Me.lbl_co_line8.Text = "---"
        '
        'lbl_co_line4
        '
        Me.lbl_co_line4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line4.Location = New System.Drawing.Point(7, 52)
        Me.lbl_co_line4.Name = "lbl_co_line4"
        Me.lbl_co_line4.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line4.TabIndex = 19
        Me.lbl_co_line4.Text = "金融期間_未定:"
        '
        'lbl_co_line10
        '
        Me.lbl_co_line10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line10.Location = New System.Drawing.Point(7, 142)
        Me.lbl_co_line10.Name = "lbl_co_line10"
        Me.lbl_co_line10.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line10.TabIndex = 19
        Me.lbl_co_line10.Text = "---"
        '
        'lbl_co_line6
        '
        Me.lbl_co_line6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line6.Location = New System.Drawing.Point(7, 82)
        Me.lbl_co_line6.Name = "lbl_co_line6"
        Me.lbl_co_line6.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line6.TabIndex = 19
        Me.lbl_co_line6.Text = "---"
        '
        'lbl_co_line2
        '
        Me.lbl_co_line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line2.Location = New System.Drawing.Point(7, 22)
        Me.lbl_co_line2.Name = "lbl_co_line2"
        Me.lbl_co_line2.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line2.TabIndex = 19
        Me.lbl_co_line2.Text = "PSB番号: "
        '
        'lbl_co_line11
        '
        Me.lbl_co_line11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line11.Location = New System.Drawing.Point(7, 157)
        Me.lbl_co_line11.Name = "lbl_co_line11"
        Me.lbl_co_line11.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line11.TabIndex = 19
        Me.lbl_co_line11.Text = "---"
        '
        'lbl_co_line1
        '
        Me.lbl_co_line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line1.Location = New System.Drawing.Point(7, 7)
        Me.lbl_co_line1.Name = "lbl_co_line1"
        Me.lbl_co_line1.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line1.TabIndex = 19
        Me.lbl_co_line1.Text = "事業団番号: "
        '
        'lbl_co_line7
        '
        Me.lbl_co_line7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line7.Location = New System.Drawing.Point(7, 97)
        Me.lbl_co_line7.Name = "lbl_co_line7"
        Me.lbl_co_line7.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line7.TabIndex = 19
        Me.lbl_co_line7.Text = "---"
        '
        'lbl_co_line5
        '
        Me.lbl_co_line5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line5.Location = New System.Drawing.Point(7, 67)
        Me.lbl_co_line5.Name = "lbl_co_line5"
        Me.lbl_co_line5.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line5.TabIndex = 19
        Me.lbl_co_line5.Text = "---"
        '
        'lbl_co_line3
        '
        Me.lbl_co_line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line3.Location = New System.Drawing.Point(7, 37)
        Me.lbl_co_line3.Name = "lbl_co_line3"
        Me.lbl_co_line3.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line3.TabIndex = 19
        '
        'lbl_co_line9
        '
        Me.lbl_co_line9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_co_line9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_co_line9.Location = New System.Drawing.Point(7, 127)
        Me.lbl_co_line9.Name = "lbl_co_line9"
        Me.lbl_co_line9.Size = New System.Drawing.Size(162, 15)
        Me.lbl_co_line9.TabIndex = 19
        Me.lbl_co_line9.Text = "---"
        '
        'lbl_nextdate_pvnt
        '
        Me.lbl_nextdate_pvnt.AutoSize = True
        Me.lbl_nextdate_pvnt.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_nextdate_pvnt.Location = New System.Drawing.Point(16, 346)
        Me.lbl_nextdate_pvnt.Name = "lbl_nextdate_pvnt"
        Me.lbl_nextdate_pvnt.Size = New System.Drawing.Size(143, 12)
        Me.lbl_nextdate_pvnt.TabIndex = 18
        Me.lbl_nextdate_pvnt.Text = "※ 印字種類毎に表示内容が異なります。"
        '
        'lbl_nextdate
        '
        Me.lbl_nextdate.AutoSize = True
        Me.lbl_nextdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_nextdate.Location = New System.Drawing.Point(16, 331)
        Me.lbl_nextdate.Name = "lbl_nextdate"
        Me.lbl_nextdate.Size = New System.Drawing.Size(131, 12)
        Me.lbl_nextdate.TabIndex = 18
        Me.lbl_nextdate.Text = "※ 印字種類「１」選択時"
        '
        'cbx_fullname
        '
        Me.cbx_fullname.AutoSize = True
        Me.cbx_fullname.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_fullname.Location = New System.Drawing.Point(16, 68)
        Me.cbx_fullname.Name = "cbx_fullname"
        Me.cbx_fullname.Size = New System.Drawing.Size(153, 19)
        Me.cbx_fullname.TabIndex = 18
        Me.cbx_fullname.Text = "会員氏名をフルネーム印字"
        Me.cbx_fullname.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "印字種類"
        '
        'lbl_pt
        '
        Me.lbl_pt.AutoSize = True
        Me.lbl_pt.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_pt.Location = New System.Drawing.Point(16, 315)
        Me.lbl_pt.Name = "lbl_pt"
        Me.lbl_pt.Size = New System.Drawing.Size(101, 12)
        Me.lbl_pt.TabIndex = 18
        Me.lbl_pt.Text = "※ 印字種類は"
        '
        'cbbx_print_type
        '
        Me.cbbx_print_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_print_type.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_print_type.FormattingEnabled = True
        Me.cbbx_print_type.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7"})
        Me.cbbx_print_type.Location = New System.Drawing.Point(15, 41)
        Me.cbbx_print_type.Name = "cbbx_print_type"
        Me.cbbx_print_type.Size = New System.Drawing.Size(148, 23)
        Me.cbbx_print_type.TabIndex = 3
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.lbl_port_no)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(14, 93)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(161, 57)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ポート設定"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(98, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 24)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "変更"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lbl_port_no
        '
        Me.lbl_port_no.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_port_no.AutoSize = True
        Me.lbl_port_no.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_port_no.ForeColor = System.Drawing.Color.Black
        Me.lbl_port_no.Location = New System.Drawing.Point(13, 24)
        Me.lbl_port_no.Name = "lbl_port_no"
        Me.lbl_port_no.Size = New System.Drawing.Size(86, 15)
        Me.lbl_port_no.TabIndex = 11
        Me.lbl_port_no.Text = "ポート番号"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbl_port_no_warn)
        Me.Panel3.Location = New System.Drawing.Point(1, 41)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 13)
        Me.Panel3.TabIndex = 20
        '
        'lbl_port_no_warn
        '
        Me.lbl_port_no_warn.Font = New System.Drawing.Font("Meiryo UI", 7.5!)
        Me.lbl_port_no_warn.ForeColor = System.Drawing.Color.Red
        Me.lbl_port_no_warn.Location = New System.Drawing.Point(0, 0)
        Me.lbl_port_no_warn.Name = "lbl_port_no_warn"
        Me.lbl_port_no_warn.Size = New System.Drawing.Size(159, 15)
        Me.lbl_port_no_warn.TabIndex = 19
        Me.lbl_port_no_warn.Text = "重複のポート"
        Me.lbl_port_no_warn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_port_no_warn.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl_info)
        Me.GroupBox4.Location = New System.Drawing.Point(623, 115)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(308, 35)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.ForeColor = System.Drawing.Color.Black
        Me.lbl_info.Location = New System.Drawing.Point(17, 14)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.Size = New System.Drawing.Size(52, 15)
        Me.lbl_info.TabIndex = 21
        Me.lbl_info.Text = "状態 : "
        '
        'btn_devmgmt
        '
        Me.btn_devmgmt.Location = New System.Drawing.Point(840, 26)
        Me.btn_devmgmt.Name = "btn_devmgmt"
        Me.btn_devmgmt.Size = New System.Drawing.Size(113, 25)
        Me.btn_devmgmt.TabIndex = 18
        Me.btn_devmgmt.TabStop = False
        Me.btn_devmgmt.Text = "エラー解除確認"
        Me.btn_devmgmt.UseVisualStyleBackColor = True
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
        'FormRewriteCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(964, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_devmgmt)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_rewrite)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormRewriteCard"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "複数台設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbx_printer_setting.ResumeLayout(False)
        Me.pnl_repf100_prtsetting.ResumeLayout(False)
        Me.pnl_repf100_prtsetting.PerformLayout()
        CType(Me.updown_erase_density_roiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_print_density_roiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_erase_density_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_print_density_white, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_absv31_prtsetting.ResumeLayout(False)
        Me.pnl_absv31_prtsetting.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnl_rewrite.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.gbx_print_type.ResumeLayout(False)
        Me.gbx_print_type.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnl_co.ResumeLayout(False)
        CType(Me.c1fg_title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_co, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_print_type_sample.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
