Partial Class FormHospCard
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHospCard))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lbl_print_msg = New System.Windows.Forms.Label()
        Me.btn_print_front = New System.Windows.Forms.Button()
        Me.cbx_back_img_scale_down = New System.Windows.Forms.CheckBox()
        Me.pnl_front = New System.Windows.Forms.Panel()
        Me.pnl_horizontal_front = New System.Windows.Forms.Panel()
        Me.lbl_horizontal_front = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.pnl_vertical_front = New System.Windows.Forms.Panel()
        Me.lbl_vertical_front = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnl_preview_front = New System.Windows.Forms.Panel()
        Me.pbx_face = New System.Windows.Forms.PictureBox()
        Me.lbl_clinic_logo = New System.Windows.Forms.Label()
        Me.lbl_pet_kind = New System.Windows.Forms.Label()
        Me.lbl_pet_name = New System.Windows.Forms.Label()
        Me.lbl_cust_name = New System.Windows.Forms.Label()
        Me.lbl_cust_karte_no = New System.Windows.Forms.Label()
        Me.pnl_preview_scaled = New System.Windows.Forms.Panel()
        Me.lbl_border = New ValdaVik.LabelEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnl_design_brinedex = New System.Windows.Forms.Panel()
        Me.pnl_brinedex_landscape = New System.Windows.Forms.Panel()
        Me.pnl_brinedex_portrait = New System.Windows.Forms.Panel()
        Me.pnl_design_user = New System.Windows.Forms.Panel()
        Me.cbx_not_print_img_front = New System.Windows.Forms.CheckBox()
        Me.btn_clear_img_front = New System.Windows.Forms.Button()
        Me.btn_load_img_front = New System.Windows.Forms.Button()
        Me.rbtn_design_brinedex = New System.Windows.Forms.RadioButton()
        Me.rbtn_design_user = New System.Windows.Forms.RadioButton()
        Me.LabelEx1 = New ValdaVik.LabelEx()
        Me.LabelEx2 = New ValdaVik.LabelEx()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.cbbx_font = New System.Windows.Forms.ComboBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ud_face_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ud_face_x = New System.Windows.Forms.NumericUpDown()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.ud_face_size = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ud_clinic_logo_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ud_clinic_logo_x = New System.Windows.Forms.NumericUpDown()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.ud_clinic_logo_size = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pnl_color_pet_kind = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ud_pet_kind_width = New System.Windows.Forms.NumericUpDown()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ud_pet_kind_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ud_pet_kind_x = New System.Windows.Forms.NumericUpDown()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.ud_pet_kind_size = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pnl_color_pet_name = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ud_pet_name_width = New System.Windows.Forms.NumericUpDown()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ud_pet_name_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ud_pet_name_x = New System.Windows.Forms.NumericUpDown()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.ud_pet_name_size = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnl_color_cust_name = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ud_cust_name_width = New System.Windows.Forms.NumericUpDown()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ud_cust_name_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ud_cust_name_x = New System.Windows.Forms.NumericUpDown()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ud_cust_name_size = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbx_karte_no = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ud_cust_no_y = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ud_cust_no_x = New System.Windows.Forms.NumericUpDown()
        Me.pnl_color_cust_no = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ud_cust_no_size = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbx_cust_no = New System.Windows.Forms.CheckBox()
        Me.cbx_cust_name = New System.Windows.Forms.CheckBox()
        Me.cbx_pet_name = New System.Windows.Forms.CheckBox()
        Me.cbx_pet_kind = New System.Windows.Forms.CheckBox()
        Me.cbx_clinic_logo = New System.Windows.Forms.CheckBox()
        Me.cbx_face = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtn_landscape_front = New System.Windows.Forms.RadioButton()
        Me.rbtn_portrait_front = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btn_print_backside = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.pnl_backside = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pnl_horizontal_back = New System.Windows.Forms.Panel()
        Me.lbl_horizontal_back = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.pnl_vertical_back = New System.Windows.Forms.Panel()
        Me.lbl_vertical_back = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.pnl_preview_back = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_clear_img_back = New System.Windows.Forms.Button()
        Me.btn_load_img_back = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rbtn_landscape_back = New System.Windows.Forms.RadioButton()
        Me.rbtn_portrait_back = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnl_front.SuspendLayout()
        Me.pnl_horizontal_front.SuspendLayout()
        Me.pnl_vertical_front.SuspendLayout()
        Me.pnl_preview_front.SuspendLayout()
        CType(Me.pbx_face, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_preview_scaled.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnl_design_brinedex.SuspendLayout()
        Me.pnl_design_user.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.ud_face_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.ud_face_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.ud_face_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        CType(Me.ud_clinic_logo_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.ud_clinic_logo_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.ud_clinic_logo_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.ud_pet_kind_width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.ud_pet_kind_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.ud_pet_kind_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.ud_pet_kind_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.ud_pet_name_width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.ud_pet_name_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.ud_pet_name_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.ud_pet_name_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.ud_cust_name_width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.ud_cust_name_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.ud_cust_name_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.ud_cust_name_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.ud_cust_no_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.ud_cust_no_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ud_cust_no_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnl_backside.SuspendLayout()
        Me.pnl_horizontal_back.SuspendLayout()
        Me.pnl_vertical_back.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 612)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(1044, 50)
        Me.pnl_btns.TabIndex = 9
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(846, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "印刷(&P)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(943, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "閉じる(&C)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.AcceptsCtrlTab = False
        Me.C1DockingTab1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTab1.Animate = False
        Me.C1DockingTab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Indent = 0
        Me.C1DockingTab1.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.Padding = New System.Drawing.Point(100, 5)
        Me.C1DockingTab1.ShowTabs = False
        Me.C1DockingTab1.Size = New System.Drawing.Size(1044, 612)
        Me.C1DockingTab1.TabAreaSpacing = 0
        Me.C1DockingTab1.TabIndex = 10
        Me.C1DockingTab1.TabsCanFocus = False
        Me.C1DockingTab1.TabsSpacing = -1
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C1DockingTabPage1.Controls.Add(Me.Label47)
        Me.C1DockingTabPage1.Controls.Add(Me.Label48)
        Me.C1DockingTabPage1.Controls.Add(Me.Label46)
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox6)
        Me.C1DockingTabPage1.Controls.Add(Me.cbx_back_img_scale_down)
        Me.C1DockingTabPage1.Controls.Add(Me.pnl_front)
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox2)
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 1)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(1042, 610)
        Me.C1DockingTabPage1.TabBackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.C1DockingTabPage1.TabBackColorSelected = System.Drawing.Color.Honeydew
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "通常"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Gray
        Me.Label47.Location = New System.Drawing.Point(583, 473)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(409, 28)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "裏面プレビュー(b)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Gray
        Me.Label48.Location = New System.Drawing.Point(583, 503)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(418, 14)
        Me.Label48.TabIndex = 23
        Me.Label48.Text = "　●表面"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(583, 457)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(368, 14)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "裏面設定(&B)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.lbl_print_msg)
        Me.GroupBox6.Controls.Add(Me.btn_print_front)
        Me.GroupBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(583, 527)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(446, 70)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "診療予定票印刷"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.IndianRed
        Me.Label45.Location = New System.Drawing.Point(14, 49)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(396, 14)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "　※「この種類のカルテ」でのみ使用できます。"
        '
        'lbl_print_msg
        '
        Me.lbl_print_msg.AutoSize = True
        Me.lbl_print_msg.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.lbl_print_msg.Location = New System.Drawing.Point(14, 16)
        Me.lbl_print_msg.Name = "lbl_print_msg"
        Me.lbl_print_msg.Size = New System.Drawing.Size(224, 28)
        Me.lbl_print_msg.TabIndex = 9
        Me.lbl_print_msg.Text = "診療予定票の印刷を行います。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "印刷を行いますか？"
        '
        'btn_print_front
        '
        Me.btn_print_front.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_print_front.Location = New System.Drawing.Point(348, 17)
        Me.btn_print_front.Name = "btn_print_front"
        Me.btn_print_front.Size = New System.Drawing.Size(90, 28)
        Me.btn_print_front.TabIndex = 8
        Me.btn_print_front.Text = "印刷(&P)"
        Me.btn_print_front.UseVisualStyleBackColor = True
        '
        'cbx_back_img_scale_down
        '
        Me.cbx_back_img_scale_down.AutoSize = True
        Me.cbx_back_img_scale_down.ForeColor = System.Drawing.Color.Gray
        Me.cbx_back_img_scale_down.Location = New System.Drawing.Point(600, 429)
        Me.cbx_back_img_scale_down.Name = "cbx_back_img_scale_down"
        Me.cbx_back_img_scale_down.Size = New System.Drawing.Size(413, 19)
        Me.cbx_back_img_scale_down.TabIndex = 21
        Me.cbx_back_img_scale_down.Text = "拡大・縮小などの変形をする"
        Me.cbx_back_img_scale_down.Visible = False
        '
        'pnl_front
        '
        Me.pnl_front.BackColor = System.Drawing.Color.Honeydew
        Me.pnl_front.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_front.Controls.Add(Me.pnl_horizontal_front)
        Me.pnl_front.Controls.Add(Me.pnl_vertical_front)
        Me.pnl_front.Controls.Add(Me.pnl_preview_front)
        Me.pnl_front.Location = New System.Drawing.Point(583, 23)
        Me.pnl_front.Name = "pnl_front"
        Me.pnl_front.Size = New System.Drawing.Size(450, 430)
        Me.pnl_front.TabIndex = 2
        '
        'pnl_horizontal_front
        '
        Me.pnl_horizontal_front.Controls.Add(Me.lbl_horizontal_front)
        Me.pnl_horizontal_front.Controls.Add(Me.Label31)
        Me.pnl_horizontal_front.Location = New System.Drawing.Point(45, 246)
        Me.pnl_horizontal_front.Name = "pnl_horizontal_front"
        Me.pnl_horizontal_front.Size = New System.Drawing.Size(364, 30)
        Me.pnl_horizontal_front.TabIndex = 22
        '
        'lbl_horizontal_front
        '
        Me.lbl_horizontal_front.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_horizontal_front.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lbl_horizontal_front.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_horizontal_front.Location = New System.Drawing.Point(159, 0)
        Me.lbl_horizontal_front.Name = "lbl_horizontal_front"
        Me.lbl_horizontal_front.Size = New System.Drawing.Size(46, 30)
        Me.lbl_horizontal_front.TabIndex = 24
        Me.lbl_horizontal_front.Text = "１６"
        Me.lbl_horizontal_front.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(0, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(364, 1)
        Me.Label31.TabIndex = 1
        '
        'pnl_vertical_front
        '
        Me.pnl_vertical_front.Controls.Add(Me.lbl_vertical_front)
        Me.pnl_vertical_front.Controls.Add(Me.Label9)
        Me.pnl_vertical_front.Location = New System.Drawing.Point(9, 22)
        Me.pnl_vertical_front.Name = "pnl_vertical_front"
        Me.pnl_vertical_front.Size = New System.Drawing.Size(36, 220)
        Me.pnl_vertical_front.TabIndex = 22
        '
        'lbl_vertical_front
        '
        Me.lbl_vertical_front.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_vertical_front.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lbl_vertical_front.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_vertical_front.Location = New System.Drawing.Point(0, 95)
        Me.lbl_vertical_front.Name = "lbl_vertical_front"
        Me.lbl_vertical_front.Size = New System.Drawing.Size(36, 30)
        Me.lbl_vertical_front.TabIndex = 23
        Me.lbl_vertical_front.Text = "　１６"
        Me.lbl_vertical_front.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(18, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1, 220)
        Me.Label9.TabIndex = 0
        '
        'pnl_preview_front
        '
        Me.pnl_preview_front.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.pnl_preview_front.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_preview_front.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_preview_front.Controls.Add(Me.pbx_face)
        Me.pnl_preview_front.Controls.Add(Me.lbl_clinic_logo)
        Me.pnl_preview_front.Controls.Add(Me.lbl_pet_kind)
        Me.pnl_preview_front.Controls.Add(Me.lbl_pet_name)
        Me.pnl_preview_front.Controls.Add(Me.lbl_cust_name)
        Me.pnl_preview_front.Controls.Add(Me.lbl_cust_karte_no)
        Me.pnl_preview_front.Controls.Add(Me.pnl_preview_scaled)
        Me.pnl_preview_front.Location = New System.Drawing.Point(45, 22)
        Me.pnl_preview_front.Name = "pnl_preview_front"
        Me.pnl_preview_front.Size = New System.Drawing.Size(364, 222)
        Me.pnl_preview_front.TabIndex = 20
        '
        'pbx_face
        '
        Me.pbx_face.Image = CType(resources.GetObject("pbx_face.Image"), System.Drawing.Image)
        Me.pbx_face.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbx_face.Location = New System.Drawing.Point(200, 0)
        Me.pbx_face.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_face.Name = "pbx_face"
        Me.pbx_face.Size = New System.Drawing.Size(110, 74)
        Me.pbx_face.TabIndex = 6
        Me.pbx_face.TabStop = False
        '
        'lbl_clinic_logo
        '
        Me.lbl_clinic_logo.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lbl_clinic_logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_clinic_logo.Font = New System.Drawing.Font("ＭＳ 明朝", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_clinic_logo.Location = New System.Drawing.Point(0, 140)
        Me.lbl_clinic_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_clinic_logo.Name = "lbl_clinic_logo"
        Me.lbl_clinic_logo.Size = New System.Drawing.Size(263, 48)
        Me.lbl_clinic_logo.TabIndex = 6
        Me.lbl_clinic_logo.Text = "院印"
        Me.lbl_clinic_logo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pet_kind
        '
        Me.lbl_pet_kind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_pet_kind.Location = New System.Drawing.Point(0, 120)
        Me.lbl_pet_kind.Name = "lbl_pet_kind"
        Me.lbl_pet_kind.Size = New System.Drawing.Size(313, 17)
        Me.lbl_pet_kind.TabIndex = 5
        Me.lbl_pet_kind.Text = "猫種類名（種類名setsu）"
        Me.lbl_pet_kind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pet_name
        '
        Me.lbl_pet_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_pet_name.Location = New System.Drawing.Point(0, 95)
        Me.lbl_pet_name.Name = "lbl_pet_name"
        Me.lbl_pet_name.Size = New System.Drawing.Size(313, 17)
        Me.lbl_pet_name.TabIndex = 4
        Me.lbl_pet_name.Text = "名前名、名前名（NAME）"
        Me.lbl_pet_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_cust_name
        '
        Me.lbl_cust_name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_cust_name.Location = New System.Drawing.Point(0, 70)
        Me.lbl_cust_name.Name = "lbl_cust_name"
        Me.lbl_cust_name.Size = New System.Drawing.Size(313, 17)
        Me.lbl_cust_name.TabIndex = 2
        Me.lbl_cust_name.Text = "山田　太郎"
        Me.lbl_cust_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_cust_karte_no
        '
        Me.lbl_cust_karte_no.AutoSize = True
        Me.lbl_cust_karte_no.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_cust_karte_no.Location = New System.Drawing.Point(0, 0)
        Me.lbl_cust_karte_no.Name = "lbl_cust_karte_no"
        Me.lbl_cust_karte_no.Size = New System.Drawing.Size(51, 17)
        Me.lbl_cust_karte_no.TabIndex = 0
        Me.lbl_cust_karte_no.Text = "1"
        Me.lbl_cust_karte_no.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl_preview_scaled
        '
        Me.pnl_preview_scaled.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.pnl_preview_scaled.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_preview_scaled.Controls.Add(Me.lbl_border)
        Me.pnl_preview_scaled.Location = New System.Drawing.Point(0, 0)
        Me.pnl_preview_scaled.Name = "pnl_preview_scaled"
        Me.pnl_preview_scaled.Size = New System.Drawing.Size(346, 218)
        Me.pnl_preview_scaled.TabIndex = 3
        '
        'lbl_border
        '
        Me.lbl_border.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl_border.BorderColor = System.Drawing.Color.Black
        Me.lbl_border.BorderWidth = 1
        Me.lbl_border.Location = New System.Drawing.Point(0, 0)
        Me.lbl_border.Name = "lbl_border"
        Me.lbl_border.Size = New System.Drawing.Size(345, 217)
        Me.lbl_border.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 349)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 178)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "背景画像設定"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.pnl_design_brinedex)
        Me.Panel5.Controls.Add(Me.pnl_design_user)
        Me.Panel5.Controls.Add(Me.rbtn_design_brinedex)
        Me.Panel5.Controls.Add(Me.rbtn_design_user)
        Me.Panel5.Controls.Add(Me.LabelEx1)
        Me.Panel5.Controls.Add(Me.LabelEx2)
        Me.Panel5.Location = New System.Drawing.Point(11, 23)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(270, 150)
        Me.Panel5.TabIndex = 1
        '
        'pnl_design_brinedex
        '
        Me.pnl_design_brinedex.Controls.Add(Me.pnl_brinedex_landscape)
        Me.pnl_design_brinedex.Controls.Add(Me.pnl_brinedex_portrait)
        Me.pnl_design_brinedex.Enabled = False
        Me.pnl_design_brinedex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_design_brinedex.Location = New System.Drawing.Point(90, 71)
        Me.pnl_design_brinedex.Name = "pnl_design_brinedex"
        Me.pnl_design_brinedex.Size = New System.Drawing.Size(170, 67)
        Me.pnl_design_brinedex.TabIndex = 4
        '
        'pnl_brinedex_landscape
        '
        Me.pnl_brinedex_landscape.BackgroundImage = CType(resources.GetObject("pnl_brinedex_landscape.BackgroundImage"), System.Drawing.Image)
        Me.pnl_brinedex_landscape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnl_brinedex_landscape.Location = New System.Drawing.Point(66, 14)
        Me.pnl_brinedex_landscape.Name = "pnl_brinedex_landscape"
        Me.pnl_brinedex_landscape.Size = New System.Drawing.Size(55, 39)
        Me.pnl_brinedex_landscape.TabIndex = 1
        '
        'pnl_brinedex_portrait
        '
        Me.pnl_brinedex_portrait.BackgroundImage = CType(resources.GetObject("pnl_brinedex_portrait.BackgroundImage"), System.Drawing.Image)
        Me.pnl_brinedex_portrait.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnl_brinedex_portrait.Location = New System.Drawing.Point(15, 6)
        Me.pnl_brinedex_portrait.Name = "pnl_brinedex_portrait"
        Me.pnl_brinedex_portrait.Size = New System.Drawing.Size(39, 55)
        Me.pnl_brinedex_portrait.TabIndex = 0
        '
        'pnl_design_user
        '
        Me.pnl_design_user.Controls.Add(Me.cbx_not_print_img_front)
        Me.pnl_design_user.Controls.Add(Me.btn_clear_img_front)
        Me.pnl_design_user.Controls.Add(Me.btn_load_img_front)
        Me.pnl_design_user.Enabled = False
        Me.pnl_design_user.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_design_user.Location = New System.Drawing.Point(90, 1)
        Me.pnl_design_user.Name = "pnl_design_user"
        Me.pnl_design_user.Size = New System.Drawing.Size(170, 68)
        Me.pnl_design_user.TabIndex = 3
        '
        'cbx_not_print_img_front
        '
        Me.cbx_not_print_img_front.AutoSize = True
        Me.cbx_not_print_img_front.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_not_print_img_front.Location = New System.Drawing.Point(11, 40)
        Me.cbx_not_print_img_front.Name = "cbx_not_print_img_front"
        Me.cbx_not_print_img_front.Size = New System.Drawing.Size(137, 19)
        Me.cbx_not_print_img_front.TabIndex = 1
        Me.cbx_not_print_img_front.Text = "背景画像を印刷しない"
        Me.cbx_not_print_img_front.UseVisualStyleBackColor = True
        '
        'btn_clear_img_front
        '
        Me.btn_clear_img_front.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clear_img_front.Location = New System.Drawing.Point(104, 8)
        Me.btn_clear_img_front.Name = "btn_clear_img_front"
        Me.btn_clear_img_front.Size = New System.Drawing.Size(45, 25)
        Me.btn_clear_img_front.TabIndex = 0
        Me.btn_clear_img_front.Text = "消去"
        Me.btn_clear_img_front.UseVisualStyleBackColor = True
        '
        'btn_load_img_front
        '
        Me.btn_load_img_front.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_load_img_front.Location = New System.Drawing.Point(8, 8)
        Me.btn_load_img_front.Name = "btn_load_img_front"
        Me.btn_load_img_front.Size = New System.Drawing.Size(90, 25)
        Me.btn_load_img_front.TabIndex = 0
        Me.btn_load_img_front.Text = "読み込み(&P)"
        Me.btn_load_img_front.UseVisualStyleBackColor = True
        '
        'rbtn_design_brinedex
        '
        Me.rbtn_design_brinedex.AutoSize = True
        Me.rbtn_design_brinedex.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_design_brinedex.Location = New System.Drawing.Point(7, 73)
        Me.rbtn_design_brinedex.Name = "rbtn_design_brinedex"
        Me.rbtn_design_brinedex.Size = New System.Drawing.Size(76, 19)
        Me.rbtn_design_brinedex.TabIndex = 1
        Me.rbtn_design_brinedex.TabStop = True
        Me.rbtn_design_brinedex.Text = "BrineDex"
        Me.rbtn_design_brinedex.UseVisualStyleBackColor = True
        '
        'rbtn_design_user
        '
        Me.rbtn_design_user.AutoSize = True
        Me.rbtn_design_user.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_design_user.Location = New System.Drawing.Point(7, 4)
        Me.rbtn_design_user.Name = "rbtn_design_user"
        Me.rbtn_design_user.Size = New System.Drawing.Size(65, 19)
        Me.rbtn_design_user.TabIndex = 1
        Me.rbtn_design_user.TabStop = True
        Me.rbtn_design_user.Text = "ユーザー"
        Me.rbtn_design_user.UseVisualStyleBackColor = True
        '
        'LabelEx1
        '
        Me.LabelEx1.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx1.BorderWidth = 1
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEx1.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(261, 70)
        Me.LabelEx1.TabIndex = 0
        '
        'LabelEx2
        '
        Me.LabelEx2.BorderColor = System.Drawing.Color.Gray
        Me.LabelEx2.BorderWidth = 1
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEx2.Location = New System.Drawing.Point(0, 69)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(261, 70)
        Me.LabelEx2.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(565, 310)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "表面設定"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Location = New System.Drawing.Point(16, 55)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(545, 230)
        Me.Panel4.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(106, 26)
        Me.Panel3.TabIndex = 3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel32, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel31, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel30, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel29, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel27, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel26, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel25, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel24, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl_color_pet_kind, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel22, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel21, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel19, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl_color_pet_name, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel17, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel15, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl_color_cust_name, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_karte_no, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl_color_cust_no, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_cust_no, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_cust_name, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_pet_name, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_pet_kind, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_clinic_logo, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cbx_face, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel28, 4, 5)
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(532, 215)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Panel32
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel32, 5)
        Me.Panel32.Controls.Add(Me.cbbx_font)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(107, 183)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(424, 31)
        Me.Panel32.TabIndex = 37
        '
        'cbbx_font
        '
        Me.cbbx_font.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_font.FormattingEnabled = True
        Me.cbbx_font.Location = New System.Drawing.Point(5, 4)
        Me.cbbx_font.Name = "cbbx_font"
        Me.cbbx_font.Size = New System.Drawing.Size(282, 23)
        Me.cbbx_font.TabIndex = 0
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label30)
        Me.Panel31.Controls.Add(Me.ud_face_y)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel31.Location = New System.Drawing.Point(299, 157)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(95, 25)
        Me.Panel31.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(55, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 14)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "下へ"
        '
        'ud_face_y
        '
        Me.ud_face_y.BackColor = System.Drawing.Color.White
        Me.ud_face_y.DecimalPlaces = 1
        Me.ud_face_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_face_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_face_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_face_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_face_y.Name = "ud_face_y"
        Me.ud_face_y.ReadOnly = True
        Me.ud_face_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_face_y.TabIndex = 0
        Me.ud_face_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_face_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label29)
        Me.Panel30.Controls.Add(Me.ud_face_x)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(203, 157)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(95, 25)
        Me.Panel30.TabIndex = 35
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(55, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 14)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "右へ"
        '
        'ud_face_x
        '
        Me.ud_face_x.BackColor = System.Drawing.Color.White
        Me.ud_face_x.DecimalPlaces = 1
        Me.ud_face_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_face_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_face_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_face_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_face_x.Name = "ud_face_x"
        Me.ud_face_x.ReadOnly = True
        Me.ud_face_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_face_x.TabIndex = 0
        Me.ud_face_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_face_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel29
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel29, 2)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(395, 157)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(136, 25)
        Me.Panel29.TabIndex = 34
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.ud_face_size)
        Me.Panel27.Controls.Add(Me.Label28)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(107, 157)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(95, 25)
        Me.Panel27.TabIndex = 32
        '
        'ud_face_size
        '
        Me.ud_face_size.BackColor = System.Drawing.Color.White
        Me.ud_face_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_face_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_face_size.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ud_face_size.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ud_face_size.Name = "ud_face_size"
        Me.ud_face_size.ReadOnly = True
        Me.ud_face_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_face_size.TabIndex = 0
        Me.ud_face_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_face_size.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(55, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 14)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "倍"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label27)
        Me.Panel26.Controls.Add(Me.ud_clinic_logo_y)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(299, 131)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(95, 25)
        Me.Panel26.TabIndex = 31
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(55, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 14)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "下へ"
        '
        'ud_clinic_logo_y
        '
        Me.ud_clinic_logo_y.BackColor = System.Drawing.Color.White
        Me.ud_clinic_logo_y.DecimalPlaces = 1
        Me.ud_clinic_logo_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_clinic_logo_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_clinic_logo_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_clinic_logo_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_clinic_logo_y.Name = "ud_clinic_logo_y"
        Me.ud_clinic_logo_y.ReadOnly = True
        Me.ud_clinic_logo_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_clinic_logo_y.TabIndex = 0
        Me.ud_clinic_logo_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_clinic_logo_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label26)
        Me.Panel25.Controls.Add(Me.ud_clinic_logo_x)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(203, 131)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(95, 25)
        Me.Panel25.TabIndex = 30
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(55, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 14)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "右へ"
        '
        'ud_clinic_logo_x
        '
        Me.ud_clinic_logo_x.BackColor = System.Drawing.Color.White
        Me.ud_clinic_logo_x.DecimalPlaces = 1
        Me.ud_clinic_logo_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_clinic_logo_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_clinic_logo_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_clinic_logo_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_clinic_logo_x.Name = "ud_clinic_logo_x"
        Me.ud_clinic_logo_x.ReadOnly = True
        Me.ud_clinic_logo_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_clinic_logo_x.TabIndex = 0
        Me.ud_clinic_logo_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_clinic_logo_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.ud_clinic_logo_size)
        Me.Panel24.Controls.Add(Me.Label25)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(107, 131)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(95, 25)
        Me.Panel24.TabIndex = 29
        '
        'ud_clinic_logo_size
        '
        Me.ud_clinic_logo_size.BackColor = System.Drawing.Color.White
        Me.ud_clinic_logo_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_clinic_logo_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_clinic_logo_size.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ud_clinic_logo_size.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ud_clinic_logo_size.Name = "ud_clinic_logo_size"
        Me.ud_clinic_logo_size.ReadOnly = True
        Me.ud_clinic_logo_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_clinic_logo_size.TabIndex = 0
        Me.ud_clinic_logo_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_clinic_logo_size.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(55, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(18, 14)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "倍"
        '
        'pnl_color_pet_kind
        '
        Me.pnl_color_pet_kind.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_color_pet_kind.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnl_color_pet_kind.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_color_pet_kind.Location = New System.Drawing.Point(497, 109)
        Me.pnl_color_pet_kind.Margin = New System.Windows.Forms.Padding(6, 4, 5, 3)
        Me.pnl_color_pet_kind.Name = "pnl_color_pet_kind"
        Me.pnl_color_pet_kind.Size = New System.Drawing.Size(29, 18)
        Me.pnl_color_pet_kind.TabIndex = 28
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label24)
        Me.Panel22.Controls.Add(Me.ud_pet_kind_width)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(395, 105)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(95, 25)
        Me.Panel22.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(55, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 14)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "幅％"
        '
        'ud_pet_kind_width
        '
        Me.ud_pet_kind_width.BackColor = System.Drawing.Color.White
        Me.ud_pet_kind_width.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_kind_width.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_kind_width.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_kind_width.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud_pet_kind_width.Name = "ud_pet_kind_width"
        Me.ud_pet_kind_width.ReadOnly = True
        Me.ud_pet_kind_width.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_kind_width.TabIndex = 0
        Me.ud_pet_kind_width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_kind_width.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label23)
        Me.Panel21.Controls.Add(Me.ud_pet_kind_y)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(299, 105)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(95, 25)
        Me.Panel21.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(55, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 14)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "下へ"
        '
        'ud_pet_kind_y
        '
        Me.ud_pet_kind_y.BackColor = System.Drawing.Color.White
        Me.ud_pet_kind_y.DecimalPlaces = 1
        Me.ud_pet_kind_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_kind_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_pet_kind_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_kind_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_kind_y.Name = "ud_pet_kind_y"
        Me.ud_pet_kind_y.ReadOnly = True
        Me.ud_pet_kind_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_kind_y.TabIndex = 0
        Me.ud_pet_kind_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_kind_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label22)
        Me.Panel20.Controls.Add(Me.ud_pet_kind_x)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(203, 105)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(95, 25)
        Me.Panel20.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(55, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 14)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "右へ"
        '
        'ud_pet_kind_x
        '
        Me.ud_pet_kind_x.BackColor = System.Drawing.Color.White
        Me.ud_pet_kind_x.DecimalPlaces = 1
        Me.ud_pet_kind_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_kind_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_pet_kind_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_kind_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_kind_x.Name = "ud_pet_kind_x"
        Me.ud_pet_kind_x.ReadOnly = True
        Me.ud_pet_kind_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_kind_x.TabIndex = 0
        Me.ud_pet_kind_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_kind_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.ud_pet_kind_size)
        Me.Panel19.Controls.Add(Me.Label21)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(107, 105)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(95, 25)
        Me.Panel19.TabIndex = 24
        '
        'ud_pet_kind_size
        '
        Me.ud_pet_kind_size.BackColor = System.Drawing.Color.White
        Me.ud_pet_kind_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_kind_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_kind_size.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ud_pet_kind_size.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ud_pet_kind_size.Name = "ud_pet_kind_size"
        Me.ud_pet_kind_size.ReadOnly = True
        Me.ud_pet_kind_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_kind_size.TabIndex = 0
        Me.ud_pet_kind_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_kind_size.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(55, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 14)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "ﾎﾟｲﾝﾄ"
        '
        'pnl_color_pet_name
        '
        Me.pnl_color_pet_name.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_color_pet_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnl_color_pet_name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_color_pet_name.Location = New System.Drawing.Point(497, 83)
        Me.pnl_color_pet_name.Margin = New System.Windows.Forms.Padding(6, 4, 5, 3)
        Me.pnl_color_pet_name.Name = "pnl_color_pet_name"
        Me.pnl_color_pet_name.Size = New System.Drawing.Size(29, 18)
        Me.pnl_color_pet_name.TabIndex = 23
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label20)
        Me.Panel17.Controls.Add(Me.ud_pet_name_width)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(395, 79)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(95, 25)
        Me.Panel17.TabIndex = 22
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(55, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 14)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "幅％"
        '
        'ud_pet_name_width
        '
        Me.ud_pet_name_width.BackColor = System.Drawing.Color.White
        Me.ud_pet_name_width.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_name_width.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_name_width.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_name_width.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud_pet_name_width.Name = "ud_pet_name_width"
        Me.ud_pet_name_width.ReadOnly = True
        Me.ud_pet_name_width.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_name_width.TabIndex = 0
        Me.ud_pet_name_width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_name_width.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label19)
        Me.Panel16.Controls.Add(Me.ud_pet_name_y)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(299, 79)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(95, 25)
        Me.Panel16.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(55, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 14)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "下へ"
        '
        'ud_pet_name_y
        '
        Me.ud_pet_name_y.BackColor = System.Drawing.Color.White
        Me.ud_pet_name_y.DecimalPlaces = 1
        Me.ud_pet_name_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_name_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_pet_name_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_name_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_name_y.Name = "ud_pet_name_y"
        Me.ud_pet_name_y.ReadOnly = True
        Me.ud_pet_name_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_name_y.TabIndex = 0
        Me.ud_pet_name_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_name_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label18)
        Me.Panel15.Controls.Add(Me.ud_pet_name_x)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(203, 79)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(95, 25)
        Me.Panel15.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(55, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 14)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "右へ"
        '
        'ud_pet_name_x
        '
        Me.ud_pet_name_x.BackColor = System.Drawing.Color.White
        Me.ud_pet_name_x.DecimalPlaces = 1
        Me.ud_pet_name_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_name_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_pet_name_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_name_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_pet_name_x.Name = "ud_pet_name_x"
        Me.ud_pet_name_x.ReadOnly = True
        Me.ud_pet_name_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_name_x.TabIndex = 0
        Me.ud_pet_name_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_name_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.ud_pet_name_size)
        Me.Panel14.Controls.Add(Me.Label17)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(107, 79)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(95, 25)
        Me.Panel14.TabIndex = 19
        '
        'ud_pet_name_size
        '
        Me.ud_pet_name_size.BackColor = System.Drawing.Color.White
        Me.ud_pet_name_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_pet_name_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_pet_name_size.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ud_pet_name_size.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ud_pet_name_size.Name = "ud_pet_name_size"
        Me.ud_pet_name_size.ReadOnly = True
        Me.ud_pet_name_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_pet_name_size.TabIndex = 0
        Me.ud_pet_name_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_pet_name_size.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(55, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 14)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "ﾎﾟｲﾝﾄ"
        '
        'pnl_color_cust_name
        '
        Me.pnl_color_cust_name.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_color_cust_name.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnl_color_cust_name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_color_cust_name.Location = New System.Drawing.Point(497, 57)
        Me.pnl_color_cust_name.Margin = New System.Windows.Forms.Padding(6, 4, 5, 3)
        Me.pnl_color_cust_name.Name = "pnl_color_cust_name"
        Me.pnl_color_cust_name.Size = New System.Drawing.Size(29, 18)
        Me.pnl_color_cust_name.TabIndex = 18
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label16)
        Me.Panel12.Controls.Add(Me.ud_cust_name_width)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(395, 53)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(95, 25)
        Me.Panel12.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(55, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 14)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "幅％"
        '
        'ud_cust_name_width
        '
        Me.ud_cust_name_width.BackColor = System.Drawing.Color.White
        Me.ud_cust_name_width.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_name_width.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_name_width.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_cust_name_width.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud_cust_name_width.Name = "ud_cust_name_width"
        Me.ud_cust_name_width.ReadOnly = True
        Me.ud_cust_name_width.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_name_width.TabIndex = 0
        Me.ud_cust_name_width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_name_width.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Controls.Add(Me.ud_cust_name_y)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(299, 53)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(95, 25)
        Me.Panel11.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(55, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 14)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "下へ"
        '
        'ud_cust_name_y
        '
        Me.ud_cust_name_y.BackColor = System.Drawing.Color.White
        Me.ud_cust_name_y.DecimalPlaces = 1
        Me.ud_cust_name_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_name_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_cust_name_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_name_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_cust_name_y.Name = "ud_cust_name_y"
        Me.ud_cust_name_y.ReadOnly = True
        Me.ud_cust_name_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_name_y.TabIndex = 0
        Me.ud_cust_name_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_name_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.ud_cust_name_x)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(203, 53)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(95, 25)
        Me.Panel10.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(55, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 14)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "右へ"
        '
        'ud_cust_name_x
        '
        Me.ud_cust_name_x.BackColor = System.Drawing.Color.White
        Me.ud_cust_name_x.DecimalPlaces = 1
        Me.ud_cust_name_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_name_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_cust_name_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_name_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_cust_name_x.Name = "ud_cust_name_x"
        Me.ud_cust_name_x.ReadOnly = True
        Me.ud_cust_name_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_name_x.TabIndex = 0
        Me.ud_cust_name_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_name_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ud_cust_name_size)
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(107, 53)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(95, 25)
        Me.Panel9.TabIndex = 14
        '
        'ud_cust_name_size
        '
        Me.ud_cust_name_size.BackColor = System.Drawing.Color.White
        Me.ud_cust_name_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_name_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_name_size.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ud_cust_name_size.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ud_cust_name_size.Name = "ud_cust_name_size"
        Me.ud_cust_name_size.ReadOnly = True
        Me.ud_cust_name_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_name_size.TabIndex = 0
        Me.ud_cust_name_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_name_size.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(55, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 14)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "ﾎﾟｲﾝﾄ"
        '
        'cbx_karte_no
        '
        Me.cbx_karte_no.AutoSize = True
        Me.cbx_karte_no.Location = New System.Drawing.Point(398, 30)
        Me.cbx_karte_no.Name = "cbx_karte_no"
        Me.cbx_karte_no.Padding = New System.Windows.Forms.Padding(3, 1, 0, 0)
        Me.cbx_karte_no.Size = New System.Drawing.Size(81, 19)
        Me.cbx_karte_no.TabIndex = 13
        Me.cbx_karte_no.Text = "カルテNo"
        Me.cbx_karte_no.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.ud_cust_no_y)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(299, 27)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(95, 25)
        Me.Panel8.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(55, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 14)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "下へ"
        '
        'ud_cust_no_y
        '
        Me.ud_cust_no_y.BackColor = System.Drawing.Color.White
        Me.ud_cust_no_y.DecimalPlaces = 1
        Me.ud_cust_no_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_no_y.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_cust_no_y.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_no_y.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_cust_no_y.Name = "ud_cust_no_y"
        Me.ud_cust_no_y.ReadOnly = True
        Me.ud_cust_no_y.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_no_y.TabIndex = 0
        Me.ud_cust_no_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_no_y.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.ud_cust_no_x)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(203, 27)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(95, 25)
        Me.Panel7.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(55, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 14)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "右へ"
        '
        'ud_cust_no_x
        '
        Me.ud_cust_no_x.BackColor = System.Drawing.Color.White
        Me.ud_cust_no_x.DecimalPlaces = 1
        Me.ud_cust_no_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_no_x.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ud_cust_no_x.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_no_x.Maximum = New Decimal(New Integer() {91, 0, 0, 0})
        Me.ud_cust_no_x.Name = "ud_cust_no_x"
        Me.ud_cust_no_x.ReadOnly = True
        Me.ud_cust_no_x.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_no_x.TabIndex = 0
        Me.ud_cust_no_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_no_x.Value = New Decimal(New Integer() {91, 0, 0, 0})
        '
        'pnl_color_cust_no
        '
        Me.pnl_color_cust_no.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_color_cust_no.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnl_color_cust_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_color_cust_no.Location = New System.Drawing.Point(497, 31)
        Me.pnl_color_cust_no.Margin = New System.Windows.Forms.Padding(6, 4, 5, 3)
        Me.pnl_color_cust_no.Name = "pnl_color_cust_no"
        Me.pnl_color_cust_no.Size = New System.Drawing.Size(29, 18)
        Me.pnl_color_cust_no.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ud_cust_no_size)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(107, 27)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(95, 25)
        Me.Panel2.TabIndex = 10
        '
        'ud_cust_no_size
        '
        Me.ud_cust_no_size.BackColor = System.Drawing.Color.White
        Me.ud_cust_no_size.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ud_cust_no_size.Location = New System.Drawing.Point(6, 2)
        Me.ud_cust_no_size.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ud_cust_no_size.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ud_cust_no_size.Name = "ud_cust_no_size"
        Me.ud_cust_no_size.ReadOnly = True
        Me.ud_cust_no_size.Size = New System.Drawing.Size(49, 21)
        Me.ud_cust_no_size.TabIndex = 0
        Me.ud_cust_no_size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ud_cust_no_size.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(55, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 14)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ﾎﾟｲﾝﾄ"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(494, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 25)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "色"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(398, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 25)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "回転"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(302, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 25)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "上下"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(206, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 25)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "左右"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 25)
        Me.Label4.TabIndex = 5
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbx_cust_no
        '
        Me.cbx_cust_no.AutoSize = True
        Me.cbx_cust_no.Location = New System.Drawing.Point(6, 30)
        Me.cbx_cust_no.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_cust_no.Name = "cbx_cust_no"
        Me.cbx_cust_no.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_cust_no.Size = New System.Drawing.Size(74, 19)
        Me.cbx_cust_no.TabIndex = 0
        Me.cbx_cust_no.Text = "上代番号"
        Me.cbx_cust_no.UseVisualStyleBackColor = True
        '
        'cbx_cust_name
        '
        Me.cbx_cust_name.AutoSize = True
        Me.cbx_cust_name.Location = New System.Drawing.Point(6, 56)
        Me.cbx_cust_name.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_cust_name.Name = "cbx_cust_name"
        Me.cbx_cust_name.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_cust_name.Size = New System.Drawing.Size(62, 19)
        Me.cbx_cust_name.TabIndex = 0
        Me.cbx_cust_name.Text = "上代名"
        Me.cbx_cust_name.UseVisualStyleBackColor = True
        '
        'cbx_pet_name
        '
        Me.cbx_pet_name.AutoSize = True
        Me.cbx_pet_name.Location = New System.Drawing.Point(6, 82)
        Me.cbx_pet_name.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_pet_name.Name = "cbx_pet_name"
        Me.cbx_pet_name.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_pet_name.Size = New System.Drawing.Size(63, 19)
        Me.cbx_pet_name.TabIndex = 0
        Me.cbx_pet_name.Text = "動物名"
        Me.cbx_pet_name.UseVisualStyleBackColor = True
        '
        'cbx_pet_kind
        '
        Me.cbx_pet_kind.AutoSize = True
        Me.cbx_pet_kind.Location = New System.Drawing.Point(6, 108)
        Me.cbx_pet_kind.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_pet_kind.Name = "cbx_pet_kind"
        Me.cbx_pet_kind.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_pet_kind.Size = New System.Drawing.Size(62, 19)
        Me.cbx_pet_kind.TabIndex = 0
        Me.cbx_pet_kind.Text = "種類名"
        Me.cbx_pet_kind.UseVisualStyleBackColor = True
        '
        'cbx_clinic_logo
        '
        Me.cbx_clinic_logo.AutoSize = True
        Me.cbx_clinic_logo.Location = New System.Drawing.Point(6, 134)
        Me.cbx_clinic_logo.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_clinic_logo.Name = "cbx_clinic_logo"
        Me.cbx_clinic_logo.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_clinic_logo.Size = New System.Drawing.Size(90, 19)
        Me.cbx_clinic_logo.TabIndex = 0
        Me.cbx_clinic_logo.Text = "院印(顔写)"
        Me.cbx_clinic_logo.UseVisualStyleBackColor = True
        '
        'cbx_face
        '
        Me.cbx_face.AutoSize = True
        Me.cbx_face.Location = New System.Drawing.Point(6, 160)
        Me.cbx_face.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.cbx_face.Name = "cbx_face"
        Me.cbx_face.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.cbx_face.Size = New System.Drawing.Size(97, 19)
        Me.cbx_face.TabIndex = 0
        Me.cbx_face.Text = "顔写真_直接"
        Me.cbx_face.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 31)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "フォント"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "表示"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel28
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel28, 2)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(395, 131)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(136, 25)
        Me.Panel28.TabIndex = 33
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtn_landscape_front)
        Me.Panel1.Controls.Add(Me.rbtn_portrait_front)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(101, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(150, 21)
        Me.Panel1.TabIndex = 1
        '
        'rbtn_landscape_front
        '
        Me.rbtn_landscape_front.AutoSize = True
        Me.rbtn_landscape_front.Location = New System.Drawing.Point(75, 1)
        Me.rbtn_landscape_front.Name = "rbtn_landscape_front"
        Me.rbtn_landscape_front.Size = New System.Drawing.Size(58, 19)
        Me.rbtn_landscape_front.TabIndex = 0
        Me.rbtn_landscape_front.TabStop = True
        Me.rbtn_landscape_front.Text = "横"
        Me.rbtn_landscape_front.UseVisualStyleBackColor = True
        '
        'rbtn_portrait_front
        '
        Me.rbtn_portrait_front.AutoSize = True
        Me.rbtn_portrait_front.Location = New System.Drawing.Point(1, 1)
        Me.rbtn_portrait_front.Name = "rbtn_portrait_front"
        Me.rbtn_portrait_front.Size = New System.Drawing.Size(58, 19)
        Me.rbtn_portrait_front.TabIndex = 0
        Me.rbtn_portrait_front.TabStop = True
        Me.rbtn_portrait_front.Text = "縦"
        Me.rbtn_portrait_front.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表面サイズ"
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1DockingTabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.C1DockingTabPage2.Controls.Add(Me.Label43)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox5)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox4)
        Me.C1DockingTabPage2.Controls.Add(Me.pnl_backside)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox3)
        Me.C1DockingTabPage2.Controls.Add(Me.Button1)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 1)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(1042, 610)
        Me.C1DockingTabPage2.TabBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.C1DockingTabPage2.TabBackColorSelected = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "次頁"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(583, 481)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(373, 15)
        Me.Label43.TabIndex = 1004
        Me.Label43.Text = "設定変更や他のカルテの操作を行う場合は、次頁にお進みください。"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btn_print_backside)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(583, 507)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(450, 60)
        Me.GroupBox5.TabIndex = 1003
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "裏面印刷"
        '
        'btn_print_backside
        '
        Me.btn_print_backside.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_print_backside.Location = New System.Drawing.Point(370, 20)
        Me.btn_print_backside.Name = "btn_print_backside"
        Me.btn_print_backside.Size = New System.Drawing.Size(70, 28)
        Me.btn_print_backside.TabIndex = 9
        Me.btn_print_backside.Text = "印刷(&P)"
        Me.btn_print_backside.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 440)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(316, 130)
        Me.GroupBox4.TabIndex = 1002
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "裏面設定"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(294, 15)
        Me.Label41.TabIndex = 1003
        Me.Label41.Text = "　フォントと変更したいときは、カルテ罫線の設定"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(9, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(183, 15)
        Me.Label34.TabIndex = 1003
        Me.Label34.Text = "　印刷のカスタマイズができます。"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(155, 15)
        Me.Label40.TabIndex = 1003
        Me.Label40.Text = "　（カルテ罫線）で行います。"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(18, 35)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 15)
        Me.Label36.TabIndex = 1003
        Me.Label36.Text = "・レイアウト"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(18, 65)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(97, 15)
        Me.Label39.TabIndex = 1003
        Me.Label39.Text = "・フォント追加"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(18, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 15)
        Me.Label38.TabIndex = 1003
        Me.Label38.Text = "・文字修正"
        '
        'pnl_backside
        '
        Me.pnl_backside.BackColor = System.Drawing.Color.Honeydew
        Me.pnl_backside.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_backside.Controls.Add(Me.Label42)
        Me.pnl_backside.Controls.Add(Me.pnl_horizontal_back)
        Me.pnl_backside.Controls.Add(Me.pnl_vertical_back)
        Me.pnl_backside.Controls.Add(Me.pnl_preview_back)
        Me.pnl_backside.Location = New System.Drawing.Point(583, 18)
        Me.pnl_backside.Name = "pnl_backside"
        Me.pnl_backside.Size = New System.Drawing.Size(450, 450)
        Me.pnl_backside.TabIndex = 1001
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 6)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(237, 15)
        Me.Label42.TabIndex = 23
        Me.Label42.Text = "表面の設定ができました。"
        '
        'pnl_horizontal_back
        '
        Me.pnl_horizontal_back.Controls.Add(Me.lbl_horizontal_back)
        Me.pnl_horizontal_back.Controls.Add(Me.Label35)
        Me.pnl_horizontal_back.Location = New System.Drawing.Point(45, 258)
        Me.pnl_horizontal_back.Name = "pnl_horizontal_back"
        Me.pnl_horizontal_back.Size = New System.Drawing.Size(344, 30)
        Me.pnl_horizontal_back.TabIndex = 22
        '
        'lbl_horizontal_back
        '
        Me.lbl_horizontal_back.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_horizontal_back.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lbl_horizontal_back.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_horizontal_back.Location = New System.Drawing.Point(149, 0)
        Me.lbl_horizontal_back.Name = "lbl_horizontal_back"
        Me.lbl_horizontal_back.Size = New System.Drawing.Size(46, 30)
        Me.lbl_horizontal_back.TabIndex = 24
        Me.lbl_horizontal_back.Text = "１６"
        Me.lbl_horizontal_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(0, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(344, 1)
        Me.Label35.TabIndex = 1
        '
        'pnl_vertical_back
        '
        Me.pnl_vertical_back.Controls.Add(Me.lbl_vertical_back)
        Me.pnl_vertical_back.Controls.Add(Me.Label37)
        Me.pnl_vertical_back.Location = New System.Drawing.Point(9, 42)
        Me.pnl_vertical_back.Name = "pnl_vertical_back"
        Me.pnl_vertical_back.Size = New System.Drawing.Size(36, 216)
        Me.pnl_vertical_back.TabIndex = 22
        '
        'lbl_vertical_back
        '
        Me.lbl_vertical_back.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_vertical_back.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lbl_vertical_back.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_vertical_back.Location = New System.Drawing.Point(0, 93)
        Me.lbl_vertical_back.Name = "lbl_vertical_back"
        Me.lbl_vertical_back.Size = New System.Drawing.Size(36, 30)
        Me.lbl_vertical_back.TabIndex = 23
        Me.lbl_vertical_back.Text = "　１６"
        Me.lbl_vertical_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(18, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(1, 216)
        Me.Label37.TabIndex = 0
        '
        'pnl_preview_back
        '
        Me.pnl_preview_back.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.pnl_preview_back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_preview_back.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_preview_back.Location = New System.Drawing.Point(45, 42)
        Me.pnl_preview_back.Name = "pnl_preview_back"
        Me.pnl_preview_back.Size = New System.Drawing.Size(344, 216)
        Me.pnl_preview_back.TabIndex = 20
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_clear_img_back)
        Me.GroupBox3.Controls.Add(Me.btn_load_img_back)
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(280, 100)
        Me.GroupBox3.TabIndex = 1000
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "イメージ印刷"
        '
        'btn_clear_img_back
        '
        Me.btn_clear_img_back.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clear_img_back.Location = New System.Drawing.Point(197, 59)
        Me.btn_clear_img_back.Name = "btn_clear_img_back"
        Me.btn_clear_img_back.Size = New System.Drawing.Size(45, 25)
        Me.btn_clear_img_back.TabIndex = 5
        Me.btn_clear_img_back.Text = "消去"
        Me.btn_clear_img_back.UseVisualStyleBackColor = True
        '
        'btn_load_img_back
        '
        Me.btn_load_img_back.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_load_img_back.Location = New System.Drawing.Point(101, 59)
        Me.btn_load_img_back.Name = "btn_load_img_back"
        Me.btn_load_img_back.Size = New System.Drawing.Size(90, 25)
        Me.btn_load_img_back.TabIndex = 4
        Me.btn_load_img_back.Text = "読み込み"
        Me.btn_load_img_back.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbtn_landscape_back)
        Me.Panel6.Controls.Add(Me.rbtn_portrait_back)
        Me.Panel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel6.Location = New System.Drawing.Point(101, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(150, 21)
        Me.Panel6.TabIndex = 3
        '
        'rbtn_landscape_back
        '
        Me.rbtn_landscape_back.AutoSize = True
        Me.rbtn_landscape_back.Location = New System.Drawing.Point(75, 1)
        Me.rbtn_landscape_back.Name = "rbtn_landscape_back"
        Me.rbtn_landscape_back.Size = New System.Drawing.Size(58, 19)
        Me.rbtn_landscape_back.TabIndex = 0
        Me.rbtn_landscape_back.TabStop = True
        Me.rbtn_landscape_back.Text = "横"
        Me.rbtn_landscape_back.UseVisualStyleBackColor = True
        '
        'rbtn_portrait_back
        '
        Me.rbtn_portrait_back.AutoSize = True
        Me.rbtn_portrait_back.Location = New System.Drawing.Point(1, 1)
        Me.rbtn_portrait_back.Name = "rbtn_portrait_back"
        Me.rbtn_portrait_back.Size = New System.Drawing.Size(58, 19)
        Me.rbtn_portrait_back.TabIndex = 0
        Me.rbtn_portrait_back.TabStop = True
        Me.rbtn_portrait_back.Text = "縦"
        Me.rbtn_portrait_back.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(15, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 15)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "印刷向き"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 25)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 15)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "表面サイズ"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(1, 1)
        Me.Button1.TabIndex = 999
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormHospCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1044, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHospCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "カルテ用紙ー獣医"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.pnl_front.ResumeLayout(False)
        Me.pnl_horizontal_front.ResumeLayout(False)
        Me.pnl_vertical_front.ResumeLayout(False)
        Me.pnl_preview_front.ResumeLayout(False)
        Me.pnl_preview_front.PerformLayout()
        CType(Me.pbx_face, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_preview_scaled.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnl_design_brinedex.ResumeLayout(False)
        Me.pnl_design_user.ResumeLayout(False)
        Me.pnl_design_user.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.ud_face_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.ud_face_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.ud_face_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.ud_clinic_logo_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.ud_clinic_logo_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.ud_clinic_logo_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.ud_pet_kind_width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.ud_pet_kind_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.ud_pet_kind_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.ud_pet_kind_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.ud_pet_name_width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.ud_pet_name_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.ud_pet_name_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.ud_pet_name_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.ud_cust_name_width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.ud_cust_name_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.ud_cust_name_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.ud_cust_name_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.ud_cust_no_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.ud_cust_no_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ud_cust_no_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnl_backside.ResumeLayout(False)
        Me.pnl_backside.PerformLayout()
        Me.pnl_horizontal_back.ResumeLayout(False)
        Me.pnl_vertical_back.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
