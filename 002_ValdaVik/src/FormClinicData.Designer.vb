Imports W

Partial Class FormClinicData
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormClinicData))
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.tbx_clinic_name = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbx_clinic_director = New System.Windows.Forms.TextBox
        Me.tbx_clinic_postcode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbx_clinic_addr = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbx_clinic_tel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbx_clinic_fax = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbx_clinic_contact_info = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tbx_bank_account_name = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbx_bank_account_no = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbx_bank_name = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pnl_logo_img_settings = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl_warn_trial_logo = New System.Windows.Forms.Label
        Me.btn_logo_regist = New System.Windows.Forms.Button
        Me.pnl_logo_text_settings = New System.Windows.Forms.Panel
        Me.lbl_logo_text_size = New System.Windows.Forms.Label
        Me.tbx_logo_text_subtitle = New System.Windows.Forms.TextBox
        Me.updown_logo_text_size = New System.Windows.Forms.NumericUpDown
        Me.cbx_logo_text_bold = New System.Windows.Forms.CheckBox
        Me.cbx_logo_text_subtitle = New System.Windows.Forms.CheckBox
        Me.cbbx_logo_text_type = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnl_logo = New System.Windows.Forms.Panel
        Me.pbx_logo = New System.Windows.Forms.PictureBox
        Me.lbl_logo_subtitle = New System.Windows.Forms.Label
        Me.lbl_logo_text = New System.Windows.Forms.Label
        Me.pbx_userlogo = New System.Windows.Forms.PictureBox
        Me.rbtn_logo_img = New System.Windows.Forms.RadioButton
        Me.rbtn_logo_text = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl_warn_trial_clinic_name = New System.Windows.Forms.Label
        Me.tbx_clinic_nickname = New System.Windows.Forms.TextBox
        Me.tbx_clinic_job_title = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnl_logo_l = New System.Windows.Forms.Panel
        Me.pbx_logo_L = New System.Windows.Forms.PictureBox
        Me.lbl_logo_L_subtitle = New System.Windows.Forms.Label
        Me.lbl_logo_L_text = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl_img_info = New System.Windows.Forms.Label
        Me.pnl_home_img_user = New System.Windows.Forms.Panel
        Me.pbx_home_img_user = New System.Windows.Forms.PictureBox
        Me.btn_img_regist = New System.Windows.Forms.Button
        Me.rbtn_img_user = New System.Windows.Forms.RadioButton
        Me.rbtn_img_default = New System.Windows.Forms.RadioButton
        Me.pbx_home_img_default = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnl_logo_img_settings.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnl_logo_text_settings.SuspendLayout()
        CType(Me.updown_logo_text_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_logo.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_userlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnl_logo_l.SuspendLayout()
        CType(Me.pbx_logo_L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_home_img_user.SuspendLayout()
        CType(Me.pbx_home_img_user, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_home_img_default, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(982, 11)
        Me.btn_ok.Name = ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = ap.boz()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(1079, 11)
        Me.btn_cancel.Name = ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'tbx_clinic_name
        '
        Me.tbx_clinic_name.Font = New System.Drawing.Font(ap.bdz(), 11.0!)
        Me.tbx_clinic_name.Location = New System.Drawing.Point(9, 32)
        Me.tbx_clinic_name.MaxLength = 50
        Me.tbx_clinic_name.Name = ap.gbj()
        Me.tbx_clinic_name.Size = New System.Drawing.Size(385, 29)
        Me.tbx_clinic_name.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(ap.bdz(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(65, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = ap.gbk()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 78)
        Me.Label2.Name = ap.bee()
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = ap.gbl()
        '
        'tbx_clinic_director
        '
        Me.tbx_clinic_director.Location = New System.Drawing.Point(67, 75)
        Me.tbx_clinic_director.MaxLength = 30
        Me.tbx_clinic_director.Name = ap.gbm()
        Me.tbx_clinic_director.Size = New System.Drawing.Size(250, 23)
        Me.tbx_clinic_director.TabIndex = 1
        '
        'tbx_clinic_postcode
        '
        Me.tbx_clinic_postcode.Location = New System.Drawing.Point(67, 130)
        Me.tbx_clinic_postcode.MaxLength = 8
        Me.tbx_clinic_postcode.Name = ap.gbn()
        Me.tbx_clinic_postcode.Size = New System.Drawing.Size(62, 23)
        Me.tbx_clinic_postcode.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 133)
        Me.Label3.Name = ap.bec()
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = ap.gbo()
        '
        'tbx_clinic_addr
        '
        Me.tbx_clinic_addr.Location = New System.Drawing.Point(67, 157)
        Me.tbx_clinic_addr.MaxLength = 40
        Me.tbx_clinic_addr.Name = ap.gbp()
        Me.tbx_clinic_addr.Size = New System.Drawing.Size(250, 23)
        Me.tbx_clinic_addr.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 160)
        Me.Label4.Name = ap.bjz()
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = ap.gbq()
        '
        'tbx_clinic_tel
        '
        Me.tbx_clinic_tel.Location = New System.Drawing.Point(67, 184)
        Me.tbx_clinic_tel.MaxLength = 13
        Me.tbx_clinic_tel.Name = ap.gbr()
        Me.tbx_clinic_tel.Size = New System.Drawing.Size(95, 23)
        Me.tbx_clinic_tel.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 187)
        Me.Label5.Name = ap.bka()
        Me.Label5.Size = New System.Drawing.Size(44, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = ap.gbs()
        '
        'tbx_clinic_fax
        '
        Me.tbx_clinic_fax.Location = New System.Drawing.Point(67, 211)
        Me.tbx_clinic_fax.MaxLength = 13
        Me.tbx_clinic_fax.Name = ap.gbt()
        Me.tbx_clinic_fax.Size = New System.Drawing.Size(95, 23)
        Me.tbx_clinic_fax.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 214)
        Me.Label6.Name = ap.bjr()
        Me.Label6.Size = New System.Drawing.Size(39, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = ap.gbu()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 247)
        Me.Label13.Name = ap.byv()
        Me.Label13.Size = New System.Drawing.Size(298, 18)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = ap.gbv()
        '
        'tbx_clinic_contact_info
        '
        Me.tbx_clinic_contact_info.Location = New System.Drawing.Point(67, 266)
        Me.tbx_clinic_contact_info.MaxLength = 44
        Me.tbx_clinic_contact_info.Name = ap.gbw()
        Me.tbx_clinic_contact_info.Size = New System.Drawing.Size(325, 23)
        Me.tbx_clinic_contact_info.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbx_bank_account_name)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.tbx_bank_account_no)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.tbx_bank_name)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(435, 8)
        Me.GroupBox2.Name = ap.bjw()
        Me.GroupBox2.Size = New System.Drawing.Size(380, 112)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ap.gbx()
        '
        'tbx_bank_account_name
        '
        Me.tbx_bank_account_name.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_bank_account_name.Location = New System.Drawing.Point(69, 79)
        Me.tbx_bank_account_name.MaxLength = 36
        Me.tbx_bank_account_name.Name = ap.gby()
        Me.tbx_bank_account_name.Size = New System.Drawing.Size(190, 23)
        Me.tbx_bank_account_name.TabIndex = 2
        Me.tbx_bank_account_name.Text = ap.gbz()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 82)
        Me.Label9.Name = ap.bjh()
        Me.Label9.Size = New System.Drawing.Size(52, 18)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = ap.gca()
        '
        'tbx_bank_account_no
        '
        Me.tbx_bank_account_no.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_bank_account_no.Location = New System.Drawing.Point(69, 50)
        Me.tbx_bank_account_no.MaxLength = 30
        Me.tbx_bank_account_no.Name = ap.gcb()
        Me.tbx_bank_account_no.Size = New System.Drawing.Size(100, 23)
        Me.tbx_bank_account_no.TabIndex = 1
        Me.tbx_bank_account_no.Text = ap.gcc()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 53)
        Me.Label8.Name = ap.bjf()
        Me.Label8.Size = New System.Drawing.Size(56, 18)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = ap.gcd()
        '
        'tbx_bank_name
        '
        Me.tbx_bank_name.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_bank_name.Location = New System.Drawing.Point(69, 21)
        Me.tbx_bank_name.MaxLength = 36
        Me.tbx_bank_name.Name = ap.gce()
        Me.tbx_bank_name.Size = New System.Drawing.Size(190, 23)
        Me.tbx_bank_name.TabIndex = 0
        Me.tbx_bank_name.Text = ap.gcf()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 24)
        Me.Label7.Name = ap.bjl()
        Me.Label7.Size = New System.Drawing.Size(52, 18)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = ap.gcg()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pnl_logo_img_settings)
        Me.GroupBox3.Controls.Add(Me.pnl_logo_text_settings)
        Me.GroupBox3.Controls.Add(Me.pnl_logo)
        Me.GroupBox3.Controls.Add(Me.rbtn_logo_img)
        Me.GroupBox3.Controls.Add(Me.rbtn_logo_text)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(435, 142)
        Me.GroupBox3.Name = ap.dny()
        Me.GroupBox3.Size = New System.Drawing.Size(380, 213)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ap.gch()
        '
        'pnl_logo_img_settings
        '
        Me.pnl_logo_img_settings.Controls.Add(Me.Panel4)
        Me.pnl_logo_img_settings.Controls.Add(Me.lbl_warn_trial_logo)
        Me.pnl_logo_img_settings.Controls.Add(Me.btn_logo_regist)
        Me.pnl_logo_img_settings.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_logo_img_settings.Location = New System.Drawing.Point(311, 99)
        Me.pnl_logo_img_settings.Name = ap.gci()
        Me.pnl_logo_img_settings.Size = New System.Drawing.Size(365, 110)
        Me.pnl_logo_img_settings.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Font = New System.Drawing.Font(ap.bdg(), 8.0!)
        Me.Panel4.Location = New System.Drawing.Point(0, 40)
        Me.Panel4.Name = ap.dpf()
        Me.Panel4.Size = New System.Drawing.Size(365, 70)
        Me.Panel4.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(-1, 33)
        Me.Label22.Name = ap.dsc()
        Me.Label22.Size = New System.Drawing.Size(55, 14)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = ap.gcj()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(-1, 18)
        Me.Label18.Name = ap.byr()
        Me.Label18.Size = New System.Drawing.Size(29, 14)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = ap.gck()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(-1, 3)
        Me.Label17.Name = ap.bzo()
        Me.Label17.Size = New System.Drawing.Size(51, 14)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = ap.gcl()
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(47, 33)
        Me.Label19.Name = ap.bzr()
        Me.Label19.Size = New System.Drawing.Size(322, 28)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = ap.gcm()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(47, 3)
        Me.Label20.Name = ap.cwc()
        Me.Label20.Size = New System.Drawing.Size(244, 14)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = ap.gcn()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(47, 18)
        Me.Label21.Name = ap.cwf()
        Me.Label21.Size = New System.Drawing.Size(73, 14)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = ap.gco()
        '
        'lbl_warn_trial_logo
        '
        Me.lbl_warn_trial_logo.AutoSize = True
        Me.lbl_warn_trial_logo.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_trial_logo.Location = New System.Drawing.Point(127, 14)
        Me.lbl_warn_trial_logo.Name = ap.gcp()
        Me.lbl_warn_trial_logo.Size = New System.Drawing.Size(206, 15)
        Me.lbl_warn_trial_logo.TabIndex = 11
        Me.lbl_warn_trial_logo.Text = ap.gcq()
        Me.lbl_warn_trial_logo.Visible = False
        '
        'btn_logo_regist
        '
        Me.btn_logo_regist.Location = New System.Drawing.Point(0, 9)
        Me.btn_logo_regist.Name = ap.gcr()
        Me.btn_logo_regist.Size = New System.Drawing.Size(120, 25)
        Me.btn_logo_regist.TabIndex = 0
        Me.btn_logo_regist.Text = ap.gcs()
        Me.btn_logo_regist.UseVisualStyleBackColor = True
        '
        'pnl_logo_text_settings
        '
        Me.pnl_logo_text_settings.Controls.Add(Me.lbl_logo_text_size)
        Me.pnl_logo_text_settings.Controls.Add(Me.tbx_logo_text_subtitle)
        Me.pnl_logo_text_settings.Controls.Add(Me.updown_logo_text_size)
        Me.pnl_logo_text_settings.Controls.Add(Me.cbx_logo_text_bold)
        Me.pnl_logo_text_settings.Controls.Add(Me.cbx_logo_text_subtitle)
        Me.pnl_logo_text_settings.Controls.Add(Me.cbbx_logo_text_type)
        Me.pnl_logo_text_settings.Controls.Add(Me.Label11)
        Me.pnl_logo_text_settings.Controls.Add(Me.Label10)
        Me.pnl_logo_text_settings.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_logo_text_settings.Location = New System.Drawing.Point(11, 99)
        Me.pnl_logo_text_settings.Name = ap.gct()
        Me.pnl_logo_text_settings.Size = New System.Drawing.Size(365, 110)
        Me.pnl_logo_text_settings.TabIndex = 2
        '
        'lbl_logo_text_size
        '
        Me.lbl_logo_text_size.Location = New System.Drawing.Point(150, 40)
        Me.lbl_logo_text_size.Name = ap.gcu()
        Me.lbl_logo_text_size.Size = New System.Drawing.Size(22, 19)
        Me.lbl_logo_text_size.TabIndex = 7
        Me.lbl_logo_text_size.Text = ap.gcv()
        Me.lbl_logo_text_size.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbx_logo_text_subtitle
        '
        Me.tbx_logo_text_subtitle.Location = New System.Drawing.Point(148, 67)
        Me.tbx_logo_text_subtitle.MaxLength = 20
        Me.tbx_logo_text_subtitle.Name = ap.gcw()
        Me.tbx_logo_text_subtitle.Size = New System.Drawing.Size(200, 23)
        Me.tbx_logo_text_subtitle.TabIndex = 4
        Me.tbx_logo_text_subtitle.Text = ap.gcx()
        '
        'updown_logo_text_size
        '
        Me.updown_logo_text_size.BackColor = System.Drawing.SystemColors.Window
        Me.updown_logo_text_size.Location = New System.Drawing.Point(148, 38)
        Me.updown_logo_text_size.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.updown_logo_text_size.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.updown_logo_text_size.Name = ap.gcy()
        Me.updown_logo_text_size.ReadOnly = True
        Me.updown_logo_text_size.Size = New System.Drawing.Size(40, 23)
        Me.updown_logo_text_size.TabIndex = 1
        Me.updown_logo_text_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.updown_logo_text_size.Value = New Decimal(New Integer() {14, 0, 0, 0})
        '
        'cbx_logo_text_bold
        '
        Me.cbx_logo_text_bold.AutoSize = True
        Me.cbx_logo_text_bold.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_logo_text_bold.Location = New System.Drawing.Point(204, 40)
        Me.cbx_logo_text_bold.Name = ap.gcz()
        Me.cbx_logo_text_bold.Size = New System.Drawing.Size(68, 20)
        Me.cbx_logo_text_bold.TabIndex = 2
        Me.cbx_logo_text_bold.Text = ap.gda()
        Me.cbx_logo_text_bold.UseVisualStyleBackColor = True
        '
        'cbx_logo_text_subtitle
        '
        Me.cbx_logo_text_subtitle.AutoSize = True
        Me.cbx_logo_text_subtitle.Location = New System.Drawing.Point(10, 69)
        Me.cbx_logo_text_subtitle.Name = ap.gdb()
        Me.cbx_logo_text_subtitle.Size = New System.Drawing.Size(132, 19)
        Me.cbx_logo_text_subtitle.TabIndex = 3
        Me.cbx_logo_text_subtitle.Text = ap.gdc()
        Me.cbx_logo_text_subtitle.UseVisualStyleBackColor = True
        '
        'cbbx_logo_text_type
        '
        Me.cbbx_logo_text_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_logo_text_type.FormattingEnabled = True
        Me.cbbx_logo_text_type.Location = New System.Drawing.Point(148, 9)
        Me.cbbx_logo_text_type.Name = ap.gdd()
        Me.cbbx_logo_text_type.Size = New System.Drawing.Size(121, 23)
        Me.cbbx_logo_text_type.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 40)
        Me.Label11.Name = ap.bke()
        Me.Label11.Size = New System.Drawing.Size(116, 18)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = ap.gde()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 11)
        Me.Label10.Name = ap.bkc()
        Me.Label10.Size = New System.Drawing.Size(116, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = ap.gdf()
        '
        'pnl_logo
        '
        Me.pnl_logo.BackColor = System.Drawing.Color.White
        Me.pnl_logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_logo.Controls.Add(Me.pbx_logo)
        Me.pnl_logo.Controls.Add(Me.lbl_logo_subtitle)
        Me.pnl_logo.Controls.Add(Me.lbl_logo_text)
        Me.pnl_logo.Controls.Add(Me.pbx_userlogo)
        Me.pnl_logo.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_logo.Location = New System.Drawing.Point(11, 42)
        Me.pnl_logo.Name = ap.gdg()
        Me.pnl_logo.Size = New System.Drawing.Size(280, 56)
        Me.pnl_logo.TabIndex = 6
        '
        'pbx_logo
        '
        Me.pbx_logo.Location = New System.Drawing.Point(4, 5)
        Me.pbx_logo.Name = ap.gdh()
        Me.pbx_logo.Size = New System.Drawing.Size(42, 42)
        Me.pbx_logo.TabIndex = 7
        Me.pbx_logo.TabStop = False
        '
        'lbl_logo_subtitle
        '
        Me.lbl_logo_subtitle.AutoSize = True
        Me.lbl_logo_subtitle.BackColor = System.Drawing.Color.Transparent
        Me.lbl_logo_subtitle.Font = New System.Drawing.Font(ap.buc(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_logo_subtitle.Location = New System.Drawing.Point(46, 6)
        Me.lbl_logo_subtitle.Name = ap.gdi()
        Me.lbl_logo_subtitle.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl_logo_subtitle.Size = New System.Drawing.Size(176, 12)
        Me.lbl_logo_subtitle.TabIndex = 0
        Me.lbl_logo_subtitle.Text = ap.gdj()
        Me.lbl_logo_subtitle.Visible = False
        '
        'lbl_logo_text
        '
        Me.lbl_logo_text.AutoSize = True
        Me.lbl_logo_text.BackColor = System.Drawing.Color.Transparent
        Me.lbl_logo_text.Font = New System.Drawing.Font(ap.buc(), 22.0!)
        Me.lbl_logo_text.Location = New System.Drawing.Point(46, 17)
        Me.lbl_logo_text.Name = ap.gdk()
        Me.lbl_logo_text.Size = New System.Drawing.Size(239, 30)
        Me.lbl_logo_text.TabIndex = 7
        Me.lbl_logo_text.Text = ap.gdl()
        Me.lbl_logo_text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbx_userlogo
        '
        Me.pbx_userlogo.BackColor = System.Drawing.Color.Transparent
        Me.pbx_userlogo.Location = New System.Drawing.Point(2, 2)
        Me.pbx_userlogo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_userlogo.Name = ap.gdm()
        Me.pbx_userlogo.Size = New System.Drawing.Size(270, 48)
        Me.pbx_userlogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_userlogo.TabIndex = 6
        Me.pbx_userlogo.TabStop = False
        '
        'rbtn_logo_img
        '
        Me.rbtn_logo_img.AutoSize = True
        Me.rbtn_logo_img.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_logo_img.Location = New System.Drawing.Point(126, 19)
        Me.rbtn_logo_img.Name = ap.gdn()
        Me.rbtn_logo_img.Size = New System.Drawing.Size(118, 19)
        Me.rbtn_logo_img.TabIndex = 1
        Me.rbtn_logo_img.TabStop = True
        Me.rbtn_logo_img.Text = ap.gcs()
        Me.rbtn_logo_img.UseVisualStyleBackColor = True
        '
        'rbtn_logo_text
        '
        Me.rbtn_logo_text.AutoSize = True
        Me.rbtn_logo_text.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_logo_text.Location = New System.Drawing.Point(12, 19)
        Me.rbtn_logo_text.Name = ap.gdo()
        Me.rbtn_logo_text.Size = New System.Drawing.Size(94, 19)
        Me.rbtn_logo_text.TabIndex = 0
        Me.rbtn_logo_text.TabStop = True
        Me.rbtn_logo_text.Text = ap.gdp()
        Me.rbtn_logo_text.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font(ap.bdg(), 8.0!)
        Me.Label12.Location = New System.Drawing.Point(291, 41)
        Me.Label12.Name = ap.bly()
        Me.Label12.Size = New System.Drawing.Size(88, 57)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = ap.gdq()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl_warn_trial_clinic_name)
        Me.Panel1.Controls.Add(Me.tbx_clinic_nickname)
        Me.Panel1.Controls.Add(Me.tbx_clinic_job_title)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.tbx_clinic_name)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.tbx_clinic_director)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tbx_clinic_postcode)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.tbx_clinic_addr)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.tbx_clinic_tel)
        Me.Panel1.Controls.Add(Me.tbx_clinic_fax)
        Me.Panel1.Controls.Add(Me.tbx_clinic_contact_info)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Location = New System.Drawing.Point(12, 15)
        Me.Panel1.Name = ap.bcy()
        Me.Panel1.Size = New System.Drawing.Size(412, 340)
        Me.Panel1.TabIndex = 0
        '
        'lbl_warn_trial_clinic_name
        '
        Me.lbl_warn_trial_clinic_name.AutoSize = True
        Me.lbl_warn_trial_clinic_name.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_trial_clinic_name.Location = New System.Drawing.Point(87, 11)
        Me.lbl_warn_trial_clinic_name.Name = ap.gdr()
        Me.lbl_warn_trial_clinic_name.Size = New System.Drawing.Size(182, 15)
        Me.lbl_warn_trial_clinic_name.TabIndex = 10
        Me.lbl_warn_trial_clinic_name.Text = ap.gds()
        Me.lbl_warn_trial_clinic_name.Visible = False
        '
        'tbx_clinic_nickname
        '
        Me.tbx_clinic_nickname.Location = New System.Drawing.Point(237, 103)
        Me.tbx_clinic_nickname.MaxLength = 4
        Me.tbx_clinic_nickname.Name = ap.gdt()
        Me.tbx_clinic_nickname.Size = New System.Drawing.Size(43, 23)
        Me.tbx_clinic_nickname.TabIndex = 3
        '
        'tbx_clinic_job_title
        '
        Me.tbx_clinic_job_title.Location = New System.Drawing.Point(67, 103)
        Me.tbx_clinic_job_title.MaxLength = 12
        Me.tbx_clinic_job_title.Name = ap.gdu()
        Me.tbx_clinic_job_title.Size = New System.Drawing.Size(90, 23)
        Me.tbx_clinic_job_title.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 295)
        Me.PictureBox1.Name = ap.gdv()
        Me.PictureBox1.Size = New System.Drawing.Size(1680, 300)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(172, 107)
        Me.Label15.Name = ap.bzg()
        Me.Label15.Size = New System.Drawing.Size(61, 15)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = ap.cos()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 105)
        Me.Label14.Name = ap.bym()
        Me.Label14.Size = New System.Drawing.Size(44, 18)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = ap.ept()
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(317, 161)
        Me.Label16.Name = ap.byp()
        Me.Label16.Size = New System.Drawing.Size(93, 15)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = ap.gdw()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 372)
        Me.Panel2.Name = ap.bfc()
        Me.Panel2.Size = New System.Drawing.Size(1180, 50)
        Me.Panel2.TabIndex = 4
        '
        'pnl_logo_l
        '
        Me.pnl_logo_l.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl_logo_l.Controls.Add(Me.pbx_logo_L)
        Me.pnl_logo_l.Controls.Add(Me.lbl_logo_L_subtitle)
        Me.pnl_logo_l.Controls.Add(Me.lbl_logo_L_text)
        Me.pnl_logo_l.Location = New System.Drawing.Point(3, 317)
        Me.pnl_logo_l.Name = ap.gdx()
        Me.pnl_logo_l.Size = New System.Drawing.Size(548, 100)
        Me.pnl_logo_l.TabIndex = 40
        '
        'pbx_logo_L
        '
        Me.pbx_logo_L.Location = New System.Drawing.Point(8, 10)
        Me.pbx_logo_L.Name = ap.gdy()
        Me.pbx_logo_L.Size = New System.Drawing.Size(84, 84)
        Me.pbx_logo_L.TabIndex = 8
        Me.pbx_logo_L.TabStop = False
        Me.pbx_logo_L.Visible = False
        '
        'lbl_logo_L_subtitle
        '
        Me.lbl_logo_L_subtitle.AutoSize = True
        Me.lbl_logo_L_subtitle.BackColor = System.Drawing.Color.Transparent
        Me.lbl_logo_L_subtitle.Font = New System.Drawing.Font(ap.buc(), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_logo_L_subtitle.Location = New System.Drawing.Point(92, 10)
        Me.lbl_logo_L_subtitle.Name = ap.gdz()
        Me.lbl_logo_L_subtitle.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lbl_logo_L_subtitle.Size = New System.Drawing.Size(353, 24)
        Me.lbl_logo_L_subtitle.TabIndex = 0
        Me.lbl_logo_L_subtitle.Text = ap.gdj()
        '
        'lbl_logo_L_text
        '
        Me.lbl_logo_L_text.AutoSize = True
        Me.lbl_logo_L_text.BackColor = System.Drawing.Color.Transparent
        Me.lbl_logo_L_text.Font = New System.Drawing.Font(ap.buc(), 28.0!)
        Me.lbl_logo_L_text.Location = New System.Drawing.Point(92, 52)
        Me.lbl_logo_L_text.Name = ap.gea()
        Me.lbl_logo_L_text.Size = New System.Drawing.Size(381, 38)
        Me.lbl_logo_L_text.TabIndex = 1
        Me.lbl_logo_L_text.Text = ap.geb()
        Me.lbl_logo_L_text.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_img_info)
        Me.GroupBox1.Controls.Add(Me.pnl_home_img_user)
        Me.GroupBox1.Controls.Add(Me.btn_img_regist)
        Me.GroupBox1.Controls.Add(Me.rbtn_img_user)
        Me.GroupBox1.Controls.Add(Me.rbtn_img_default)
        Me.GroupBox1.Controls.Add(Me.pbx_home_img_default)
        Me.GroupBox1.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(827, 8)
        Me.GroupBox1.Name = ap.bde()
        Me.GroupBox1.Size = New System.Drawing.Size(340, 347)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ap.gaq()
        '
        'lbl_img_info
        '
        Me.lbl_img_info.AutoSize = True
        Me.lbl_img_info.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_img_info.ForeColor = System.Drawing.Color.Red
        Me.lbl_img_info.Location = New System.Drawing.Point(13, 308)
        Me.lbl_img_info.Name = ap.gec()
        Me.lbl_img_info.Size = New System.Drawing.Size(208, 30)
        Me.lbl_img_info.TabIndex = 42
        Me.lbl_img_info.Text = ap.ged()
        Me.lbl_img_info.Visible = False
        '
        'pnl_home_img_user
        '
        Me.pnl_home_img_user.AutoSize = True
        Me.pnl_home_img_user.Controls.Add(Me.pbx_home_img_user)
        Me.pnl_home_img_user.Location = New System.Drawing.Point(15, 47)
        Me.pnl_home_img_user.Name = ap.gee()
        Me.pnl_home_img_user.Size = New System.Drawing.Size(312, 244)
        Me.pnl_home_img_user.TabIndex = 41
        '
        'pbx_home_img_user
        '
        Me.pbx_home_img_user.BackColor = System.Drawing.Color.White
        Me.pbx_home_img_user.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbx_home_img_user.ImageLocation = Nothing
        Me.pbx_home_img_user.Location = New System.Drawing.Point(0, 0)
        Me.pbx_home_img_user.Name = ap.gef()
        Me.pbx_home_img_user.Size = New System.Drawing.Size(312, 244)
        Me.pbx_home_img_user.TabIndex = 40
        Me.pbx_home_img_user.TabStop = False
        '
        'btn_img_regist
        '
        Me.btn_img_regist.AutoSize = True
        Me.btn_img_regist.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_img_regist.Location = New System.Drawing.Point(232, 310)
        Me.btn_img_regist.Name = ap.geg()
        Me.btn_img_regist.Size = New System.Drawing.Size(95, 25)
        Me.btn_img_regist.TabIndex = 39
        Me.btn_img_regist.Text = ap.geh()
        Me.btn_img_regist.UseVisualStyleBackColor = True
        '
        'rbtn_img_user
        '
        Me.rbtn_img_user.AutoSize = True
        Me.rbtn_img_user.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_img_user.Location = New System.Drawing.Point(126, 22)
        Me.rbtn_img_user.Name = ap.gei()
        Me.rbtn_img_user.Size = New System.Drawing.Size(116, 19)
        Me.rbtn_img_user.TabIndex = 38
        Me.rbtn_img_user.TabStop = True
        Me.rbtn_img_user.Text = ap.gej()
        Me.rbtn_img_user.UseVisualStyleBackColor = True
        '
        'rbtn_img_default
        '
        Me.rbtn_img_default.AutoSize = True
        Me.rbtn_img_default.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_img_default.Location = New System.Drawing.Point(15, 22)
        Me.rbtn_img_default.Name = ap.gek()
        Me.rbtn_img_default.Size = New System.Drawing.Size(106, 19)
        Me.rbtn_img_default.TabIndex = 38
        Me.rbtn_img_default.TabStop = True
        Me.rbtn_img_default.Text = ap.gel()
        Me.rbtn_img_default.UseVisualStyleBackColor = True
        '
        'pbx_home_img_default
        '
        Me.pbx_home_img_default.BackColor = System.Drawing.Color.White
        Me.pbx_home_img_default.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbx_home_img_default.Image = CType(resources.GetObject(ap.gem()), System.Drawing.Image)
        Me.pbx_home_img_default.Location = New System.Drawing.Point(15, 47)
        Me.pbx_home_img_default.Name = ap.gen()
        Me.pbx_home_img_default.Size = New System.Drawing.Size(312, 244)
        Me.pbx_home_img_default.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_home_img_default.TabIndex = 37
        Me.pbx_home_img_default.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = ap.doe()
        Me.Panel3.Size = New System.Drawing.Size(1180, 422)
        Me.Panel3.TabIndex = 41
        '
        'FormClinicData
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1180, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnl_logo_l)
        Me.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = ap.geo()
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ap.gep()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnl_logo_img_settings.ResumeLayout(False)
        Me.pnl_logo_img_settings.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnl_logo_text_settings.ResumeLayout(False)
        Me.pnl_logo_text_settings.PerformLayout()
        CType(Me.updown_logo_text_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_logo.ResumeLayout(False)
        Me.pnl_logo.PerformLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_userlogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnl_logo_l.ResumeLayout(False)
        Me.pnl_logo_l.PerformLayout()
        CType(Me.pbx_logo_L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_home_img_user.ResumeLayout(False)
        CType(Me.pbx_home_img_user, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_home_img_default, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
