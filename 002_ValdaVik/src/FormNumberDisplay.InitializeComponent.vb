Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.rbtn_not_use_nd = New System.Windows.Forms.RadioButton
        Me.rbtn_use_nd = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_aloha_warn2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbbx_disp_time = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbbx_history = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn_friend_db = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbbx_adapter = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.pnl_aloha_port = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbx_aloha_loadmem = New System.Windows.Forms.CheckBox
        Me.pnl_aloha_wait = New System.Windows.Forms.Panel
        Me.cbbx_aloha_wait = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbx_aloha_rts = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btn_aloha_port1 = New System.Windows.Forms.Button
        Me.lbl_aloha_port_no1 = New System.Windows.Forms.Label
        Me.pnl_second_adapter = New System.Windows.Forms.Panel
        Me.btn_aloha_port2 = New System.Windows.Forms.Button
        Me.lbl_aloha_port_no2 = New System.Windows.Forms.Label
        Me.cbbx_aloha_name2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl_aloha_warn1 = New System.Windows.Forms.Label
        Me.cbx_use_second_adapter = New System.Windows.Forms.CheckBox
        Me.cbbx_aloha_name1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnl_port = New System.Windows.Forms.Panel
        Me.btn_port_no = New System.Windows.Forms.Button
        Me.lbl_port_no1 = New System.Windows.Forms.Label
        Me.lbl_warn = New System.Windows.Forms.Label
        Me.cbbx_analog_port_count = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnl_nd = New System.Windows.Forms.Panel
        Me.btn_devmgmt = New System.Windows.Forms.Button
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.btn_ud_utility = New System.Windows.Forms.Button
        Me.gbx_adapter_setting = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.pnl_nd_setting = New System.Windows.Forms.Panel
        Me.gbx_UDP = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.pnl_UDP = New System.Windows.Forms.Panel
        Me.pnl_UDP_port_no = New System.Windows.Forms.Panel
        Me.tbx_UDP_port_no = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbx_UDP_port_no = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbtn_UDP_not_send = New System.Windows.Forms.RadioButton
        Me.rbtn_UDP_send = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnl_aloha_port.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnl_aloha_wait.SuspendLayout()
        Me.pnl_second_adapter.SuspendLayout()
        Me.pnl_port.SuspendLayout()
        Me.pnl_nd.SuspendLayout()
        Me.gbx_adapter_setting.SuspendLayout()
        Me.pnl_nd_setting.SuspendLayout()
        Me.gbx_UDP.SuspendLayout()
        Me.pnl_UDP.SuspendLayout()
        Me.pnl_UDP_port_no.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = Global.ValdaVik.My.Resources.clr_frm
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 383)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(714, 48)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(541, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 26)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.Button_OK
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(628, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 26)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.Button_Cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.rbtn_not_use_nd)
        Me.GroupBox1.Controls.Add(Me.rbtn_use_nd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.ValdaVik.My.Resources.nd_use_caption
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(129, 15)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = Global.ValdaVik.My.Resources.nd_use_caption
        '
        'rbtn_not_use_nd
        '
        Me.rbtn_not_use_nd.AutoSize = True
        Me.rbtn_not_use_nd.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_not_use_nd.Location = New System.Drawing.Point(226, 21)
        Me.rbtn_not_use_nd.Name = "rbtn_not_use_nd"
        Me.rbtn_not_use_nd.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_not_use_nd.TabIndex = 1
        Me.rbtn_not_use_nd.TabStop = True
        Me.rbtn_not_use_nd.Text = Global.ValdaVik.My.Resources.nd_not_use
        Me.rbtn_not_use_nd.UseVisualStyleBackColor = True
        '
        'rbtn_use_nd
        '
        Me.rbtn_use_nd.AutoSize = True
        Me.rbtn_use_nd.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_use_nd.Location = New System.Drawing.Point(156, 21)
        Me.rbtn_use_nd.Name = "rbtn_use_nd"
        Me.rbtn_use_nd.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use_nd.TabIndex = 0
        Me.rbtn_use_nd.TabStop = True
        Me.rbtn_use_nd.Text = Global.ValdaVik.My.Resources.nd_use
        Me.rbtn_use_nd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = Global.ValdaVik.My.Resources.nd_use_caption
        '
        'lbl_aloha_warn2
        '
        Me.lbl_aloha_warn2.AutoSize = True
        Me.lbl_aloha_warn2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 7.5!)
        Me.lbl_aloha_warn2.ForeColor = Global.ValdaVik.My.Resources.clr_warn
        Me.lbl_aloha_warn2.Location = New System.Drawing.Point(88, 44)
        Me.lbl_aloha_warn2.Name = "lbl_aloha_warn2"
        Me.lbl_aloha_warn2.Size = New System.Drawing.Size(319, 13)
        Me.lbl_aloha_warn2.TabIndex = 3
        Me.lbl_aloha_warn2.Text = Global.ValdaVik.My.Resources.nd_aloha_warn2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbbx_disp_time)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 74)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = Global.ValdaVik.My.Resources.nd_disp_time_caption
        '
        'cbbx_disp_time
        '
        Me.cbbx_disp_time.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_disp_time.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_disp_time.FormattingEnabled = True
        Me.cbbx_disp_time.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_disp_time_1, Global.ValdaVik.My.Resources.nd_disp_time_2, Global.ValdaVik.My.Resources.nd_disp_time_3, Global.ValdaVik.My.Resources.nd_disp_time_4, Global.ValdaVik.My.Resources.nd_disp_time_5, Global.ValdaVik.My.Resources.nd_disp_time_6, Global.ValdaVik.My.Resources.nd_disp_time_7})
        Me.cbbx_disp_time.Location = New System.Drawing.Point(20, 38)
        Me.cbbx_disp_time.Name = "cbbx_disp_time"
        Me.cbbx_disp_time.Size = New System.Drawing.Size(76, 23)
        Me.cbbx_disp_time.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(100, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = Global.ValdaVik.My.Resources.nd_disp_time_unit
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = Global.ValdaVik.My.Resources.nd_disp_time_label
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbbx_history)
        Me.GroupBox3.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 100)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 74)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = Global.ValdaVik.My.Resources.nd_history_caption
        '
        'cbbx_history
        '
        Me.cbbx_history.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_history.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_history.FormattingEnabled = True
        Me.cbbx_history.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_history_1, Global.ValdaVik.My.Resources.nd_history_2, Global.ValdaVik.My.Resources.nd_history_3, Global.ValdaVik.My.Resources.nd_history_4, Global.ValdaVik.My.Resources.nd_history_5, Global.ValdaVik.My.Resources.nd_history_6, Global.ValdaVik.My.Resources.nd_history_7, Global.ValdaVik.My.Resources.nd_history_8, Global.ValdaVik.My.Resources.nd_history_9, Global.ValdaVik.My.Resources.nd_history_10})
        Me.cbbx_history.Location = New System.Drawing.Point(18, 30)
        Me.cbbx_history.Name = "cbbx_history"
        Me.cbbx_history.Size = New System.Drawing.Size(156, 23)
        Me.cbbx_history.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_friend_db)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(15, 196)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 94)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = Global.ValdaVik.My.Resources.nd_friend_db_caption
        '
        'btn_friend_db
        '
        Me.btn_friend_db.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_friend_db.Location = New System.Drawing.Point(46, 55)
        Me.btn_friend_db.Name = "btn_friend_db"
        Me.btn_friend_db.Size = New System.Drawing.Size(108, 28)
        Me.btn_friend_db.TabIndex = 1
        Me.btn_friend_db.Text = Global.ValdaVik.My.Resources.nd_friend_db_button
        Me.btn_friend_db.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 30)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = Global.ValdaVik.My.Resources.nd_friend_db_label
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.cbbx_adapter)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.pnl_aloha_port)
        Me.GroupBox5.Controls.Add(Me.pnl_port)
        Me.GroupBox5.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(233, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(590, 347)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = Global.ValdaVik.My.Resources.nd_adapter_caption
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = Global.ValdaVik.My.Resources.nd_adapter_label
        '
        'cbbx_adapter
        '
        Me.cbbx_adapter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_adapter.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_adapter.FormattingEnabled = True
        Me.cbbx_adapter.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_adapter_1, Global.ValdaVik.My.Resources.nd_adapter_2, Global.ValdaVik.My.Resources.nd_adapter_3, Global.ValdaVik.My.Resources.nd_adapter_4})
        Me.cbbx_adapter.Location = New System.Drawing.Point(13, 38)
        Me.cbbx_adapter.Name = "cbbx_adapter"
        Me.cbbx_adapter.Size = New System.Drawing.Size(184, 23)
        Me.cbbx_adapter.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 8.0!)
        Me.Label15.ForeColor = Global.ValdaVik.My.Resources.clr_warn
        Me.Label15.Location = New System.Drawing.Point(13, 282)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(454, 47)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = Global.ValdaVik.My.Resources.nd_adapter_note
        '
        'pnl_aloha_port
        '
        Me.pnl_aloha_port.Controls.Add(Me.Panel1)
        Me.pnl_aloha_port.Controls.Add(Me.btn_aloha_port1)
        Me.pnl_aloha_port.Controls.Add(Me.lbl_aloha_port_no1)
        Me.pnl_aloha_port.Controls.Add(Me.pnl_second_adapter)
        Me.pnl_aloha_port.Controls.Add(Me.lbl_aloha_warn1)
        Me.pnl_aloha_port.Controls.Add(Me.cbx_use_second_adapter)
        Me.pnl_aloha_port.Controls.Add(Me.cbbx_aloha_name1)
        Me.pnl_aloha_port.Controls.Add(Me.Label10)
        Me.pnl_aloha_port.Controls.Add(Me.Label11)
        Me.pnl_aloha_port.Controls.Add(Me.Label9)
        Me.pnl_aloha_port.Location = New System.Drawing.Point(13, 29)
        Me.pnl_aloha_port.Name = "pnl_aloha_port"
        Me.pnl_aloha_port.Size = New System.Drawing.Size(570, 251)
        Me.pnl_aloha_port.TabIndex = 6
        Me.pnl_aloha_port.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbx_aloha_loadmem)
        Me.Panel1.Controls.Add(Me.pnl_aloha_wait)
        Me.Panel1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(212, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 85)
        Me.Panel1.TabIndex = 11
        '
        'cbx_aloha_loadmem
        '
        Me.cbx_aloha_loadmem.AutoSize = True
        Me.cbx_aloha_loadmem.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 8.0!)
        Me.cbx_aloha_loadmem.Location = New System.Drawing.Point(5, 6)
        Me.cbx_aloha_loadmem.Name = "cbx_aloha_loadmem"
        Me.cbx_aloha_loadmem.Size = New System.Drawing.Size(245, 18)
        Me.cbx_aloha_loadmem.TabIndex = 0
        Me.cbx_aloha_loadmem.Text = Global.ValdaVik.My.Resources.nd_aloha_loadmem
        Me.cbx_aloha_loadmem.UseVisualStyleBackColor = True
        '
        'pnl_aloha_wait
        '
        Me.pnl_aloha_wait.Controls.Add(Me.cbbx_aloha_wait)
        Me.pnl_aloha_wait.Controls.Add(Me.Label16)
        Me.pnl_aloha_wait.Controls.Add(Me.cbx_aloha_rts)
        Me.pnl_aloha_wait.Controls.Add(Me.Label14)
        Me.pnl_aloha_wait.Enabled = False
        Me.pnl_aloha_wait.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_aloha_wait.Location = New System.Drawing.Point(18, 27)
        Me.pnl_aloha_wait.Name = "pnl_aloha_wait"
        Me.pnl_aloha_wait.Size = New System.Drawing.Size(330, 50)
        Me.pnl_aloha_wait.TabIndex = 10
        '
        'cbbx_aloha_wait
        '
        Me.cbbx_aloha_wait.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_aloha_wait.FormattingEnabled = True
        Me.cbbx_aloha_wait.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_aloha_wait_1, Global.ValdaVik.My.Resources.nd_aloha_wait_2, Global.ValdaVik.My.Resources.nd_aloha_wait_3})
        Me.cbbx_aloha_wait.Location = New System.Drawing.Point(113, 25)
        Me.cbbx_aloha_wait.Name = "cbbx_aloha_wait"
        Me.cbbx_aloha_wait.Size = New System.Drawing.Size(70, 23)
        Me.cbbx_aloha_wait.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 15)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = Global.ValdaVik.My.Resources.nd_aloha_wait_label
        '
        'cbx_aloha_rts
        '
        Me.cbx_aloha_rts.AutoSize = True
        Me.cbx_aloha_rts.Location = New System.Drawing.Point(4, 2)
        Me.cbx_aloha_rts.Name = "cbx_aloha_rts"
        Me.cbx_aloha_rts.Size = New System.Drawing.Size(74, 19)
        Me.cbx_aloha_rts.TabIndex = 0
        Me.cbx_aloha_rts.Text = Global.ValdaVik.My.Resources.nd_aloha_rts
        Me.cbx_aloha_rts.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 7.5!)
        Me.Label14.ForeColor = Global.ValdaVik.My.Resources.clr_warn
        Me.Label14.Location = New System.Drawing.Point(192, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 46)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = Global.ValdaVik.My.Resources.nd_aloha_wait_warn
        '
        'btn_aloha_port1
        '
        Me.btn_aloha_port1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_aloha_port1.Location = New System.Drawing.Point(242, 112)
        Me.btn_aloha_port1.Name = "btn_aloha_port1"
        Me.btn_aloha_port1.Size = New System.Drawing.Size(50, 24)
        Me.btn_aloha_port1.TabIndex = 8
        Me.btn_aloha_port1.Text = Global.ValdaVik.My.Resources.nd_port_button
        Me.btn_aloha_port1.UseVisualStyleBackColor = True
        '
        'lbl_aloha_port_no1
        '
        Me.lbl_aloha_port_no1.AutoSize = True
        Me.lbl_aloha_port_no1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_aloha_port_no1.ForeColor = Global.ValdaVik.My.Resources.clr_port_no
        Me.lbl_aloha_port_no1.Location = New System.Drawing.Point(156, 116)
        Me.lbl_aloha_port_no1.Name = "lbl_aloha_port_no1"
        Me.lbl_aloha_port_no1.Size = New System.Drawing.Size(86, 15)
        Me.lbl_aloha_port_no1.TabIndex = 7
        Me.lbl_aloha_port_no1.Text = Global.ValdaVik.My.Resources.nd_port_no
        '
        'pnl_second_adapter
        '
        Me.pnl_second_adapter.Controls.Add(Me.btn_aloha_port2)
        Me.pnl_second_adapter.Controls.Add(Me.lbl_aloha_port_no2)
        Me.pnl_second_adapter.Controls.Add(Me.lbl_aloha_warn2)
        Me.pnl_second_adapter.Controls.Add(Me.cbbx_aloha_name2)
        Me.pnl_second_adapter.Controls.Add(Me.Label13)
        Me.pnl_second_adapter.Controls.Add(Me.Label12)
        Me.pnl_second_adapter.Location = New System.Drawing.Point(0, 193)
        Me.pnl_second_adapter.Name = "pnl_second_adapter"
        Me.pnl_second_adapter.Size = New System.Drawing.Size(570, 58)
        Me.pnl_second_adapter.TabIndex = 9
        Me.pnl_second_adapter.Visible = False
        '
        'btn_aloha_port2
        '
        Me.btn_aloha_port2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_aloha_port2.Location = New System.Drawing.Point(242, 19)
        Me.btn_aloha_port2.Name = "btn_aloha_port2"
        Me.btn_aloha_port2.Size = New System.Drawing.Size(50, 24)
        Me.btn_aloha_port2.TabIndex = 8
        Me.btn_aloha_port2.Text = Global.ValdaVik.My.Resources.nd_port_button
        Me.btn_aloha_port2.UseVisualStyleBackColor = True
        '
        'lbl_aloha_port_no2
        '
        Me.lbl_aloha_port_no2.AutoSize = True
        Me.lbl_aloha_port_no2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_aloha_port_no2.ForeColor = Global.ValdaVik.My.Resources.clr_port_no
        Me.lbl_aloha_port_no2.Location = New System.Drawing.Point(156, 23)
        Me.lbl_aloha_port_no2.Name = "lbl_aloha_port_no2"
        Me.lbl_aloha_port_no2.Size = New System.Drawing.Size(86, 15)
        Me.lbl_aloha_port_no2.TabIndex = 7
        Me.lbl_aloha_port_no2.Text = Global.ValdaVik.My.Resources.nd_port_no
        '
        'cbbx_aloha_name2
        '
        Me.cbbx_aloha_name2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_aloha_name2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_aloha_name2.FormattingEnabled = True
        Me.cbbx_aloha_name2.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_aloha_name_1, Global.ValdaVik.My.Resources.nd_aloha_name_2, Global.ValdaVik.My.Resources.nd_aloha_name_3, Global.ValdaVik.My.Resources.nd_aloha_name_4, Global.ValdaVik.My.Resources.nd_aloha_name_5, Global.ValdaVik.My.Resources.nd_aloha_name_6})
        Me.cbbx_aloha_name2.Location = New System.Drawing.Point(0, 19)
        Me.cbbx_aloha_name2.Name = "cbbx_aloha_name2"
        Me.cbbx_aloha_name2.Size = New System.Drawing.Size(80, 23)
        Me.cbbx_aloha_name2.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(88, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 15)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = Global.ValdaVik.My.Resources.nd_port_label
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = Global.ValdaVik.My.Resources.nd_adapter_no_label
        '
        'lbl_aloha_warn1
        '
        Me.lbl_aloha_warn1.AutoSize = True
        Me.lbl_aloha_warn1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 7.5!)
        Me.lbl_aloha_warn1.ForeColor = Global.ValdaVik.My.Resources.clr_warn
        Me.lbl_aloha_warn1.Location = New System.Drawing.Point(88, 136)
        Me.lbl_aloha_warn1.Name = "lbl_aloha_warn1"
        Me.lbl_aloha_warn1.Size = New System.Drawing.Size(319, 13)
        Me.lbl_aloha_warn1.TabIndex = 3
        Me.lbl_aloha_warn1.Text = Global.ValdaVik.My.Resources.nd_aloha_warn1
        '
        'cbx_use_second_adapter
        '
        Me.cbx_use_second_adapter.AutoSize = True
        Me.cbx_use_second_adapter.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_use_second_adapter.Location = New System.Drawing.Point(3, 171)
        Me.cbx_use_second_adapter.Name = "cbx_use_second_adapter"
        Me.cbx_use_second_adapter.Size = New System.Drawing.Size(164, 19)
        Me.cbx_use_second_adapter.TabIndex = 6
        Me.cbx_use_second_adapter.Text = Global.ValdaVik.My.Resources.nd_use_second_adapter
        Me.cbx_use_second_adapter.UseVisualStyleBackColor = True
        '
        'cbbx_aloha_name1
        '
        Me.cbbx_aloha_name1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_aloha_name1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_aloha_name1.FormattingEnabled = True
        Me.cbbx_aloha_name1.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_aloha_name_1, Global.ValdaVik.My.Resources.nd_aloha_name_2, Global.ValdaVik.My.Resources.nd_aloha_name_3, Global.ValdaVik.My.Resources.nd_aloha_name_4, Global.ValdaVik.My.Resources.nd_aloha_name_5, Global.ValdaVik.My.Resources.nd_aloha_name_6})
        Me.cbbx_aloha_name1.Location = New System.Drawing.Point(0, 112)
        Me.cbbx_aloha_name1.Name = "cbbx_aloha_name1"
        Me.cbbx_aloha_name1.Size = New System.Drawing.Size(80, 23)
        Me.cbbx_aloha_name1.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 8.0!)
        Me.Label10.ForeColor = Global.ValdaVik.My.Resources.clr_note
        Me.Label10.Location = New System.Drawing.Point(0, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(203, 14)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = Global.ValdaVik.My.Resources.nd_aloha_note
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(88, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 15)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = Global.ValdaVik.My.Resources.nd_port_label
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = Global.ValdaVik.My.Resources.nd_adapter_no_label
        '
        'pnl_port
        '
        Me.pnl_port.BackColor = Global.ValdaVik.My.Resources.clr_frm
        Me.pnl_port.Controls.Add(Me.btn_port_no)
        Me.pnl_port.Controls.Add(Me.lbl_port_no1)
        Me.pnl_port.Controls.Add(Me.lbl_warn)
        Me.pnl_port.Controls.Add(Me.cbbx_analog_port_count)
        Me.pnl_port.Controls.Add(Me.Label5)
        Me.pnl_port.Controls.Add(Me.Label7)
        Me.pnl_port.Controls.Add(Me.Label8)
        Me.pnl_port.Location = New System.Drawing.Point(13, 29)
        Me.pnl_port.Name = "pnl_port"
        Me.pnl_port.Size = New System.Drawing.Size(348, 100)
        Me.pnl_port.TabIndex = 5
        '
        'btn_port_no
        '
        Me.btn_port_no.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_port_no.Location = New System.Drawing.Point(153, 61)
        Me.btn_port_no.Name = "btn_port_no"
        Me.btn_port_no.Size = New System.Drawing.Size(50, 24)
        Me.btn_port_no.TabIndex = 5
        Me.btn_port_no.Text = Global.ValdaVik.My.Resources.nd_port_button
        Me.btn_port_no.UseVisualStyleBackColor = True
        '
        'lbl_port_no1
        '
        Me.lbl_port_no1.AutoSize = True
        Me.lbl_port_no1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_port_no1.ForeColor = Global.ValdaVik.My.Resources.clr_port_no
        Me.lbl_port_no1.Location = New System.Drawing.Point(67, 66)
        Me.lbl_port_no1.Name = "lbl_port_no1"
        Me.lbl_port_no1.Size = New System.Drawing.Size(86, 15)
        Me.lbl_port_no1.TabIndex = 3
        Me.lbl_port_no1.Text = Global.ValdaVik.My.Resources.nd_port_no
        '
        'lbl_warn
        '
        Me.lbl_warn.AutoSize = True
        Me.lbl_warn.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 7.5!)
        Me.lbl_warn.ForeColor = Global.ValdaVik.My.Resources.clr_warn
        Me.lbl_warn.Location = New System.Drawing.Point(0, 85)
        Me.lbl_warn.Name = "lbl_warn"
        Me.lbl_warn.Size = New System.Drawing.Size(303, 13)
        Me.lbl_warn.TabIndex = 7
        Me.lbl_warn.Text = Global.ValdaVik.My.Resources.nd_port_warn
        '
        'cbbx_analog_port_count
        '
        Me.cbbx_analog_port_count.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_analog_port_count.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_analog_port_count.FormattingEnabled = True
        Me.cbbx_analog_port_count.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.nd_analog_port_count_1, Global.ValdaVik.My.Resources.nd_analog_port_count_2})
        Me.cbbx_analog_port_count.Location = New System.Drawing.Point(204, 17)
        Me.cbbx_analog_port_count.Name = "cbbx_analog_port_count"
        Me.cbbx_analog_port_count.Size = New System.Drawing.Size(80, 23)
        Me.cbbx_analog_port_count.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(186, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 1)
        Me.Label5.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(201, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = Global.ValdaVik.My.Resources.nd_analog_port_count_label
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = Global.ValdaVik.My.Resources.nd_port_label
        '
        'pnl_nd
        '
        Me.pnl_nd.Controls.Add(Me.GroupBox5)
        Me.pnl_nd.Controls.Add(Me.GroupBox4)
        Me.pnl_nd.Location = New System.Drawing.Point(0, 465)
        Me.pnl_nd.Name = "pnl_nd"
        Me.pnl_nd.Size = New System.Drawing.Size(834, 372)
        Me.pnl_nd.TabIndex = 1
        Me.pnl_nd.Visible = False
        '
        'btn_devmgmt
        '
        Me.btn_devmgmt.Location = New System.Drawing.Point(776, 29)
        Me.btn_devmgmt.Name = "btn_devmgmt"
        Me.btn_devmgmt.Size = New System.Drawing.Size(113, 25)
        Me.btn_devmgmt.TabIndex = 6
        Me.btn_devmgmt.TabStop = False
        Me.btn_devmgmt.Text = Global.ValdaVik.My.Resources.nd_devmgmt
        Me.btn_devmgmt.UseVisualStyleBackColor = True
        Me.btn_devmgmt.Visible = False
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(268, 30)
        Me.Label17.TabIndex = 1000
        Me.Label17.Text = Global.ValdaVik.My.Resources.nd_adapter_setting_note
        '
        'btn_ud_utility
        '
        Me.btn_ud_utility.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btn_ud_utility.Location = New System.Drawing.Point(334, 19)
        Me.btn_ud_utility.Name = "btn_ud_utility"
        Me.btn_ud_utility.Size = New System.Drawing.Size(65, 25)
        Me.btn_ud_utility.TabIndex = 1001
        Me.btn_ud_utility.Text = Global.ValdaVik.My.Resources.nd_ud_utility
        Me.btn_ud_utility.UseVisualStyleBackColor = True
        '
        'gbx_adapter_setting
        '
        Me.gbx_adapter_setting.Controls.Add(Me.Label20)
        Me.gbx_adapter_setting.Controls.Add(Me.Label19)
        Me.gbx_adapter_setting.Controls.Add(Me.btn_ud_utility)
        Me.gbx_adapter_setting.Controls.Add(Me.Label17)
        Me.gbx_adapter_setting.Location = New System.Drawing.Point(16, 200)
        Me.gbx_adapter_setting.Name = "gbx_adapter_setting"
        Me.gbx_adapter_setting.Size = New System.Drawing.Size(409, 95)
        Me.gbx_adapter_setting.TabIndex = 3
        Me.gbx_adapter_setting.TabStop = False
        Me.gbx_adapter_setting.Text = Global.ValdaVik.My.Resources.nd_adapter_setting_caption
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(318, 33)
        Me.Label20.TabIndex = 1002
        Me.Label20.Text = Global.ValdaVik.My.Resources.nd_adapter_setting_label
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(244, 15)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = Global.ValdaVik.My.Resources.nd_adapter_setting_title
        '
        'pnl_nd_setting
        '
        Me.pnl_nd_setting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_nd_setting.Controls.Add(Me.gbx_UDP)
        Me.pnl_nd_setting.Controls.Add(Me.gbx_adapter_setting)
        Me.pnl_nd_setting.Controls.Add(Me.GroupBox2)
        Me.pnl_nd_setting.Controls.Add(Me.GroupBox3)
        Me.pnl_nd_setting.Location = New System.Drawing.Point(0, 73)
        Me.pnl_nd_setting.Name = "pnl_nd_setting"
        Me.pnl_nd_setting.Size = New System.Drawing.Size(714, 310)
        Me.pnl_nd_setting.TabIndex = 1
        '
        'gbx_UDP
        '
        Me.gbx_UDP.Controls.Add(Me.Label21)
        Me.gbx_UDP.Controls.Add(Me.Label26)
        Me.gbx_UDP.Controls.Add(Me.pnl_UDP)
        Me.gbx_UDP.Controls.Add(Me.Panel2)
        Me.gbx_UDP.Controls.Add(Me.Label24)
        Me.gbx_UDP.Controls.Add(Me.Label23)
        Me.gbx_UDP.Location = New System.Drawing.Point(233, 14)
        Me.gbx_UDP.Name = "gbx_UDP"
        Me.gbx_UDP.Size = New System.Drawing.Size(456, 160)
        Me.gbx_UDP.TabIndex = 2
        Me.gbx_UDP.TabStop = False
        Me.gbx_UDP.Text = Global.ValdaVik.My.Resources.nd_udp_caption
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 15)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = Global.ValdaVik.My.Resources.nd_udp_caption
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(117, -1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 15)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = Global.ValdaVik.My.Resources.nd_udp_subtitle
        '
        'pnl_UDP
        '
        Me.pnl_UDP.Controls.Add(Me.pnl_UDP_port_no)
        Me.pnl_UDP.Controls.Add(Me.cbx_UDP_port_no)
        Me.pnl_UDP.Location = New System.Drawing.Point(7, 110)
        Me.pnl_UDP.Name = "pnl_UDP"
        Me.pnl_UDP.Size = New System.Drawing.Size(440, 40)
        Me.pnl_UDP.TabIndex = 1
        '
        'pnl_UDP_port_no
        '
        Me.pnl_UDP_port_no.Controls.Add(Me.tbx_UDP_port_no)
        Me.pnl_UDP_port_no.Controls.Add(Me.Label22)
        Me.pnl_UDP_port_no.Controls.Add(Me.Label25)
        Me.pnl_UDP_port_no.Enabled = False
        Me.pnl_UDP_port_no.Location = New System.Drawing.Point(139, 7)
        Me.pnl_UDP_port_no.Name = "pnl_UDP_port_no"
        Me.pnl_UDP_port_no.Size = New System.Drawing.Size(240, 29)
        Me.pnl_UDP_port_no.TabIndex = 1
        '
        'tbx_UDP_port_no
        '
        Me.tbx_UDP_port_no.Location = New System.Drawing.Point(80, 3)
        Me.tbx_UDP_port_no.MaxLength = 5
        Me.tbx_UDP_port_no.Name = "tbx_UDP_port_no"
        Me.tbx_UDP_port_no.Size = New System.Drawing.Size(42, 23)
        Me.tbx_UDP_port_no.TabIndex = 10
        Me.tbx_UDP_port_no.Text = Global.ValdaVik.My.Resources.nd_udp_port_no_default
        Me.tbx_UDP_port_no.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(11, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 15)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = Global.ValdaVik.My.Resources.nd_port_label
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 8.0!)
        Me.Label25.Location = New System.Drawing.Point(121, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 14)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = Global.ValdaVik.My.Resources.nd_udp_port_range
        '
        'cbx_UDP_port_no
        '
        Me.cbx_UDP_port_no.AutoSize = True
        Me.cbx_UDP_port_no.Location = New System.Drawing.Point(11, 12)
        Me.cbx_UDP_port_no.Name = "cbx_UDP_port_no"
        Me.cbx_UDP_port_no.Size = New System.Drawing.Size(130, 19)
        Me.cbx_UDP_port_no.TabIndex = 0
        Me.cbx_UDP_port_no.Text = Global.ValdaVik.My.Resources.nd_udp_port_no
        Me.cbx_UDP_port_no.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rbtn_UDP_not_send)
        Me.Panel2.Controls.Add(Me.rbtn_UDP_send)
        Me.Panel2.Location = New System.Drawing.Point(175, 75)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 28)
        Me.Panel2.TabIndex = 0
        '
        'rbtn_UDP_not_send
        '
        Me.rbtn_UDP_not_send.AutoSize = True
        Me.rbtn_UDP_not_send.Location = New System.Drawing.Point(85, 3)
        Me.rbtn_UDP_not_send.Name = "rbtn_UDP_not_send"
        Me.rbtn_UDP_not_send.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_UDP_not_send.TabIndex = 4
        Me.rbtn_UDP_not_send.TabStop = True
        Me.rbtn_UDP_not_send.Text = Global.ValdaVik.My.Resources.nd_udp_not_send
        Me.rbtn_UDP_not_send.UseVisualStyleBackColor = True
        '
        'rbtn_UDP_send
        '
        Me.rbtn_UDP_send.AutoSize = True
        Me.rbtn_UDP_send.Location = New System.Drawing.Point(10, 3)
        Me.rbtn_UDP_send.Name = "rbtn_UDP_send"
        Me.rbtn_UDP_send.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_UDP_send.TabIndex = 3
        Me.rbtn_UDP_send.TabStop = True
        Me.rbtn_UDP_send.Text = Global.ValdaVik.My.Resources.nd_udp_send
        Me.rbtn_UDP_send.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(426, 30)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = Global.ValdaVik.My.Resources.nd_udp_description
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 82)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(154, 15)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = Global.ValdaVik.My.Resources.nd_udp_send_label
        '
        'FormNumberDisplay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = Global.ValdaVik.My.Resources.clr_frm
        Me.ClientSize = New System.Drawing.Size(714, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_devmgmt)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_nd)
        Me.Controls.Add(Me.pnl_nd_setting)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.FormFont, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormNumberDisplay"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.FormNumberDisplayText
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnl_aloha_port.ResumeLayout(False)
        Me.pnl_aloha_port.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnl_aloha_wait.ResumeLayout(False)
        Me.pnl_aloha_wait.PerformLayout()
        Me.pnl_second_adapter.ResumeLayout(False)
        Me.pnl_second_adapter.PerformLayout()
        Me.pnl_port.ResumeLayout(False)
        Me.pnl_port.PerformLayout()
        Me.pnl_nd.ResumeLayout(False)
        Me.gbx_adapter_setting.ResumeLayout(False)
        Me.gbx_adapter_setting.PerformLayout()
        Me.pnl_nd_setting.ResumeLayout(False)
        Me.gbx_UDP.ResumeLayout(False)
        Me.gbx_UDP.PerformLayout()
        Me.pnl_UDP.ResumeLayout(False)
        Me.pnl_UDP.PerformLayout()
        Me.pnl_UDP_port_no.ResumeLayout(False)
        Me.pnl_UDP_port_no.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
