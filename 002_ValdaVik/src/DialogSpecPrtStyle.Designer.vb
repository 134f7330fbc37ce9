Partial Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogSpecPrtStyle))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnl_format_1_2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_format_1_2_right = New System.Windows.Forms.Label()
        Me.lbl_format_1_2_left = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnl_format_3 = New System.Windows.Forms.Panel()
        Me.pnl_format_4 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbbx_format = New System.Windows.Forms.ComboBox()
        Me.gbx_print_disp = New System.Windows.Forms.GroupBox()
        Me.pnl_deposit_unpaid = New System.Windows.Forms.Panel()
        Me.tbx_unpaid = New System.Windows.Forms.TextBox()
        Me.tbx_deposit = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbtn_carryover = New System.Windows.Forms.RadioButton()
        Me.rbtn_deposit_unpaid = New System.Windows.Forms.RadioButton()
        Me.tbx_title = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.updown_B5B6_x = New System.Windows.Forms.NumericUpDown()
        Me.updown_B5B6_y = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.updown_A4_x = New System.Windows.Forms.NumericUpDown()
        Me.updown_A4_y = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelEx8 = New LabelEx()
        Me.LabelEx10 = New LabelEx()
        Me.LabelEx11 = New LabelEx()
        Me.LabelEx12 = New LabelEx()
        Me.lbl_format_disp = New LabelEx()
        Me.LabelEx2 = New LabelEx()
        Me.LabelEx1 = New LabelEx()
        Me.LabelEx13 = New LabelEx()
        Me.LabelEx14 = New LabelEx()
        Me.LabelEx3 = New LabelEx()
        Me.LabelEx4 = New LabelEx()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnl_format_1_2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl_format_3.SuspendLayout()
        Me.pnl_format_4.SuspendLayout()
        Me.gbx_print_disp.SuspendLayout()
        Me.pnl_deposit_unpaid.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.updown_B5B6_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_B5B6_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.updown_A4_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_A4_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 450)
        Me.Panel2.Name = Global.W.ap.bfc()
        Me.Panel2.Size = New System.Drawing.Size(914, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(716, 11)
        Me.btn_ok.Name = Global.W.ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.W.ap.boz()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(813, 11)
        Me.btn_cancel.Name = Global.W.ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.W.ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.cbbx_format)
        Me.GroupBox1.Controls.Add(Me.gbx_print_disp)
        Me.GroupBox1.Controls.Add(Me.tbx_title)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 16)
        Me.GroupBox1.Name = Global.W.ap.bde()
        Me.GroupBox1.Size = New System.Drawing.Size(880, 236)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.W.ap.iky()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font(Global.W.ap.bdg(), 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(602, 15)
        Me.Label2.Name = Global.W.ap.bee()
        Me.Label2.Size = New System.Drawing.Size(270, 210)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = resources.GetString(Global.W.ap.ikz())
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.pnl_format_1_2)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.pnl_format_3)
        Me.Panel4.Controls.Add(Me.pnl_format_4)
        Me.Panel4.Location = New System.Drawing.Point(347, 87)
        Me.Panel4.Name = Global.W.ap.dpf()
        Me.Panel4.Size = New System.Drawing.Size(245, 138)
        Me.Panel4.TabIndex = 45
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 14)
        Me.Label17.Name = Global.W.ap.bzo()
        Me.Label17.Size = New System.Drawing.Size(89, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = Global.W.ap.ila()
        '
        'pnl_format_1_2
        '
        Me.pnl_format_1_2.Controls.Add(Me.Label5)
        Me.pnl_format_1_2.Controls.Add(Me.Label3)
        Me.pnl_format_1_2.Controls.Add(Me.lbl_format_1_2_right)
        Me.pnl_format_1_2.Controls.Add(Me.lbl_format_1_2_left)
        Me.pnl_format_1_2.Controls.Add(Me.LabelEx8)
        Me.pnl_format_1_2.Controls.Add(Me.LabelEx10)
        Me.pnl_format_1_2.Controls.Add(Me.LabelEx11)
        Me.pnl_format_1_2.Controls.Add(Me.LabelEx12)
        Me.pnl_format_1_2.Location = New System.Drawing.Point(16, 69)
        Me.pnl_format_1_2.Name = Global.W.ap.ilb()
        Me.pnl_format_1_2.Size = New System.Drawing.Size(220, 48)
        Me.pnl_format_1_2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(189, 32)
        Me.Label5.Name = Global.W.ap.bka()
        Me.Label5.Size = New System.Drawing.Size(19, 14)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = Global.W.ap.ilc()
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(52, 32)
        Me.Label3.Name = Global.W.ap.bec()
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = Global.W.ap.ild()
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_format_1_2_right
        '
        Me.lbl_format_1_2_right.AutoSize = True
        Me.lbl_format_1_2_right.ForeColor = System.Drawing.Color.Black
        Me.lbl_format_1_2_right.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_format_1_2_right.Location = New System.Drawing.Point(106, 25)
        Me.lbl_format_1_2_right.Name = Global.W.ap.ile()
        Me.lbl_format_1_2_right.Size = New System.Drawing.Size(32, 14)
        Me.lbl_format_1_2_right.TabIndex = 5
        Me.lbl_format_1_2_right.Text = Global.W.ap.ikl()
        '
        'lbl_format_1_2_left
        '
        Me.lbl_format_1_2_left.AutoSize = True
        Me.lbl_format_1_2_left.ForeColor = System.Drawing.Color.Black
        Me.lbl_format_1_2_left.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_format_1_2_left.Location = New System.Drawing.Point(2, 25)
        Me.lbl_format_1_2_left.Name = Global.W.ap.ilf()
        Me.lbl_format_1_2_left.Size = New System.Drawing.Size(25, 14)
        Me.lbl_format_1_2_left.TabIndex = 5
        Me.lbl_format_1_2_left.Text = Global.W.ap.ikk()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbl_format_disp)
        Me.Panel3.Controls.Add(Me.LabelEx2)
        Me.Panel3.Controls.Add(Me.LabelEx1)
        Me.Panel3.Location = New System.Drawing.Point(16, 46)
        Me.Panel3.Name = Global.W.ap.doe()
        Me.Panel3.Size = New System.Drawing.Size(220, 25)
        Me.Panel3.TabIndex = 5
        '
        'pnl_format_3
        '
        Me.pnl_format_3.Controls.Add(Me.LabelEx13)
        Me.pnl_format_3.Controls.Add(Me.LabelEx14)
        Me.pnl_format_3.Location = New System.Drawing.Point(16, 69)
        Me.pnl_format_3.Name = Global.W.ap.ilg()
        Me.pnl_format_3.Size = New System.Drawing.Size(230, 48)
        Me.pnl_format_3.TabIndex = 5
        '
        'pnl_format_4
        '
        Me.pnl_format_4.Controls.Add(Me.Label16)
        Me.pnl_format_4.Controls.Add(Me.Label15)
        Me.pnl_format_4.Controls.Add(Me.LabelEx3)
        Me.pnl_format_4.Controls.Add(Me.LabelEx4)
        Me.pnl_format_4.Location = New System.Drawing.Point(16, 69)
        Me.pnl_format_4.Name = Global.W.ap.ilh()
        Me.pnl_format_4.Size = New System.Drawing.Size(240, 48)
        Me.pnl_format_4.TabIndex = 44
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(189, 32)
        Me.Label16.Name = Global.W.ap.byp()
        Me.Label16.Size = New System.Drawing.Size(19, 14)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = Global.W.ap.ilc()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font(Global.W.ap.bdz(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(52, 32)
        Me.Label15.Name = Global.W.ap.bzg()
        Me.Label15.Size = New System.Drawing.Size(52, 14)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = Global.W.ap.ili()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbbx_format
        '
        Me.cbbx_format.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_format.FormattingEnabled = True
        Me.cbbx_format.Items.AddRange(New Object() {Global.W.ap.ilj(), Global.W.ap.ilk(), Global.W.ap.ill(), Global.W.ap.ilm()})
        Me.cbbx_format.Location = New System.Drawing.Point(111, 59)
        Me.cbbx_format.Name = Global.W.ap.iln()
        Me.cbbx_format.Size = New System.Drawing.Size(220, 23)
        Me.cbbx_format.TabIndex = 1
        '
        'gbx_print_disp
        '
        Me.gbx_print_disp.Controls.Add(Me.pnl_deposit_unpaid)
        Me.gbx_print_disp.Controls.Add(Me.rbtn_carryover)
        Me.gbx_print_disp.Controls.Add(Me.rbtn_deposit_unpaid)
        Me.gbx_print_disp.Location = New System.Drawing.Point(18, 98)
        Me.gbx_print_disp.Name = Global.W.ap.ilo()
        Me.gbx_print_disp.Size = New System.Drawing.Size(312, 124)
        Me.gbx_print_disp.TabIndex = 2
        Me.gbx_print_disp.TabStop = False
        Me.gbx_print_disp.Text = Global.W.ap.ilp()
        '
        'pnl_deposit_unpaid
        '
        Me.pnl_deposit_unpaid.Controls.Add(Me.tbx_unpaid)
        Me.pnl_deposit_unpaid.Controls.Add(Me.tbx_deposit)
        Me.pnl_deposit_unpaid.Controls.Add(Me.Label9)
        Me.pnl_deposit_unpaid.Controls.Add(Me.Label8)
        Me.pnl_deposit_unpaid.Location = New System.Drawing.Point(40, 42)
        Me.pnl_deposit_unpaid.Name = Global.W.ap.ilq()
        Me.pnl_deposit_unpaid.Size = New System.Drawing.Size(250, 48)
        Me.pnl_deposit_unpaid.TabIndex = 2
        '
        'tbx_unpaid
        '
        Me.tbx_unpaid.Location = New System.Drawing.Point(100, 25)
        Me.tbx_unpaid.MaxLength = 20
        Me.tbx_unpaid.Name = Global.W.ap.ilr()
        Me.tbx_unpaid.Size = New System.Drawing.Size(150, 23)
        Me.tbx_unpaid.TabIndex = 1
        Me.tbx_unpaid.Text = Global.W.ap.ils()
        '
        'tbx_deposit
        '
        Me.tbx_deposit.Location = New System.Drawing.Point(100, 0)
        Me.tbx_deposit.MaxLength = 20
        Me.tbx_deposit.Name = Global.W.ap.ilt()
        Me.tbx_deposit.Size = New System.Drawing.Size(150, 23)
        Me.tbx_deposit.TabIndex = 0
        Me.tbx_deposit.Text = Global.W.ap.ilu()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(0, 28)
        Me.Label9.Name = Global.W.ap.bjh()
        Me.Label9.Size = New System.Drawing.Size(96, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = Global.W.ap.ilv()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(0, 5)
        Me.Label8.Name = Global.W.ap.bjf()
        Me.Label8.Size = New System.Drawing.Size(92, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = Global.W.ap.ilw()
        '
        'rbtn_carryover
        '
        Me.rbtn_carryover.AutoSize = True
        Me.rbtn_carryover.Location = New System.Drawing.Point(23, 95)
        Me.rbtn_carryover.Name = Global.W.ap.ilx()
        Me.rbtn_carryover.Size = New System.Drawing.Size(89, 19)
        Me.rbtn_carryover.TabIndex = 2
        Me.rbtn_carryover.TabStop = True
        Me.rbtn_carryover.Text = Global.W.ap.ily()
        Me.rbtn_carryover.UseVisualStyleBackColor = True
        '
        'rbtn_deposit_unpaid
        '
        Me.rbtn_deposit_unpaid.AutoSize = True
        Me.rbtn_deposit_unpaid.Location = New System.Drawing.Point(23, 23)
        Me.rbtn_deposit_unpaid.Name = Global.W.ap.ilz()
        Me.rbtn_deposit_unpaid.Size = New System.Drawing.Size(126, 19)
        Me.rbtn_deposit_unpaid.TabIndex = 0
        Me.rbtn_deposit_unpaid.TabStop = True
        Me.rbtn_deposit_unpaid.Text = Global.W.ap.ima()
        Me.rbtn_deposit_unpaid.UseVisualStyleBackColor = True
        '
        'tbx_title
        '
        Me.tbx_title.Location = New System.Drawing.Point(111, 27)
        Me.tbx_title.MaxLength = 20
        Me.tbx_title.Name = Global.W.ap.caw()
        Me.tbx_title.Size = New System.Drawing.Size(150, 23)
        Me.tbx_title.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 63)
        Me.Label10.Name = Global.W.ap.bkc()
        Me.Label10.Size = New System.Drawing.Size(93, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = Global.W.ap.ikp()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 30)
        Me.Label7.Name = Global.W.ap.bjl()
        Me.Label7.Size = New System.Drawing.Size(78, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = Global.W.ap.imb()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 271)
        Me.GroupBox2.Name = Global.W.ap.bjw()
        Me.GroupBox2.Size = New System.Drawing.Size(527, 160)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = Global.W.ap.imc()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.updown_B5B6_x)
        Me.GroupBox5.Controls.Add(Me.updown_B5B6_y)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(324, 24)
        Me.GroupBox5.Name = Global.W.ap.djj()
        Me.GroupBox5.Size = New System.Drawing.Size(108, 69)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = Global.W.ap.imd()
        '
        'updown_B5B6_x
        '
        Me.updown_B5B6_x.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.updown_B5B6_x.Location = New System.Drawing.Point(54, 41)
        Me.updown_B5B6_x.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.updown_B5B6_x.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_B5B6_x.Name = Global.W.ap.ime()
        Me.updown_B5B6_x.Size = New System.Drawing.Size(40, 21)
        Me.updown_B5B6_x.TabIndex = 1
        Me.updown_B5B6_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'updown_B5B6_y
        '
        Me.updown_B5B6_y.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.updown_B5B6_y.Location = New System.Drawing.Point(54, 16)
        Me.updown_B5B6_y.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.updown_B5B6_y.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_B5B6_y.Name = Global.W.ap.imf()
        Me.updown_B5B6_y.Size = New System.Drawing.Size(40, 21)
        Me.updown_B5B6_y.TabIndex = 0
        Me.updown_B5B6_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 44)
        Me.Label13.Name = Global.W.ap.byv()
        Me.Label13.Size = New System.Drawing.Size(43, 15)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = Global.W.ap.hss()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 19)
        Me.Label14.Name = Global.W.ap.bym()
        Me.Label14.Size = New System.Drawing.Size(43, 15)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = Global.W.ap.hsr()
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(15, 104)
        Me.Label6.Name = Global.W.ap.bjr()
        Me.Label6.Size = New System.Drawing.Size(499, 45)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = Global.W.ap.imh()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.updown_A4_x)
        Me.GroupBox4.Controls.Add(Me.updown_A4_y)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(195, 24)
        Me.GroupBox4.Name = Global.W.ap.dio()
        Me.GroupBox4.Size = New System.Drawing.Size(108, 69)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = Global.W.ap.imi()
        '
        'updown_A4_x
        '
        Me.updown_A4_x.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.updown_A4_x.Location = New System.Drawing.Point(54, 41)
        Me.updown_A4_x.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.updown_A4_x.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_A4_x.Name = Global.W.ap.imj()
        Me.updown_A4_x.Size = New System.Drawing.Size(40, 21)
        Me.updown_A4_x.TabIndex = 1
        Me.updown_A4_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'updown_A4_y
        '
        Me.updown_A4_y.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.updown_A4_y.Location = New System.Drawing.Point(54, 16)
        Me.updown_A4_y.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.updown_A4_y.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_A4_y.Name = Global.W.ap.imk()
        Me.updown_A4_y.Size = New System.Drawing.Size(40, 21)
        Me.updown_A4_y.TabIndex = 0
        Me.updown_A4_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 44)
        Me.Label11.Name = Global.W.ap.bke()
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = Global.W.ap.hss()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 19)
        Me.Label12.Name = Global.W.ap.bly()
        Me.Label12.Size = New System.Drawing.Size(43, 15)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = Global.W.ap.hsr()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 27)
        Me.Label1.Name = Global.W.ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(154, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = Global.W.ap.iml()
        '
        'LabelEx8
        '
        Me.LabelEx8.BackColor = System.Drawing.Color.White
        Me.LabelEx8.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx8.BorderWidth = 2
        Me.LabelEx8.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(104, 23)
        Me.LabelEx8.Name = Global.W.ap.imm()
        Me.LabelEx8.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx8.TabIndex = 4
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx10
        '
        Me.LabelEx10.BackColor = System.Drawing.Color.White
        Me.LabelEx10.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx10.BorderWidth = 2
        Me.LabelEx10.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx10.Location = New System.Drawing.Point(0, 23)
        Me.LabelEx10.Name = Global.W.ap.imn()
        Me.LabelEx10.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx10.TabIndex = 4
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx11
        '
        Me.LabelEx11.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.LabelEx11.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx11.BorderWidth = 2
        Me.LabelEx11.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx11.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx11.Name = Global.W.ap.imo()
        Me.LabelEx11.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx11.TabIndex = 4
        Me.LabelEx11.Text = Global.W.ap.imp()
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx12
        '
        Me.LabelEx12.BackColor = System.Drawing.Color.White
        Me.LabelEx12.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx12.BorderWidth = 2
        Me.LabelEx12.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEx12.Location = New System.Drawing.Point(104, 0)
        Me.LabelEx12.Name = Global.W.ap.imq()
        Me.LabelEx12.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx12.TabIndex = 4
        Me.LabelEx12.Text = Global.W.ap.ild()
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_format_disp
        '
        Me.lbl_format_disp.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lbl_format_disp.BorderColor = System.Drawing.Color.Gray
        Me.lbl_format_disp.BorderWidth = 0
        Me.lbl_format_disp.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.lbl_format_disp.Location = New System.Drawing.Point(14, 2)
        Me.lbl_format_disp.Name = Global.W.ap.imr()
        Me.lbl_format_disp.Size = New System.Drawing.Size(78, 21)
        Me.lbl_format_disp.TabIndex = 4
        Me.lbl_format_disp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx2
        '
        Me.LabelEx2.BackColor = System.Drawing.Color.White
        Me.LabelEx2.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx2.BorderWidth = 2
        Me.LabelEx2.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(104, 0)
        Me.LabelEx2.Name = Global.W.ap.hqy()
        Me.LabelEx2.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx2.TabIndex = 4
        Me.LabelEx2.Text = Global.W.ap.ilc()
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.LabelEx1.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx1.BorderWidth = 2
        Me.LabelEx1.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx1.Name = Global.W.ap.fth()
        Me.LabelEx1.Size = New System.Drawing.Size(106, 25)
        Me.LabelEx1.TabIndex = 6
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx13
        '
        Me.LabelEx13.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.LabelEx13.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx13.BorderWidth = 2
        Me.LabelEx13.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx13.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx13.Name = Global.W.ap.ims()
        Me.LabelEx13.Size = New System.Drawing.Size(106, 48)
        Me.LabelEx13.TabIndex = 4
        Me.LabelEx13.Text = Global.W.ap.imp()
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx14
        '
        Me.LabelEx14.BackColor = System.Drawing.Color.White
        Me.LabelEx14.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx14.BorderWidth = 2
        Me.LabelEx14.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEx14.Location = New System.Drawing.Point(104, 0)
        Me.LabelEx14.Name = Global.W.ap.imt()
        Me.LabelEx14.Size = New System.Drawing.Size(106, 48)
        Me.LabelEx14.TabIndex = 4
        Me.LabelEx14.Text = Global.W.ap.ild()
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.LabelEx3.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx3.BorderWidth = 2
        Me.LabelEx3.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx3.Name = Global.W.ap.ifk()
        Me.LabelEx3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.LabelEx3.Size = New System.Drawing.Size(106, 48)
        Me.LabelEx3.TabIndex = 4
        Me.LabelEx3.Text = Global.W.ap.imp()
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.Color.White
        Me.LabelEx4.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx4.BorderWidth = 2
        Me.LabelEx4.Font = New System.Drawing.Font(Global.W.ap.bdg(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEx4.Location = New System.Drawing.Point(104, 0)
        Me.LabelEx4.Name = Global.W.ap.ifj()
        Me.LabelEx4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.LabelEx4.Size = New System.Drawing.Size(106, 48)
        Me.LabelEx4.TabIndex = 4
        Me.LabelEx4.Text = Global.W.ap.ild()
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DialogSpecPrtStyle
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(914, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(Global.W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.W.ap.imu()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.W.ap.imv()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnl_format_1_2.ResumeLayout(False)
        Me.pnl_format_1_2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pnl_format_3.ResumeLayout(False)
        Me.pnl_format_4.ResumeLayout(False)
        Me.pnl_format_4.PerformLayout()
        Me.gbx_print_disp.ResumeLayout(False)
        Me.gbx_print_disp.PerformLayout()
        Me.pnl_deposit_unpaid.ResumeLayout(False)
        Me.pnl_deposit_unpaid.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.updown_B5B6_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_B5B6_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.updown_A4_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_A4_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
