Partial Class FormKensaItems
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKensaItems))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.lbl_info = New System.Windows.Forms.Label()
        Me.btn_commit = New System.Windows.Forms.Button()
        Me.btn_save_temp = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_kensa_items = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_del_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.gbx_typical = New System.Windows.Forms.GroupBox()
        Me.pnl_typical_user4 = New System.Windows.Forms.Panel()
        Me.lbl_user4_high = New System.Windows.Forms.Label()
        Me.lbl_user4_tilde = New System.Windows.Forms.Label()
        Me.lbl_user4_low = New System.Windows.Forms.Label()
        Me.lbl_typical_user4 = New System.Windows.Forms.Label()
        Me.pnl_typical_user3 = New System.Windows.Forms.Panel()
        Me.lbl_user3_high = New System.Windows.Forms.Label()
        Me.lbl_user3_tilde = New System.Windows.Forms.Label()
        Me.lbl_user3_low = New System.Windows.Forms.Label()
        Me.lbl_typical_user3 = New System.Windows.Forms.Label()
        Me.pnl_typical_user2 = New System.Windows.Forms.Panel()
        Me.lbl_user2_high = New System.Windows.Forms.Label()
        Me.lbl_user2_tilde = New System.Windows.Forms.Label()
        Me.lbl_user2_low = New System.Windows.Forms.Label()
        Me.lbl_typical_user2 = New System.Windows.Forms.Label()
        Me.pnl_typical_user1 = New System.Windows.Forms.Panel()
        Me.lbl_user1_high = New System.Windows.Forms.Label()
        Me.lbl_user1_tilde = New System.Windows.Forms.Label()
        Me.lbl_user1_low = New System.Windows.Forms.Label()
        Me.lbl_typical_user1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_cat_k_tilde = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbl_dog_p_tilde = New System.Windows.Forms.Label()
        Me.lbl_cat_g_high = New System.Windows.Forms.Label()
        Me.lbl_cat_a_high = New System.Windows.Forms.Label()
        Me.lbl_cat_k_high = New System.Windows.Forms.Label()
        Me.lbl_dog_g_high = New System.Windows.Forms.Label()
        Me.lbl_dog_a_high = New System.Windows.Forms.Label()
        Me.lbl_dog_p_high = New System.Windows.Forms.Label()
        Me.lbl_cat_g_low = New System.Windows.Forms.Label()
        Me.lbl_cat_a_low = New System.Windows.Forms.Label()
        Me.lbl_cat_k_low = New System.Windows.Forms.Label()
        Me.lbl_dog_g_low = New System.Windows.Forms.Label()
        Me.lbl_dog_a_low = New System.Windows.Forms.Label()
        Me.lbl_dog_p_low = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbx_copy_typical = New System.Windows.Forms.GroupBox()
        Me.gbx_copy_typical_dest = New System.Windows.Forms.GroupBox()
        Me.cbx_copy_typical_dest_user4 = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_cat_a = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_user3 = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_cat_k = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_user2 = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_dog_g = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_user1 = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_dog_a = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_cat_g = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_dest_dog_p = New System.Windows.Forms.CheckBox()
        Me.gbx_copy_typical_src = New System.Windows.Forms.GroupBox()
        Me.cbbx_copy_typical_src = New System.Windows.Forms.ComboBox()
        Me.cbx_copy_typical_src_low = New System.Windows.Forms.CheckBox()
        Me.cbx_copy_typical_src_high = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btn_copy_typical = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnl_sort_info = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_sort_info = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_kensa_items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_typical.SuspendLayout()
        Me.pnl_typical_user4.SuspendLayout()
        Me.pnl_typical_user3.SuspendLayout()
        Me.pnl_typical_user2.SuspendLayout()
        Me.pnl_typical_user1.SuspendLayout()
        Me.gbx_copy_typical.SuspendLayout()
        Me.gbx_copy_typical_dest.SuspendLayout()
        Me.gbx_copy_typical_src.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnl_sort_info.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.Color.White
        Me.pnl_btns.Controls.Add(Me.lbl_info)
        Me.pnl_btns.Controls.Add(Me.btn_commit)
        Me.pnl_btns.Controls.Add(Me.btn_save_temp)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 562)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(1019, 50)
        Me.pnl_btns.TabIndex = 18
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.Location = New System.Drawing.Point(25, 19)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.Size = New System.Drawing.Size(167, 15)
        Me.lbl_info.TabIndex = 5
        Me.lbl_info.Text = resources.GetString("lbl_info.Text")
        '
        'btn_commit
        '
        Me.btn_commit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_commit.Font = New System.Drawing.Font(resources.GetString("btn_commit.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_commit.Location = New System.Drawing.Point(591, 11)
        Me.btn_commit.Name = "btn_commit"
        Me.btn_commit.Size = New System.Drawing.Size(162, 28)
        Me.btn_commit.TabIndex = 0
        Me.btn_commit.Text = resources.GetString("btn_commit.Text")
        Me.btn_commit.UseVisualStyleBackColor = True
        '
        'btn_save_temp
        '
        Me.btn_save_temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save_temp.CausesValidation = True
        Me.btn_save_temp.Font = New System.Drawing.Font(resources.GetString("btn_save_temp.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_save_temp.Location = New System.Drawing.Point(761, 11)
        Me.btn_save_temp.Name = "btn_save_temp"
        Me.btn_save_temp.Size = New System.Drawing.Size(150, 28)
        Me.btn_save_temp.TabIndex = 1
        Me.btn_save_temp.Text = resources.GetString("btn_save_temp.Text")
        Me.btn_save_temp.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(resources.GetString("btn_cancel.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(918, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_kensa_items
        '
        Me.c1fg_kensa_items.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows
        Me.c1fg_kensa_items.AllowEditing = False
        Me.c1fg_kensa_items.ColumnInfo = resources.GetString("c1fg_kensa_items.ColumnInfo")
        Me.c1fg_kensa_items.Font = New System.Drawing.Font(resources.GetString("c1fg_kensa_items.Font"), 9.0!)
        Me.c1fg_kensa_items.Location = New System.Drawing.Point(15, 15)
        Me.c1fg_kensa_items.Name = "c1fg_kensa_items"
        Me.c1fg_kensa_items.Rows.Count = 1
        Me.c1fg_kensa_items.Rows.DefaultSize = 22
        Me.c1fg_kensa_items.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_kensa_items.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_kensa_items.Size = New System.Drawing.Size(987, 268)
        Me.c1fg_kensa_items.StyleInfo = resources.GetString("c1fg_kensa_items.StyleInfo")
        Me.c1fg_kensa_items.TabIndex = 19
        '
        'btn_del_item
        '
        Me.btn_del_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del_item.Location = New System.Drawing.Point(930, 536)
        Me.btn_del_item.Name = "btn_del_item"
        Me.btn_del_item.Size = New System.Drawing.Size(89, 25)
        Me.btn_del_item.TabIndex = 3
        Me.btn_del_item.Text = resources.GetString("btn_del_item.Text")
        Me.btn_del_item.UseVisualStyleBackColor = True
        Me.btn_del_item.Visible = False
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Location = New System.Drawing.Point(927, 286)
        Me.btn_edit_item.Name = "btn_edit_item"
        Me.btn_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_item.TabIndex = 2
        Me.btn_edit_item.Text = resources.GetString("btn_edit_item.Text")
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Location = New System.Drawing.Point(850, 286)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_add_item.TabIndex = 1
        Me.btn_add_item.Text = resources.GetString("btn_add_item.Text")
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'gbx_typical
        '
        Me.gbx_typical.Controls.Add(Me.pnl_typical_user4)
        Me.gbx_typical.Controls.Add(Me.pnl_typical_user3)
        Me.gbx_typical.Controls.Add(Me.pnl_typical_user2)
        Me.gbx_typical.Controls.Add(Me.pnl_typical_user1)
        Me.gbx_typical.Controls.Add(Me.Label8)
        Me.gbx_typical.Controls.Add(Me.Label7)
        Me.gbx_typical.Controls.Add(Me.Label4)
        Me.gbx_typical.Controls.Add(Me.Label6)
        Me.gbx_typical.Controls.Add(Me.Label3)
        Me.gbx_typical.Controls.Add(Me.Label2)
        Me.gbx_typical.Controls.Add(Me.Label12)
        Me.gbx_typical.Controls.Add(Me.Label11)
        Me.gbx_typical.Controls.Add(Me.Label15)
        Me.gbx_typical.Controls.Add(Me.Label10)
        Me.gbx_typical.Controls.Add(Me.Label14)
        Me.gbx_typical.Controls.Add(Me.Label28)
        Me.gbx_typical.Controls.Add(Me.Label20)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_k_tilde)
        Me.gbx_typical.Controls.Add(Me.Label25)
        Me.gbx_typical.Controls.Add(Me.Label21)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_p_tilde)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_g_high)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_a_high)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_k_high)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_g_high)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_a_high)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_p_high)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_g_low)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_a_low)
        Me.gbx_typical.Controls.Add(Me.lbl_cat_k_low)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_g_low)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_a_low)
        Me.gbx_typical.Controls.Add(Me.lbl_dog_p_low)
        Me.gbx_typical.Controls.Add(Me.Label9)
        Me.gbx_typical.Location = New System.Drawing.Point(12, 286)
        Me.gbx_typical.Name = "gbx_typical"
        Me.gbx_typical.Size = New System.Drawing.Size(410, 270)
        Me.gbx_typical.TabIndex = 17
        Me.gbx_typical.TabStop = False
        Me.gbx_typical.Text = resources.GetString("gbx_typical.Text")
        '
        'pnl_typical_user4
        '
        Me.pnl_typical_user4.Controls.Add(Me.lbl_user4_high)
        Me.pnl_typical_user4.Controls.Add(Me.lbl_user4_tilde)
        Me.pnl_typical_user4.Controls.Add(Me.lbl_user4_low)
        Me.pnl_typical_user4.Controls.Add(Me.lbl_typical_user4)
        Me.pnl_typical_user4.Location = New System.Drawing.Point(10, 209)
        Me.pnl_typical_user4.Name = "pnl_typical_user4"
        Me.pnl_typical_user4.Size = New System.Drawing.Size(185, 20)
        Me.pnl_typical_user4.TabIndex = 31
        '
        'lbl_user4_high
        '
        Me.lbl_user4_high.Location = New System.Drawing.Point(136, 0)
        Me.lbl_user4_high.Name = "lbl_user4_high"
        Me.lbl_user4_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user4_high.TabIndex = 51
        Me.lbl_user4_high.Text = resources.GetString("lbl_user4_high.Text")
        Me.lbl_user4_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_user4_tilde
        '
        Me.lbl_user4_tilde.AutoSize = True
        Me.lbl_user4_tilde.Location = New System.Drawing.Point(118, 0)
        Me.lbl_user4_tilde.Name = "lbl_user4_tilde"
        Me.lbl_user4_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_user4_tilde.TabIndex = 50
        Me.lbl_user4_tilde.Text = resources.GetString("lbl_user4_tilde.Text")
        '
        'lbl_user4_low
        '
        Me.lbl_user4_low.Location = New System.Drawing.Point(72, 0)
        Me.lbl_user4_low.Name = "lbl_user4_low"
        Me.lbl_user4_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user4_low.TabIndex = 49
        Me.lbl_user4_low.Text = resources.GetString("lbl_user4_low.Text")
        Me.lbl_user4_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_typical_user4
        '
        Me.lbl_typical_user4.AutoSize = True
        Me.lbl_typical_user4.Location = New System.Drawing.Point(-1, 0)
        Me.lbl_typical_user4.Name = "lbl_typical_user4"
        Me.lbl_typical_user4.Size = New System.Drawing.Size(45, 15)
        Me.lbl_typical_user4.TabIndex = 1
        Me.lbl_typical_user4.Text = resources.GetString("lbl_typical_user4.Text")
        '
        'pnl_typical_user3
        '
        Me.pnl_typical_user3.Controls.Add(Me.lbl_user3_high)
        Me.pnl_typical_user3.Controls.Add(Me.lbl_user3_tilde)
        Me.pnl_typical_user3.Controls.Add(Me.lbl_user3_low)
        Me.pnl_typical_user3.Controls.Add(Me.lbl_typical_user3)
        Me.pnl_typical_user3.Location = New System.Drawing.Point(10, 189)
        Me.pnl_typical_user3.Name = "pnl_typical_user3"
        Me.pnl_typical_user3.Size = New System.Drawing.Size(185, 20)
        Me.pnl_typical_user3.TabIndex = 30
        '
        'lbl_user3_high
        '
        Me.lbl_user3_high.Location = New System.Drawing.Point(136, 0)
        Me.lbl_user3_high.Name = "lbl_user3_high"
        Me.lbl_user3_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user3_high.TabIndex = 51
        Me.lbl_user3_high.Text = resources.GetString("lbl_user3_high.Text")
        Me.lbl_user3_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_user3_tilde
        '
        Me.lbl_user3_tilde.AutoSize = True
        Me.lbl_user3_tilde.Location = New System.Drawing.Point(118, 0)
        Me.lbl_user3_tilde.Name = "lbl_user3_tilde"
        Me.lbl_user3_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_user3_tilde.TabIndex = 50
        Me.lbl_user3_tilde.Text = resources.GetString("lbl_user3_tilde.Text")
        '
        'lbl_user3_low
        '
        Me.lbl_user3_low.Location = New System.Drawing.Point(72, 0)
        Me.lbl_user3_low.Name = "lbl_user3_low"
        Me.lbl_user3_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user3_low.TabIndex = 49
        Me.lbl_user3_low.Text = resources.GetString("lbl_user3_low.Text")
        Me.lbl_user3_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_typical_user3
        '
        Me.lbl_typical_user3.AutoSize = True
        Me.lbl_typical_user3.Location = New System.Drawing.Point(-1, 0)
        Me.lbl_typical_user3.Name = "lbl_typical_user3"
        Me.lbl_typical_user3.Size = New System.Drawing.Size(45, 15)
        Me.lbl_typical_user3.TabIndex = 1
        Me.lbl_typical_user3.Text = resources.GetString("lbl_typical_user3.Text")
        '
        'pnl_typical_user2
        '
        Me.pnl_typical_user2.Controls.Add(Me.lbl_user2_high)
        Me.pnl_typical_user2.Controls.Add(Me.lbl_user2_tilde)
        Me.pnl_typical_user2.Controls.Add(Me.lbl_user2_low)
        Me.pnl_typical_user2.Controls.Add(Me.lbl_typical_user2)
        Me.pnl_typical_user2.Location = New System.Drawing.Point(10, 169)
        Me.pnl_typical_user2.Name = "pnl_typical_user2"
        Me.pnl_typical_user2.Size = New System.Drawing.Size(185, 20)
        Me.pnl_typical_user2.TabIndex = 29
        '
        'lbl_user2_high
        '
        Me.lbl_user2_high.Location = New System.Drawing.Point(136, 0)
        Me.lbl_user2_high.Name = "lbl_user2_high"
        Me.lbl_user2_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user2_high.TabIndex = 51
        Me.lbl_user2_high.Text = resources.GetString("lbl_user2_high.Text")
        Me.lbl_user2_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_user2_tilde
        '
        Me.lbl_user2_tilde.AutoSize = True
        Me.lbl_user2_tilde.Location = New System.Drawing.Point(118, 0)
        Me.lbl_user2_tilde.Name = "lbl_user2_tilde"
        Me.lbl_user2_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_user2_tilde.TabIndex = 50
        Me.lbl_user2_tilde.Text = resources.GetString("lbl_user2_tilde.Text")
        '
        'lbl_user2_low
        '
        Me.lbl_user2_low.Location = New System.Drawing.Point(72, 0)
        Me.lbl_user2_low.Name = "lbl_user2_low"
        Me.lbl_user2_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user2_low.TabIndex = 49
        Me.lbl_user2_low.Text = resources.GetString("lbl_user2_low.Text")
        Me.lbl_user2_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_typical_user2
        '
        Me.lbl_typical_user2.AutoSize = True
        Me.lbl_typical_user2.Location = New System.Drawing.Point(-1, 0)
        Me.lbl_typical_user2.Name = "lbl_typical_user2"
        Me.lbl_typical_user2.Size = New System.Drawing.Size(45, 15)
        Me.lbl_typical_user2.TabIndex = 1
        Me.lbl_typical_user2.Text = resources.GetString("lbl_typical_user2.Text")
        '
        'pnl_typical_user1
        '
        Me.pnl_typical_user1.Controls.Add(Me.lbl_user1_high)
        Me.pnl_typical_user1.Controls.Add(Me.lbl_user1_tilde)
        Me.pnl_typical_user1.Controls.Add(Me.lbl_user1_low)
        Me.pnl_typical_user1.Controls.Add(Me.lbl_typical_user1)
        Me.pnl_typical_user1.Location = New System.Drawing.Point(10, 149)
        Me.pnl_typical_user1.Name = "pnl_typical_user1"
        Me.pnl_typical_user1.Size = New System.Drawing.Size(185, 20)
        Me.pnl_typical_user1.TabIndex = 28
        '
        'lbl_user1_high
        '
        Me.lbl_user1_high.Location = New System.Drawing.Point(136, 0)
        Me.lbl_user1_high.Name = "lbl_user1_high"
        Me.lbl_user1_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user1_high.TabIndex = 51
        Me.lbl_user1_high.Text = resources.GetString("lbl_user1_high.Text")
        Me.lbl_user1_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_user1_tilde
        '
        Me.lbl_user1_tilde.AutoSize = True
        Me.lbl_user1_tilde.Location = New System.Drawing.Point(118, 0)
        Me.lbl_user1_tilde.Name = "lbl_user1_tilde"
        Me.lbl_user1_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_user1_tilde.TabIndex = 50
        Me.lbl_user1_tilde.Text = resources.GetString("lbl_user1_tilde.Text")
        '
        'lbl_user1_low
        '
        Me.lbl_user1_low.Location = New System.Drawing.Point(72, 0)
        Me.lbl_user1_low.Name = "lbl_user1_low"
        Me.lbl_user1_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_user1_low.TabIndex = 49
        Me.lbl_user1_low.Text = resources.GetString("lbl_user1_low.Text")
        Me.lbl_user1_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_typical_user1
        '
        Me.lbl_typical_user1.AutoSize = True
        Me.lbl_typical_user1.Location = New System.Drawing.Point(-1, 0)
        Me.lbl_typical_user1.Name = "lbl_typical_user1"
        Me.lbl_typical_user1.Size = New System.Drawing.Size(45, 15)
        Me.lbl_typical_user1.TabIndex = 1
        Me.lbl_typical_user1.Text = resources.GetString("lbl_typical_user1.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(210, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 15)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(210, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 15)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 15)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(354, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 15)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(288, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(156, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 15)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(155, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(91, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 15)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(327, 91)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 15)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = resources.GetString("Label28.Text")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(327, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 15)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = resources.GetString("Label20.Text")
        '
        'lbl_cat_k_tilde
        '
        Me.lbl_cat_k_tilde.AutoSize = True
        Me.lbl_cat_k_tilde.Location = New System.Drawing.Point(327, 48)
        Me.lbl_cat_k_tilde.Name = "lbl_cat_k_tilde"
        Me.lbl_cat_k_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_cat_k_tilde.TabIndex = 43
        Me.lbl_cat_k_tilde.Text = resources.GetString("lbl_cat_k_tilde.Text")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(128, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 15)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = resources.GetString("Label25.Text")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(128, 70)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 15)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = resources.GetString("Label21.Text")
        '
        'lbl_dog_p_tilde
        '
        Me.lbl_dog_p_tilde.AutoSize = True
        Me.lbl_dog_p_tilde.Location = New System.Drawing.Point(128, 48)
        Me.lbl_dog_p_tilde.Name = "lbl_dog_p_tilde"
        Me.lbl_dog_p_tilde.Size = New System.Drawing.Size(19, 15)
        Me.lbl_dog_p_tilde.TabIndex = 32
        Me.lbl_dog_p_tilde.Text = resources.GetString("lbl_dog_p_tilde.Text")
        '
        'lbl_cat_g_high
        '
        Me.lbl_cat_g_high.Location = New System.Drawing.Point(345, 91)
        Me.lbl_cat_g_high.Name = "lbl_cat_g_high"
        Me.lbl_cat_g_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_g_high.TabIndex = 17
        Me.lbl_cat_g_high.Text = resources.GetString("lbl_cat_g_high.Text")
        Me.lbl_cat_g_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cat_a_high
        '
        Me.lbl_cat_a_high.Location = New System.Drawing.Point(345, 70)
        Me.lbl_cat_a_high.Name = "lbl_cat_a_high"
        Me.lbl_cat_a_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_a_high.TabIndex = 16
        Me.lbl_cat_a_high.Text = resources.GetString("lbl_cat_a_high.Text")
        Me.lbl_cat_a_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cat_k_high
        '
        Me.lbl_cat_k_high.Location = New System.Drawing.Point(345, 48)
        Me.lbl_cat_k_high.Name = "lbl_cat_k_high"
        Me.lbl_cat_k_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_k_high.TabIndex = 15
        Me.lbl_cat_k_high.Text = resources.GetString("lbl_cat_k_high.Text")
        Me.lbl_cat_k_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_g_high
        '
        Me.lbl_dog_g_high.Location = New System.Drawing.Point(146, 91)
        Me.lbl_dog_g_high.Name = "lbl_dog_g_high"
        Me.lbl_dog_g_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_g_high.TabIndex = 14
        Me.lbl_dog_g_high.Text = resources.GetString("lbl_dog_g_high.Text")
        Me.lbl_dog_g_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_a_high
        '
        Me.lbl_dog_a_high.Location = New System.Drawing.Point(146, 70)
        Me.lbl_dog_a_high.Name = "lbl_dog_a_high"
        Me.lbl_dog_a_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_a_high.TabIndex = 13
        Me.lbl_dog_a_high.Text = resources.GetString("lbl_dog_a_high.Text")
        Me.lbl_dog_a_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_p_high
        '
        Me.lbl_dog_p_high.Location = New System.Drawing.Point(146, 48)
        Me.lbl_dog_p_high.Name = "lbl_dog_p_high"
        Me.lbl_dog_p_high.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_p_high.TabIndex = 12
        Me.lbl_dog_p_high.Text = resources.GetString("lbl_dog_p_high.Text")
        Me.lbl_dog_p_high.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cat_g_low
        '
        Me.lbl_cat_g_low.Location = New System.Drawing.Point(279, 91)
        Me.lbl_cat_g_low.Name = "lbl_cat_g_low"
        Me.lbl_cat_g_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_g_low.TabIndex = 11
        Me.lbl_cat_g_low.Text = resources.GetString("lbl_cat_g_low.Text")
        Me.lbl_cat_g_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cat_a_low
        '
        Me.lbl_cat_a_low.Location = New System.Drawing.Point(279, 70)
        Me.lbl_cat_a_low.Name = "lbl_cat_a_low"
        Me.lbl_cat_a_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_a_low.TabIndex = 10
        Me.lbl_cat_a_low.Text = resources.GetString("lbl_cat_a_low.Text")
        Me.lbl_cat_a_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cat_k_low
        '
        Me.lbl_cat_k_low.Location = New System.Drawing.Point(279, 48)
        Me.lbl_cat_k_low.Name = "lbl_cat_k_low"
        Me.lbl_cat_k_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_cat_k_low.TabIndex = 8
        Me.lbl_cat_k_low.Text = resources.GetString("lbl_cat_k_low.Text")
        Me.lbl_cat_k_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_g_low
        '
        Me.lbl_dog_g_low.Location = New System.Drawing.Point(82, 91)
        Me.lbl_dog_g_low.Name = "lbl_dog_g_low"
        Me.lbl_dog_g_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_g_low.TabIndex = 6
        Me.lbl_dog_g_low.Text = resources.GetString("lbl_dog_g_low.Text")
        Me.lbl_dog_g_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_a_low
        '
        Me.lbl_dog_a_low.Location = New System.Drawing.Point(82, 70)
        Me.lbl_dog_a_low.Name = "lbl_dog_a_low"
        Me.lbl_dog_a_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_a_low.TabIndex = 5
        Me.lbl_dog_a_low.Text = resources.GetString("lbl_dog_a_low.Text")
        Me.lbl_dog_a_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dog_p_low
        '
        Me.lbl_dog_p_low.Location = New System.Drawing.Point(82, 48)
        Me.lbl_dog_p_low.Name = "lbl_dog_p_low"
        Me.lbl_dog_p_low.Size = New System.Drawing.Size(49, 15)
        Me.lbl_dog_p_low.TabIndex = 4
        Me.lbl_dog_p_low.Text = resources.GetString("lbl_dog_p_low.Text")
        Me.lbl_dog_p_low.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(91, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'gbx_copy_typical
        '
        Me.gbx_copy_typical.Controls.Add(Me.gbx_copy_typical_dest)
        Me.gbx_copy_typical.Controls.Add(Me.gbx_copy_typical_src)
        Me.gbx_copy_typical.Controls.Add(Me.Label19)
        Me.gbx_copy_typical.Controls.Add(Me.btn_copy_typical)
        Me.gbx_copy_typical.Location = New System.Drawing.Point(434, 286)
        Me.gbx_copy_typical.Name = "gbx_copy_typical"
        Me.gbx_copy_typical.Size = New System.Drawing.Size(270, 270)
        Me.gbx_copy_typical.TabIndex = 18
        Me.gbx_copy_typical.TabStop = False
        Me.gbx_copy_typical.Text = resources.GetString("gbx_copy_typical.Text")
        '
        'gbx_copy_typical_dest
        '
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_user4)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_cat_a)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_user3)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_cat_k)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_user2)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_dog_g)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_user1)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_dog_a)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_cat_g)
        Me.gbx_copy_typical_dest.Controls.Add(Me.cbx_copy_typical_dest_dog_p)
        Me.gbx_copy_typical_dest.Location = New System.Drawing.Point(151, 21)
        Me.gbx_copy_typical_dest.Name = "gbx_copy_typical_dest"
        Me.gbx_copy_typical_dest.Size = New System.Drawing.Size(110, 212)
        Me.gbx_copy_typical_dest.TabIndex = 1
        Me.gbx_copy_typical_dest.TabStop = False
        Me.gbx_copy_typical_dest.Text = resources.GetString("gbx_copy_typical_dest.Text")
        '
        'cbx_copy_typical_dest_user4
        '
        Me.cbx_copy_typical_dest_user4.AutoSize = True
        Me.cbx_copy_typical_dest_user4.Location = New System.Drawing.Point(9, 188)
        Me.cbx_copy_typical_dest_user4.Name = "cbx_copy_typical_dest_user4"
        Me.cbx_copy_typical_dest_user4.Size = New System.Drawing.Size(90, 19)
        Me.cbx_copy_typical_dest_user4.TabIndex = 9
        Me.cbx_copy_typical_dest_user4.Text = resources.GetString("cbx_copy_typical_dest_user4.Text")
        Me.cbx_copy_typical_dest_user4.Tag = resources.GetString("cbx_copy_typical_dest_user4.Tag")
        Me.cbx_copy_typical_dest_user4.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_cat_a
        '
        Me.cbx_copy_typical_dest_cat_a.AutoSize = True
        Me.cbx_copy_typical_dest_cat_a.Location = New System.Drawing.Point(9, 93)
        Me.cbx_copy_typical_dest_cat_a.Name = "cbx_copy_typical_dest_cat_a"
        Me.cbx_copy_typical_dest_cat_a.Size = New System.Drawing.Size(68, 19)
        Me.cbx_copy_typical_dest_cat_a.TabIndex = 4
        Me.cbx_copy_typical_dest_cat_a.Text = resources.GetString("cbx_copy_typical_dest_cat_a.Text")
        Me.cbx_copy_typical_dest_cat_a.Tag = resources.GetString("cbx_copy_typical_dest_cat_a.Tag")
        Me.cbx_copy_typical_dest_cat_a.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_user3
        '
        Me.cbx_copy_typical_dest_user3.AutoSize = True
        Me.cbx_copy_typical_dest_user3.Location = New System.Drawing.Point(9, 169)
        Me.cbx_copy_typical_dest_user3.Name = "cbx_copy_typical_dest_user3"
        Me.cbx_copy_typical_dest_user3.Size = New System.Drawing.Size(90, 19)
        Me.cbx_copy_typical_dest_user3.TabIndex = 8
        Me.cbx_copy_typical_dest_user3.Text = resources.GetString("cbx_copy_typical_dest_user3.Text")
        Me.cbx_copy_typical_dest_user3.Tag = resources.GetString("cbx_copy_typical_dest_user3.Tag")
        Me.cbx_copy_typical_dest_user3.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_cat_k
        '
        Me.cbx_copy_typical_dest_cat_k.AutoSize = True
        Me.cbx_copy_typical_dest_cat_k.Location = New System.Drawing.Point(9, 74)
        Me.cbx_copy_typical_dest_cat_k.Name = "cbx_copy_typical_dest_cat_k"
        Me.cbx_copy_typical_dest_cat_k.Size = New System.Drawing.Size(66, 19)
        Me.cbx_copy_typical_dest_cat_k.TabIndex = 3
        Me.cbx_copy_typical_dest_cat_k.Text = resources.GetString("cbx_copy_typical_dest_cat_k.Text")
        Me.cbx_copy_typical_dest_cat_k.Tag = resources.GetString("cbx_copy_typical_dest_cat_k.Tag")
        Me.cbx_copy_typical_dest_cat_k.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_user2
        '
        Me.cbx_copy_typical_dest_user2.AutoSize = True
        Me.cbx_copy_typical_dest_user2.Location = New System.Drawing.Point(9, 150)
        Me.cbx_copy_typical_dest_user2.Name = "cbx_copy_typical_dest_user2"
        Me.cbx_copy_typical_dest_user2.Size = New System.Drawing.Size(90, 19)
        Me.cbx_copy_typical_dest_user2.TabIndex = 7
        Me.cbx_copy_typical_dest_user2.Text = resources.GetString("cbx_copy_typical_dest_user2.Text")
        Me.cbx_copy_typical_dest_user2.Tag = resources.GetString("cbx_copy_typical_dest_user2.Tag")
        Me.cbx_copy_typical_dest_user2.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_dog_g
        '
        Me.cbx_copy_typical_dest_dog_g.AutoSize = True
        Me.cbx_copy_typical_dest_dog_g.Location = New System.Drawing.Point(9, 55)
        Me.cbx_copy_typical_dest_dog_g.Name = "cbx_copy_typical_dest_dog_g"
        Me.cbx_copy_typical_dest_dog_g.Size = New System.Drawing.Size(88, 19)
        Me.cbx_copy_typical_dest_dog_g.TabIndex = 2
        Me.cbx_copy_typical_dest_dog_g.Text = resources.GetString("cbx_copy_typical_dest_dog_g.Text")
        Me.cbx_copy_typical_dest_dog_g.Tag = resources.GetString("cbx_copy_typical_dest_dog_g.Tag")
        Me.cbx_copy_typical_dest_dog_g.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_user1
        '
        Me.cbx_copy_typical_dest_user1.AutoSize = True
        Me.cbx_copy_typical_dest_user1.Location = New System.Drawing.Point(9, 131)
        Me.cbx_copy_typical_dest_user1.Name = "cbx_copy_typical_dest_user1"
        Me.cbx_copy_typical_dest_user1.Size = New System.Drawing.Size(90, 19)
        Me.cbx_copy_typical_dest_user1.TabIndex = 6
        Me.cbx_copy_typical_dest_user1.Text = resources.GetString("cbx_copy_typical_dest_user1.Text")
        Me.cbx_copy_typical_dest_user1.Tag = resources.GetString("cbx_copy_typical_dest_user1.Tag")
        Me.cbx_copy_typical_dest_user1.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_dog_a
        '
        Me.cbx_copy_typical_dest_dog_a.AutoSize = True
        Me.cbx_copy_typical_dest_dog_a.Location = New System.Drawing.Point(9, 36)
        Me.cbx_copy_typical_dest_dog_a.Name = "cbx_copy_typical_dest_dog_a"
        Me.cbx_copy_typical_dest_dog_a.Size = New System.Drawing.Size(68, 19)
        Me.cbx_copy_typical_dest_dog_a.TabIndex = 1
        Me.cbx_copy_typical_dest_dog_a.Text = resources.GetString("cbx_copy_typical_dest_dog_a.Text")
        Me.cbx_copy_typical_dest_dog_a.Tag = resources.GetString("cbx_copy_typical_dest_dog_a.Tag")
        Me.cbx_copy_typical_dest_dog_a.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_cat_g
        '
        Me.cbx_copy_typical_dest_cat_g.AutoSize = True
        Me.cbx_copy_typical_dest_cat_g.Location = New System.Drawing.Point(9, 112)
        Me.cbx_copy_typical_dest_cat_g.Name = "cbx_copy_typical_dest_cat_g"
        Me.cbx_copy_typical_dest_cat_g.Size = New System.Drawing.Size(88, 19)
        Me.cbx_copy_typical_dest_cat_g.TabIndex = 5
        Me.cbx_copy_typical_dest_cat_g.Text = resources.GetString("cbx_copy_typical_dest_cat_g.Text")
        Me.cbx_copy_typical_dest_cat_g.Tag = resources.GetString("cbx_copy_typical_dest_cat_g.Tag")
        Me.cbx_copy_typical_dest_cat_g.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_dest_dog_p
        '
        Me.cbx_copy_typical_dest_dog_p.AutoSize = True
        Me.cbx_copy_typical_dest_dog_p.Location = New System.Drawing.Point(9, 17)
        Me.cbx_copy_typical_dest_dog_p.Name = "cbx_copy_typical_dest_dog_p"
        Me.cbx_copy_typical_dest_dog_p.Size = New System.Drawing.Size(73, 19)
        Me.cbx_copy_typical_dest_dog_p.TabIndex = 0
        Me.cbx_copy_typical_dest_dog_p.Text = resources.GetString("cbx_copy_typical_dest_dog_p.Text")
        Me.cbx_copy_typical_dest_dog_p.Tag = resources.GetString("cbx_copy_typical_dest_dog_p.Tag")
        Me.cbx_copy_typical_dest_dog_p.UseVisualStyleBackColor = True
        '
        'gbx_copy_typical_src
        '
        Me.gbx_copy_typical_src.Controls.Add(Me.cbbx_copy_typical_src)
        Me.gbx_copy_typical_src.Controls.Add(Me.cbx_copy_typical_src_low)
        Me.gbx_copy_typical_src.Controls.Add(Me.cbx_copy_typical_src_high)
        Me.gbx_copy_typical_src.Location = New System.Drawing.Point(8, 21)
        Me.gbx_copy_typical_src.Name = "gbx_copy_typical_src"
        Me.gbx_copy_typical_src.Size = New System.Drawing.Size(122, 95)
        Me.gbx_copy_typical_src.TabIndex = 0
        Me.gbx_copy_typical_src.TabStop = False
        Me.gbx_copy_typical_src.Text = resources.GetString("gbx_copy_typical_src.Text")
        '
        'cbbx_copy_typical_src
        '
        Me.cbbx_copy_typical_src.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_copy_typical_src.DropDownWidth = 180
        Me.cbbx_copy_typical_src.FormattingEnabled = True
        Me.cbbx_copy_typical_src.Items.AddRange(New Object() {resources.GetString("cbbx_copy_typical_src.Items"), resources.GetString("cbbx_copy_typical_src.Items1"), resources.GetString("cbbx_copy_typical_src.Items2"), resources.GetString("cbbx_copy_typical_src.Items3"), resources.GetString("cbbx_copy_typical_src.Items4"), resources.GetString("cbbx_copy_typical_src.Items5")})
        Me.cbbx_copy_typical_src.Location = New System.Drawing.Point(6, 18)
        Me.cbbx_copy_typical_src.Name = "cbbx_copy_typical_src"
        Me.cbbx_copy_typical_src.Size = New System.Drawing.Size(110, 23)
        Me.cbbx_copy_typical_src.TabIndex = 0
        '
        'cbx_copy_typical_src_low
        '
        Me.cbx_copy_typical_src_low.AutoSize = True
        Me.cbx_copy_typical_src_low.Checked = True
        Me.cbx_copy_typical_src_low.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_copy_typical_src_low.Location = New System.Drawing.Point(9, 68)
        Me.cbx_copy_typical_src_low.Name = "cbx_copy_typical_src_low"
        Me.cbx_copy_typical_src_low.Size = New System.Drawing.Size(50, 19)
        Me.cbx_copy_typical_src_low.TabIndex = 2
        Me.cbx_copy_typical_src_low.Text = resources.GetString("cbx_copy_typical_src_low.Text")
        Me.cbx_copy_typical_src_low.Tag = "2"
        Me.cbx_copy_typical_src_low.UseVisualStyleBackColor = True
        '
        'cbx_copy_typical_src_high
        '
        Me.cbx_copy_typical_src_high.AutoSize = True
        Me.cbx_copy_typical_src_high.Checked = True
        Me.cbx_copy_typical_src_high.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_copy_typical_src_high.Location = New System.Drawing.Point(9, 47)
        Me.cbx_copy_typical_src_high.Name = "cbx_copy_typical_src_high"
        Me.cbx_copy_typical_src_high.Size = New System.Drawing.Size(50, 19)
        Me.cbx_copy_typical_src_high.TabIndex = 1
        Me.cbx_copy_typical_src_high.Text = resources.GetString("cbx_copy_typical_src_high.Text")
        Me.cbx_copy_typical_src_high.Tag = "1"
        Me.cbx_copy_typical_src_high.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(resources.GetString("Label19.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(131, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 15)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'btn_copy_typical
        '
        Me.btn_copy_typical.Enabled = False
        Me.btn_copy_typical.Location = New System.Drawing.Point(36, 236)
        Me.btn_copy_typical.Name = "btn_copy_typical"
        Me.btn_copy_typical.Size = New System.Drawing.Size(200, 26)
        Me.btn_copy_typical.TabIndex = 2
        Me.btn_copy_typical.Text = resources.GetString("btn_copy_typical.Text")
        Me.btn_copy_typical.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label5
        '
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(16, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 35)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label13
        '
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(16, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(242, 35)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(723, 327)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 75)
        Me.Panel1.TabIndex = 36
        '
        'pnl_sort_info
        '
        Me.pnl_sort_info.Controls.Add(Me.Label16)
        Me.pnl_sort_info.Controls.Add(Me.lbl_sort_info)
        Me.pnl_sort_info.Location = New System.Drawing.Point(723, 402)
        Me.pnl_sort_info.Name = "pnl_sort_info"
        Me.pnl_sort_info.Size = New System.Drawing.Size(260, 15)
        Me.pnl_sort_info.TabIndex = 37
        Me.pnl_sort_info.Visible = False
        '
        'Label16
        '
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = resources.GetString("Label16.Text")
        '
        'lbl_sort_info
        '
        Me.lbl_sort_info.AutoEllipsis = True
        Me.lbl_sort_info.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_sort_info.Location = New System.Drawing.Point(16, 0)
        Me.lbl_sort_info.Name = "lbl_sort_info"
        Me.lbl_sort_info.Size = New System.Drawing.Size(230, 15)
        Me.lbl_sort_info.TabIndex = 54
        Me.lbl_sort_info.Text = resources.GetString("lbl_sort_info.Text")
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
        'FormKensaItems
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImageLayout = CType(resources.GetObject("$this.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.ClientSize = New System.Drawing.Size(1019, 612)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.pnl_sort_info)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbx_copy_typical)
        Me.Controls.Add(Me.gbx_typical)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.c1fg_kensa_items)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_del_item)
        Me.Font = New System.Drawing.Font(resources.GetString("$this.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormKensaItems"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.c1fg_kensa_items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_typical.ResumeLayout(False)
        Me.gbx_typical.PerformLayout()
        Me.pnl_typical_user4.ResumeLayout(False)
        Me.pnl_typical_user4.PerformLayout()
        Me.pnl_typical_user3.ResumeLayout(False)
        Me.pnl_typical_user3.PerformLayout()
        Me.pnl_typical_user2.ResumeLayout(False)
        Me.pnl_typical_user2.PerformLayout()
        Me.pnl_typical_user1.ResumeLayout(False)
        Me.pnl_typical_user1.PerformLayout()
        Me.gbx_copy_typical.ResumeLayout(False)
        Me.gbx_copy_typical.PerformLayout()
        Me.gbx_copy_typical_dest.ResumeLayout(False)
        Me.gbx_copy_typical_dest.PerformLayout()
        Me.gbx_copy_typical_src.ResumeLayout(False)
        Me.gbx_copy_typical_src.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnl_sort_info.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
