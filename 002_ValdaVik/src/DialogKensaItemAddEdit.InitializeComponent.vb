Partial Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.tbx_unit = New System.Windows.Forms.TextBox()
        Me.tbx_code = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbx_eval_low = New System.Windows.Forms.TextBox()
        Me.tbx_eval_nrml = New System.Windows.Forms.TextBox()
        Me.tbx_eval_high = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_kensa_item_select = New System.Windows.Forms.Button()
        Me.gbx_typical = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl_user1 = New System.Windows.Forms.Panel()
        Me.tbx_user1_high = New System.Windows.Forms.TextBox()
        Me.tbx_user1_low = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_user1 = New System.Windows.Forms.Label()
        Me.pnl_user2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbx_user2_low = New System.Windows.Forms.TextBox()
        Me.tbx_user2_high = New System.Windows.Forms.TextBox()
        Me.lbl_user2 = New System.Windows.Forms.Label()
        Me.pnl_user3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbx_user3_low = New System.Windows.Forms.TextBox()
        Me.tbx_user3_high = New System.Windows.Forms.TextBox()
        Me.lbl_user3 = New System.Windows.Forms.Label()
        Me.pnl_user4 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.tbx_user4_low = New System.Windows.Forms.TextBox()
        Me.tbx_user4_high = New System.Windows.Forms.TextBox()
        Me.lbl_user4 = New System.Windows.Forms.Label()
        Me.tbx_cat_g_high = New System.Windows.Forms.TextBox()
        Me.tbx_dog_g_high = New System.Windows.Forms.TextBox()
        Me.tbx_cat_g_low = New System.Windows.Forms.TextBox()
        Me.tbx_dog_g_low = New System.Windows.Forms.TextBox()
        Me.tbx_cat_a_high = New System.Windows.Forms.TextBox()
        Me.tbx_dog_a_high = New System.Windows.Forms.TextBox()
        Me.tbx_cat_a_low = New System.Windows.Forms.TextBox()
        Me.tbx_dog_a_low = New System.Windows.Forms.TextBox()
        Me.tbx_cat_k_high = New System.Windows.Forms.TextBox()
        Me.tbx_dog_p_high = New System.Windows.Forms.TextBox()
        Me.tbx_cat_k_low = New System.Windows.Forms.TextBox()
        Me.tbx_dog_p_low = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_dog_p_tilde = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbbx_category = New System.Windows.Forms.ComboBox()
        Me.link_code_moveweb = New System.Windows.Forms.LinkLabel()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbx_typical.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnl_user1.SuspendLayout()
        Me.pnl_user2.SuspendLayout()
        Me.pnl_user3.SuspendLayout()
        Me.pnl_user4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 392)
        Me.pnl_btns.Name = W.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(744, 50)
        Me.pnl_btns.TabIndex = 6
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(CStr(W.ap.bdz), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(546, 11)
        Me.btn_ok.Name = W.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = W.ap.bdm
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CStr(W.ap.bdz), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(643, 11)
        Me.btn_cancel.Name = W.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = W.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 17)
        Me.Label1.Name = W.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = W.ap.cby
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 49)
        Me.Label2.Name = W.ap.bee
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = W.ap.bpt
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 81)
        Me.Label3.Name = W.ap.bec
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = W.ap.gfe
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(CStr(W.ap.bdg), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 107)
        Me.Label4.Name = W.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(29, 14)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = W.ap.izg
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(CStr(W.ap.bdg), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 120)
        Me.Label5.Name = W.ap.bka
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = W.ap.izh
        '
        'tbx_name
        '
        Me.tbx_name.Location = New System.Drawing.Point(86, 13)
        Me.tbx_name.MaxLength = 40
        Me.tbx_name.Name = W.ap.beg
        Me.tbx_name.Size = New System.Drawing.Size(290, 23)
        Me.tbx_name.TabIndex = 0
        '
        'tbx_unit
        '
        Me.tbx_unit.Location = New System.Drawing.Point(86, 77)
        Me.tbx_unit.MaxLength = 10
        Me.tbx_unit.Name = W.ap.izi
        Me.tbx_unit.Size = New System.Drawing.Size(90, 23)
        Me.tbx_unit.TabIndex = 2
        '
        'tbx_code
        '
        Me.tbx_code.Location = New System.Drawing.Point(86, 109)
        Me.tbx_code.MaxLength = 12
        Me.tbx_code.Name = W.ap.geu
        Me.tbx_code.Size = New System.Drawing.Size(90, 23)
        Me.tbx_code.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbx_eval_low)
        Me.GroupBox1.Controls.Add(Me.tbx_eval_nrml)
        Me.GroupBox1.Controls.Add(Me.tbx_eval_high)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 155)
        Me.GroupBox1.Name = W.ap.bde
        Me.GroupBox1.Size = New System.Drawing.Size(454, 122)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = W.ap.ccv
        '
        'tbx_eval_low
        '
        Me.tbx_eval_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_eval_low.Location = New System.Drawing.Point(92, 84)
        Me.tbx_eval_low.MaxLength = 48
        Me.tbx_eval_low.Name = W.ap.izj
        Me.tbx_eval_low.Size = New System.Drawing.Size(346, 23)
        Me.tbx_eval_low.TabIndex = 2
        '
        'tbx_eval_nrml
        '
        Me.tbx_eval_nrml.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_eval_nrml.Location = New System.Drawing.Point(92, 53)
        Me.tbx_eval_nrml.MaxLength = 48
        Me.tbx_eval_nrml.Name = W.ap.izk
        Me.tbx_eval_nrml.Size = New System.Drawing.Size(346, 23)
        Me.tbx_eval_nrml.TabIndex = 1
        '
        'tbx_eval_high
        '
        Me.tbx_eval_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_eval_high.Location = New System.Drawing.Point(92, 23)
        Me.tbx_eval_high.MaxLength = 48
        Me.tbx_eval_high.Name = W.ap.izl
        Me.tbx_eval_high.Size = New System.Drawing.Size(346, 23)
        Me.tbx_eval_high.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 88)
        Me.Label8.Name = W.ap.bjf
        Me.Label8.Size = New System.Drawing.Size(77, 15)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = W.ap.izm
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 57)
        Me.Label7.Name = W.ap.bjl
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = W.ap.izn
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 27)
        Me.Label6.Name = W.ap.bjr
        Me.Label6.Size = New System.Drawing.Size(77, 15)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = W.ap.izo
        '
        'btn_kensa_item_select
        '
        Me.btn_kensa_item_select.Image = Global.ValdaVik.My.Resources.Resources.icon_loupe
        Me.btn_kensa_item_select.Location = New System.Drawing.Point(378, 13)
        Me.btn_kensa_item_select.Name = W.ap.izp
        Me.btn_kensa_item_select.Size = New System.Drawing.Size(24, 23)
        Me.btn_kensa_item_select.TabIndex = 47
        Me.btn_kensa_item_select.TabStop = False
        Me.btn_kensa_item_select.UseVisualStyleBackColor = True
        '
        'gbx_typical
        '
        Me.gbx_typical.Controls.Add(Me.FlowLayoutPanel1)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_g_high)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_g_high)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_g_low)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_g_low)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_a_high)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_a_high)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_a_low)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_a_low)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_k_high)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_p_high)
        Me.gbx_typical.Controls.Add(Me.tbx_cat_k_low)
        Me.gbx_typical.Controls.Add(Me.tbx_dog_p_low)
        Me.gbx_typical.Controls.Add(Me.Label9)
        Me.gbx_typical.Controls.Add(Me.Label10)
        Me.gbx_typical.Controls.Add(Me.Label11)
        Me.gbx_typical.Controls.Add(Me.Label12)
        Me.gbx_typical.Controls.Add(Me.Label14)
        Me.gbx_typical.Controls.Add(Me.Label35)
        Me.gbx_typical.Controls.Add(Me.Label25)
        Me.gbx_typical.Controls.Add(Me.Label19)
        Me.gbx_typical.Controls.Add(Me.Label24)
        Me.gbx_typical.Controls.Add(Me.Label23)
        Me.gbx_typical.Controls.Add(Me.Label22)
        Me.gbx_typical.Controls.Add(Me.Label31)
        Me.gbx_typical.Controls.Add(Me.Label21)
        Me.gbx_typical.Controls.Add(Me.Label34)
        Me.gbx_typical.Controls.Add(Me.Label30)
        Me.gbx_typical.Controls.Add(Me.Label20)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_p_tilde)
        Me.gbx_typical.Controls.Add(Me.Label28)
        Me.gbx_typical.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_typical.Location = New System.Drawing.Point(486, 13)
        Me.gbx_typical.Name = W.ap.cus
        Me.gbx_typical.Size = New System.Drawing.Size(240, 360)
        Me.gbx_typical.TabIndex = 5
        Me.gbx_typical.TabStop = False
        Me.gbx_typical.Text = W.ap.cut
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_user1)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_user2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_user3)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_user4)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(14, 247)
        Me.FlowLayoutPanel1.Name = W.ap.gvt
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(215, 100)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'pnl_user1
        '
        Me.pnl_user1.Controls.Add(Me.tbx_user1_high)
        Me.pnl_user1.Controls.Add(Me.tbx_user1_low)
        Me.pnl_user1.Controls.Add(Me.Label13)
        Me.pnl_user1.Controls.Add(Me.lbl_user1)
        Me.pnl_user1.Location = New System.Drawing.Point(0, 0)
        Me.pnl_user1.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_user1.Name = W.ap.izq
        Me.pnl_user1.Size = New System.Drawing.Size(215, 25)
        Me.pnl_user1.TabIndex = 0
        '
        'tbx_user1_high
        '
        Me.tbx_user1_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user1_high.Location = New System.Drawing.Point(150, 0)
        Me.tbx_user1_high.MaxLength = 6
        Me.tbx_user1_high.Name = W.ap.izr
        Me.tbx_user1_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user1_high.TabIndex = 13
        Me.tbx_user1_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_user1_low
        '
        Me.tbx_user1_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user1_low.Location = New System.Drawing.Point(75, 0)
        Me.tbx_user1_low.MaxLength = 6
        Me.tbx_user1_low.Name = W.ap.izs
        Me.tbx_user1_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user1_low.TabIndex = 12
        Me.tbx_user1_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(128, 4)
        Me.Label13.Name = W.ap.byv
        Me.Label13.Size = New System.Drawing.Size(19, 15)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = W.ap.blv
        '
        'lbl_user1
        '
        Me.lbl_user1.AutoSize = True
        Me.lbl_user1.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_user1.Location = New System.Drawing.Point(0, 4)
        Me.lbl_user1.Name = W.ap.izt
        Me.lbl_user1.Size = New System.Drawing.Size(26, 15)
        Me.lbl_user1.TabIndex = 52
        Me.lbl_user1.Text = W.ap.izu
        '
        'pnl_user2
        '
        Me.pnl_user2.Controls.Add(Me.Label16)
        Me.pnl_user2.Controls.Add(Me.tbx_user2_low)
        Me.pnl_user2.Controls.Add(Me.tbx_user2_high)
        Me.pnl_user2.Controls.Add(Me.lbl_user2)
        Me.pnl_user2.Location = New System.Drawing.Point(0, 25)
        Me.pnl_user2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_user2.Name = W.ap.izv
        Me.pnl_user2.Size = New System.Drawing.Size(215, 25)
        Me.pnl_user2.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(128, 4)
        Me.Label16.Name = W.ap.byp
        Me.Label16.Size = New System.Drawing.Size(19, 15)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = W.ap.blv
        '
        'tbx_user2_low
        '
        Me.tbx_user2_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user2_low.Location = New System.Drawing.Point(75, 0)
        Me.tbx_user2_low.MaxLength = 6
        Me.tbx_user2_low.Name = W.ap.izw
        Me.tbx_user2_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user2_low.TabIndex = 14
        Me.tbx_user2_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_user2_high
        '
        Me.tbx_user2_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user2_high.Location = New System.Drawing.Point(150, 0)
        Me.tbx_user2_high.MaxLength = 6
        Me.tbx_user2_high.Name = W.ap.izx
        Me.tbx_user2_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user2_high.TabIndex = 15
        Me.tbx_user2_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_user2
        '
        Me.lbl_user2.AutoSize = True
        Me.lbl_user2.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_user2.Location = New System.Drawing.Point(0, 4)
        Me.lbl_user2.Name = W.ap.izy
        Me.lbl_user2.Size = New System.Drawing.Size(26, 15)
        Me.lbl_user2.TabIndex = 52
        Me.lbl_user2.Text = W.ap.izz
        '
        'pnl_user3
        '
        Me.pnl_user3.Controls.Add(Me.Label17)
        Me.pnl_user3.Controls.Add(Me.tbx_user3_low)
        Me.pnl_user3.Controls.Add(Me.tbx_user3_high)
        Me.pnl_user3.Controls.Add(Me.lbl_user3)
        Me.pnl_user3.Location = New System.Drawing.Point(0, 50)
        Me.pnl_user3.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_user3.Name = W.ap.jaa
        Me.pnl_user3.Size = New System.Drawing.Size(215, 25)
        Me.pnl_user3.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(128, 4)
        Me.Label17.Name = W.ap.bzo
        Me.Label17.Size = New System.Drawing.Size(19, 15)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = W.ap.blv
        '
        'tbx_user3_low
        '
        Me.tbx_user3_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user3_low.Location = New System.Drawing.Point(75, 0)
        Me.tbx_user3_low.MaxLength = 6
        Me.tbx_user3_low.Name = W.ap.jab
        Me.tbx_user3_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user3_low.TabIndex = 16
        Me.tbx_user3_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_user3_high
        '
        Me.tbx_user3_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user3_high.Location = New System.Drawing.Point(150, 0)
        Me.tbx_user3_high.MaxLength = 6
        Me.tbx_user3_high.Name = W.ap.jac
        Me.tbx_user3_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user3_high.TabIndex = 17
        Me.tbx_user3_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_user3
        '
        Me.lbl_user3.AutoSize = True
        Me.lbl_user3.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_user3.Location = New System.Drawing.Point(0, 4)
        Me.lbl_user3.Name = W.ap.jad
        Me.lbl_user3.Size = New System.Drawing.Size(26, 15)
        Me.lbl_user3.TabIndex = 52
        Me.lbl_user3.Text = W.ap.jae
        '
        'pnl_user4
        '
        Me.pnl_user4.Controls.Add(Me.Label32)
        Me.pnl_user4.Controls.Add(Me.tbx_user4_low)
        Me.pnl_user4.Controls.Add(Me.tbx_user4_high)
        Me.pnl_user4.Controls.Add(Me.lbl_user4)
        Me.pnl_user4.Location = New System.Drawing.Point(0, 75)
        Me.pnl_user4.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_user4.Name = W.ap.jaf
        Me.pnl_user4.Size = New System.Drawing.Size(215, 25)
        Me.pnl_user4.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(128, 4)
        Me.Label32.Name = W.ap.dnz
        Me.Label32.Size = New System.Drawing.Size(19, 15)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = W.ap.blv
        '
        'tbx_user4_low
        '
        Me.tbx_user4_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user4_low.Location = New System.Drawing.Point(75, 0)
        Me.tbx_user4_low.MaxLength = 6
        Me.tbx_user4_low.Name = W.ap.jag
        Me.tbx_user4_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user4_low.TabIndex = 18
        Me.tbx_user4_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_user4_high
        '
        Me.tbx_user4_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_user4_high.Location = New System.Drawing.Point(150, 0)
        Me.tbx_user4_high.MaxLength = 6
        Me.tbx_user4_high.Name = W.ap.jah
        Me.tbx_user4_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_user4_high.TabIndex = 19
        Me.tbx_user4_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_user4
        '
        Me.lbl_user4.AutoSize = True
        Me.lbl_user4.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_user4.Location = New System.Drawing.Point(0, 4)
        Me.lbl_user4.Name = W.ap.jai
        Me.lbl_user4.Size = New System.Drawing.Size(26, 15)
        Me.lbl_user4.TabIndex = 52
        Me.lbl_user4.Text = W.ap.jaj
        '
        'tbx_cat_g_high
        '
        Me.tbx_cat_g_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_g_high.Location = New System.Drawing.Point(164, 194)
        Me.tbx_cat_g_high.MaxLength = 6
        Me.tbx_cat_g_high.Name = W.ap.jak
        Me.tbx_cat_g_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_g_high.TabIndex = 11
        Me.tbx_cat_g_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_g_high
        '
        Me.tbx_dog_g_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_g_high.Location = New System.Drawing.Point(164, 91)
        Me.tbx_dog_g_high.MaxLength = 6
        Me.tbx_dog_g_high.Name = W.ap.jal
        Me.tbx_dog_g_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_g_high.TabIndex = 5
        Me.tbx_dog_g_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_cat_g_low
        '
        Me.tbx_cat_g_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_g_low.Location = New System.Drawing.Point(89, 194)
        Me.tbx_cat_g_low.MaxLength = 6
        Me.tbx_cat_g_low.Name = W.ap.jam
        Me.tbx_cat_g_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_g_low.TabIndex = 10
        Me.tbx_cat_g_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_g_low
        '
        Me.tbx_dog_g_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_g_low.Location = New System.Drawing.Point(89, 91)
        Me.tbx_dog_g_low.MaxLength = 6
        Me.tbx_dog_g_low.Name = W.ap.jan
        Me.tbx_dog_g_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_g_low.TabIndex = 4
        Me.tbx_dog_g_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_cat_a_high
        '
        Me.tbx_cat_a_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_a_high.Location = New System.Drawing.Point(164, 169)
        Me.tbx_cat_a_high.MaxLength = 6
        Me.tbx_cat_a_high.Name = W.ap.jao
        Me.tbx_cat_a_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_a_high.TabIndex = 9
        Me.tbx_cat_a_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_a_high
        '
        Me.tbx_dog_a_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_a_high.Location = New System.Drawing.Point(164, 66)
        Me.tbx_dog_a_high.MaxLength = 6
        Me.tbx_dog_a_high.Name = W.ap.jap
        Me.tbx_dog_a_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_a_high.TabIndex = 3
        Me.tbx_dog_a_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_cat_a_low
        '
        Me.tbx_cat_a_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_a_low.Location = New System.Drawing.Point(89, 169)
        Me.tbx_cat_a_low.MaxLength = 6
        Me.tbx_cat_a_low.Name = W.ap.jaq
        Me.tbx_cat_a_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_a_low.TabIndex = 8
        Me.tbx_cat_a_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_a_low
        '
        Me.tbx_dog_a_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_a_low.Location = New System.Drawing.Point(89, 66)
        Me.tbx_dog_a_low.MaxLength = 6
        Me.tbx_dog_a_low.Name = W.ap.jar
        Me.tbx_dog_a_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_a_low.TabIndex = 2
        Me.tbx_dog_a_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_cat_k_high
        '
        Me.tbx_cat_k_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_k_high.Location = New System.Drawing.Point(164, 144)
        Me.tbx_cat_k_high.MaxLength = 6
        Me.tbx_cat_k_high.Name = W.ap.jas
        Me.tbx_cat_k_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_k_high.TabIndex = 7
        Me.tbx_cat_k_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_p_high
        '
        Me.tbx_dog_p_high.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_p_high.Location = New System.Drawing.Point(164, 41)
        Me.tbx_dog_p_high.MaxLength = 6
        Me.tbx_dog_p_high.Name = W.ap.jat
        Me.tbx_dog_p_high.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_p_high.TabIndex = 1
        Me.tbx_dog_p_high.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_cat_k_low
        '
        Me.tbx_cat_k_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_cat_k_low.Location = New System.Drawing.Point(89, 144)
        Me.tbx_cat_k_low.MaxLength = 6
        Me.tbx_cat_k_low.Name = W.ap.jau
        Me.tbx_cat_k_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_cat_k_low.TabIndex = 6
        Me.tbx_cat_k_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_dog_p_low
        '
        Me.tbx_dog_p_low.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_dog_p_low.Location = New System.Drawing.Point(89, 41)
        Me.tbx_dog_p_low.MaxLength = 6
        Me.tbx_dog_p_low.Name = W.ap.jav
        Me.tbx_dog_p_low.Size = New System.Drawing.Size(50, 23)
        Me.tbx_dog_p_low.TabIndex = 0
        Me.tbx_dog_p_low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 198)
        Me.Label9.Name = W.ap.bjh
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = W.ap.cvt
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 173)
        Me.Label10.Name = W.ap.bkc
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = W.ap.cvu
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 95)
        Me.Label11.Name = W.ap.bke
        Me.Label11.Size = New System.Drawing.Size(69, 15)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = W.ap.cvv
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 148)
        Me.Label12.Name = W.ap.bly
        Me.Label12.Size = New System.Drawing.Size(47, 15)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = W.ap.cvw
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(14, 70)
        Me.Label14.Name = W.ap.bym
        Me.Label14.Size = New System.Drawing.Size(49, 15)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = W.ap.cvx
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(174, 229)
        Me.Label35.Name = W.ap.dpr
        Me.Label35.Size = New System.Drawing.Size(31, 15)
        Me.Label35.TabIndex = 52
        Me.Label35.Text = W.ap.cvz
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(174, 126)
        Me.Label25.Name = W.ap.cwe
        Me.Label25.Size = New System.Drawing.Size(31, 15)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = W.ap.cvz
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 45)
        Me.Label19.Name = W.ap.bzr
        Me.Label19.Size = New System.Drawing.Size(54, 15)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = W.ap.cvy
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(142, 198)
        Me.Label24.Name = W.ap.dnn
        Me.Label24.Size = New System.Drawing.Size(19, 15)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = W.ap.blv
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(174, 23)
        Me.Label23.Name = W.ap.dsa
        Me.Label23.Size = New System.Drawing.Size(31, 15)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = W.ap.cvz
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(142, 173)
        Me.Label22.Name = W.ap.dsc
        Me.Label22.Size = New System.Drawing.Size(19, 15)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = W.ap.blv
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(142, 95)
        Me.Label31.Name = W.ap.don
        Me.Label31.Size = New System.Drawing.Size(19, 15)
        Me.Label31.TabIndex = 52
        Me.Label31.Text = W.ap.blv
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(142, 148)
        Me.Label21.Name = W.ap.cwf
        Me.Label21.Size = New System.Drawing.Size(19, 15)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = W.ap.blv
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(99, 229)
        Me.Label34.Name = W.ap.doc
        Me.Label34.Size = New System.Drawing.Size(31, 15)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = W.ap.cwa
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(142, 70)
        Me.Label30.Name = W.ap.dop
        Me.Label30.Size = New System.Drawing.Size(19, 15)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = W.ap.blv
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(99, 126)
        Me.Label20.Name = W.ap.cwc
        Me.Label20.Size = New System.Drawing.Size(31, 15)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = W.ap.cwa
        '
        'lbl_dog_p_tilde
        '
        Me.lbl_dog_p_tilde.AutoSize = True
        Me.lbl_dog_p_tilde.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_dog_p_tilde.Location = New System.Drawing.Point(142, 45)
        Me.lbl_dog_p_tilde.Name = W.ap.cwg
        Me.lbl_dog_p_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_dog_p_tilde.TabIndex = 52
        Me.lbl_dog_p_tilde.Text = W.ap.blv
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(99, 23)
        Me.Label28.Name = W.ap.cwb
        Me.Label28.Size = New System.Drawing.Size(31, 15)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = W.ap.cwa
        '
        'cbbx_category
        '
        Me.cbbx_category.FormattingEnabled = True
        Me.cbbx_category.Items.AddRange(New Object() {W.ap.gfs, W.ap.edh, W.ap.jaw, W.ap.edo, W.ap.eec})
        Me.cbbx_category.Location = New System.Drawing.Point(86, 45)
        Me.cbbx_category.MaxLength = 20
        Me.cbbx_category.Name = W.ap.jax
        Me.cbbx_category.Size = New System.Drawing.Size(165, 23)
        Me.cbbx_category.TabIndex = 1
        '
        'link_code_moveweb
        '
        Me.link_code_moveweb.AutoSize = True
        Me.link_code_moveweb.ForeColor = System.Drawing.Color.Blue
        Me.link_code_moveweb.Location = New System.Drawing.Point(179, 114)
        Me.link_code_moveweb.Name = W.ap.jay
        Me.link_code_moveweb.Size = New System.Drawing.Size(109, 15)
        Me.link_code_moveweb.TabIndex = 49
        Me.link_code_moveweb.TabStop = True
        Me.link_code_moveweb.Text = W.ap.jaz
        Me.link_code_moveweb.UseCompatibleTextRendering = False
        '
        'DialogKensaItemAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(744, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.link_code_moveweb)
        Me.Controls.Add(Me.cbbx_category)
        Me.Controls.Add(Me.gbx_typical)
        Me.Controls.Add(Me.btn_kensa_item_select)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbx_code)
        Me.Controls.Add(Me.tbx_unit)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(CStr(W.ap.bdg), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.jba
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.izf
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbx_typical.ResumeLayout(False)
        Me.gbx_typical.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnl_user1.ResumeLayout(False)
        Me.pnl_user1.PerformLayout()
        Me.pnl_user2.ResumeLayout(False)
        Me.pnl_user2.PerformLayout()
        Me.pnl_user3.ResumeLayout(False)
        Me.pnl_user3.PerformLayout()
        Me.pnl_user4.ResumeLayout(False)
        Me.pnl_user4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
