Partial Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbx_ryokin_no_suff = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_tax = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbx_tax = New System.Windows.Forms.CheckBox
        Me.cbx_sales = New System.Windows.Forms.CheckBox
        Me.cbx_ins1 = New System.Windows.Forms.CheckBox
        Me.cbx_ins2 = New System.Windows.Forms.CheckBox
        Me.cbx_ins3 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_ryokin_no_pre = New System.Windows.Forms.Label
        Me.cbbx_subcategory = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnl_subcategory = New System.Windows.Forms.Panel
        Me.tbx_ryokin_name = New System.Windows.Forms.TextBox
        Me.tbx_supplement = New System.Windows.Forms.TextBox
        Me.tbx_unitprice = New System.Windows.Forms.TextBox
        Me.tbx_searchword = New System.Windows.Forms.TextBox
        Me.tbx_pt = New System.Windows.Forms.TextBox
        Me.btn_copy_name = New System.Windows.Forms.Button
        Me.tbx_discount1 = New System.Windows.Forms.TextBox
        Me.btn_discount1 = New System.Windows.Forms.Button
        Me.tbx_discount2 = New System.Windows.Forms.TextBox
        Me.btn_discount2 = New System.Windows.Forms.Button
        Me.lbl_warn_item = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbbx_taboo = New System.Windows.Forms.ComboBox
        Me.lbl_taboo = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_warn_ins = New System.Windows.Forms.Label
        Me.lbl_warn_sales = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbx_ins4 = New System.Windows.Forms.CheckBox
        Me.cbx_ins5 = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.pnl_subcategory.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 341)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 50)
        Me.Panel2.TabIndex = 15
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(386, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "更新"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(483, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "閉じる"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "料金No"
        '
        'tbx_ryokin_no_suff
        '
        Me.tbx_ryokin_no_suff.Location = New System.Drawing.Point(99, 14)
        Me.tbx_ryokin_no_suff.MaxLength = 3
        Me.tbx_ryokin_no_suff.Name = "tbx_ryokin_no_suff"
        Me.tbx_ryokin_no_suff.Size = New System.Drawing.Size(30, 23)
        Me.tbx_ryokin_no_suff.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "検索名称"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "補足"
        '
        'lbl_tax
        '
        Me.lbl_tax.AutoSize = True
        Me.lbl_tax.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_tax.Location = New System.Drawing.Point(12, 153)
        Me.lbl_tax.Name = "lbl_tax"
        Me.lbl_tax.Size = New System.Drawing.Size(56, 18)
        Me.lbl_tax.TabIndex = 5
        Me.lbl_tax.Text = "単価(税)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 18)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "検索ヒント"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "ＰＴ設定"
        '
        'cbx_tax
        '
        Me.cbx_tax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_tax.AutoSize = True
        Me.cbx_tax.Location = New System.Drawing.Point(17, 280)
        Me.cbx_tax.Name = "cbx_tax"
        Me.cbx_tax.Size = New System.Drawing.Size(74, 19)
        Me.cbx_tax.TabIndex = 10
        Me.cbx_tax.Text = "非課税"
        Me.cbx_tax.UseVisualStyleBackColor = True
        '
        'cbx_sales
        '
        Me.cbx_sales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_sales.AutoSize = True
        Me.cbx_sales.Location = New System.Drawing.Point(96, 280)
        Me.cbx_sales.Name = "cbx_sales"
        Me.cbx_sales.Size = New System.Drawing.Size(74, 19)
        Me.cbx_sales.TabIndex = 11
        Me.cbx_sales.Text = "回収不能"
        Me.cbx_sales.UseVisualStyleBackColor = True
        '
        'cbx_ins1
        '
        Me.cbx_ins1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_ins1.AutoSize = True
        Me.cbx_ins1.Location = New System.Drawing.Point(17, 304)
        Me.cbx_ins1.Name = "cbx_ins1"
        Me.cbx_ins1.Size = New System.Drawing.Size(57, 19)
        Me.cbx_ins1.TabIndex = 12
        Me.cbx_ins1.Text = "月額"
        Me.cbx_ins1.UseVisualStyleBackColor = True
        '
        'cbx_ins2
        '
        Me.cbx_ins2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_ins2.AutoSize = True
        Me.cbx_ins2.Location = New System.Drawing.Point(77, 304)
        Me.cbx_ins2.Name = "cbx_ins2"
        Me.cbx_ins2.Size = New System.Drawing.Size(57, 19)
        Me.cbx_ins2.TabIndex = 13
        Me.cbx_ins2.Text = "３ヶ月"
        Me.cbx_ins2.UseVisualStyleBackColor = True
        '
        'cbx_ins3
        '
        Me.cbx_ins3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_ins3.AutoSize = True
        Me.cbx_ins3.Location = New System.Drawing.Point(137, 304)
        Me.cbx_ins3.Name = "cbx_ins3"
        Me.cbx_ins3.Size = New System.Drawing.Size(57, 19)
        Me.cbx_ins3.TabIndex = 14
        Me.cbx_ins3.Text = "６ヶ月"
        Me.cbx_ins3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "値引１"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 18)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "値引２"
        '
        'lbl_ryokin_no_pre
        '
        Me.lbl_ryokin_no_pre.AutoSize = True
        Me.lbl_ryokin_no_pre.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ryokin_no_pre.Location = New System.Drawing.Point(81, 16)
        Me.lbl_ryokin_no_pre.Name = "lbl_ryokin_no_pre"
        Me.lbl_ryokin_no_pre.Size = New System.Drawing.Size(22, 18)
        Me.lbl_ryokin_no_pre.TabIndex = 5
        Me.lbl_ryokin_no_pre.Text = "XX"
        '
        'cbbx_subcategory
        '
        Me.cbbx_subcategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_subcategory.FormattingEnabled = True
        Me.cbbx_subcategory.Location = New System.Drawing.Point(53, 0)
        Me.cbbx_subcategory.Name = "cbbx_subcategory"
        Me.cbbx_subcategory.Size = New System.Drawing.Size(120, 23)
        Me.cbbx_subcategory.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 15)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "内容"
        '
        'pnl_subcategory
        '
        Me.pnl_subcategory.Controls.Add(Me.Label10)
        Me.pnl_subcategory.Controls.Add(Me.cbbx_subcategory)
        Me.pnl_subcategory.Location = New System.Drawing.Point(169, 14)
        Me.pnl_subcategory.Name = "pnl_subcategory"
        Me.pnl_subcategory.Size = New System.Drawing.Size(200, 23)
        Me.pnl_subcategory.TabIndex = 1
        '
        'tbx_ryokin_name
        '
        Me.tbx_ryokin_name.Location = New System.Drawing.Point(82, 59)
        Me.tbx_ryokin_name.MaxLength = 60
        Me.tbx_ryokin_name.Name = "tbx_ryokin_name"
        Me.tbx_ryokin_name.Size = New System.Drawing.Size(425, 23)
        Me.tbx_ryokin_name.TabIndex = 2
        '
        'tbx_supplement
        '
        Me.tbx_supplement.Location = New System.Drawing.Point(82, 91)
        Me.tbx_supplement.MaxLength = 60
        Me.tbx_supplement.Name = "tbx_supplement"
        Me.tbx_supplement.Size = New System.Drawing.Size(425, 23)
        Me.tbx_supplement.TabIndex = 3
        '
        'tbx_unitprice
        '
        Me.tbx_unitprice.Location = New System.Drawing.Point(82, 151)
        Me.tbx_unitprice.MaxLength = 8
        Me.tbx_unitprice.Name = "tbx_unitprice"
        Me.tbx_unitprice.Size = New System.Drawing.Size(60, 23)
        Me.tbx_unitprice.TabIndex = 5
        Me.tbx_unitprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_searchword
        '
        Me.tbx_searchword.Location = New System.Drawing.Point(82, 120)
        Me.tbx_searchword.MaxLength = 60
        Me.tbx_searchword.Name = "tbx_searchword"
        Me.tbx_searchword.Size = New System.Drawing.Size(425, 23)
        Me.tbx_searchword.TabIndex = 4
        '
        'tbx_pt
        '
        Me.tbx_pt.Location = New System.Drawing.Point(82, 180)
        Me.tbx_pt.MaxLength = 6
        Me.tbx_pt.Name = "tbx_pt"
        Me.tbx_pt.Size = New System.Drawing.Size(50, 23)
        Me.tbx_pt.TabIndex = 6
        '
        'btn_copy_name
        '
        Me.btn_copy_name.Location = New System.Drawing.Point(510, 91)
        Me.btn_copy_name.Name = "btn_copy_name"
        Me.btn_copy_name.Size = New System.Drawing.Size(66, 23)
        Me.btn_copy_name.TabIndex = 11
        Me.btn_copy_name.TabStop = False
        Me.btn_copy_name.Text = "コピー▲"
        Me.btn_copy_name.UseVisualStyleBackColor = True
        '
        'tbx_discount1
        '
        Me.tbx_discount1.BackColor = System.Drawing.Color.White
        Me.tbx_discount1.Location = New System.Drawing.Point(108, 209)
        Me.tbx_discount1.MaxLength = 9
        Me.tbx_discount1.Name = "tbx_discount1"
        Me.tbx_discount1.Size = New System.Drawing.Size(65, 23)
        Me.tbx_discount1.TabIndex = 7
        Me.tbx_discount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_discount1
        '
        Me.btn_discount1.Location = New System.Drawing.Point(81, 209)
        Me.btn_discount1.Name = "btn_discount1"
        Me.btn_discount1.Size = New System.Drawing.Size(24, 23)
        Me.btn_discount1.TabIndex = 11
        Me.btn_discount1.TabStop = False
        Me.btn_discount1.Text = "▼"
        Me.btn_discount1.UseVisualStyleBackColor = True
        '
        'tbx_discount2
        '
        Me.tbx_discount2.BackColor = System.Drawing.Color.White
        Me.tbx_discount2.Location = New System.Drawing.Point(108, 238)
        Me.tbx_discount2.MaxLength = 9
        Me.tbx_discount2.Name = "tbx_discount2"
        Me.tbx_discount2.Size = New System.Drawing.Size(65, 23)
        Me.tbx_discount2.TabIndex = 8
        Me.tbx_discount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_discount2
        '
        Me.btn_discount2.Location = New System.Drawing.Point(81, 238)
        Me.btn_discount2.Name = "btn_discount2"
        Me.btn_discount2.Size = New System.Drawing.Size(24, 23)
        Me.btn_discount2.TabIndex = 11
        Me.btn_discount2.TabStop = False
        Me.btn_discount2.Text = "▼"
        Me.btn_discount2.UseVisualStyleBackColor = True
        '
        'lbl_warn_item
        '
        Me.lbl_warn_item.AutoSize = True
        Me.lbl_warn_item.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.lbl_warn_item.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_item.Location = New System.Drawing.Point(81, 39)
        Me.lbl_warn_item.Name = "lbl_warn_item"
        Me.lbl_warn_item.Size = New System.Drawing.Size(217, 17)
        Me.lbl_warn_item.TabIndex = 15
        Me.lbl_warn_item.Text = "この料金は他に使用されているため名称・内容を変更できません。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(2, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "タブー区分"
        '
        'cbbx_taboo
        '
        Me.cbbx_taboo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_taboo.FormattingEnabled = True
        Me.cbbx_taboo.Location = New System.Drawing.Point(70, 3)
        Me.cbbx_taboo.MaxDropDownItems = 3
        Me.cbbx_taboo.Name = "cbbx_taboo"
        Me.cbbx_taboo.Size = New System.Drawing.Size(50, 23)
        Me.cbbx_taboo.TabIndex = 9
        '
        'lbl_taboo
        '
        Me.lbl_taboo.AutoSize = True
        Me.lbl_taboo.Location = New System.Drawing.Point(123, 7)
        Me.lbl_taboo.Name = "lbl_taboo"
        Me.lbl_taboo.Size = New System.Drawing.Size(87, 15)
        Me.lbl_taboo.TabIndex = 17
        Me.lbl_taboo.Text = "タブー区分名"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "保険"
        '
        'lbl_warn_ins
        '
        Me.lbl_warn_ins.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_warn_ins.AutoSize = True
        Me.lbl_warn_ins.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.lbl_warn_ins.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_ins.Location = New System.Drawing.Point(16, 322)
        Me.lbl_warn_ins.Name = "lbl_warn_ins"
        Me.lbl_warn_ins.Size = New System.Drawing.Size(347, 17)
        Me.lbl_warn_ins.TabIndex = 18
        Me.lbl_warn_ins.Text = "ご注意　ダミー料金の保険は、発行時にすべての保険が発行されます。 "
        Me.lbl_warn_ins.Visible = False
        '
        'lbl_warn_sales
        '
        Me.lbl_warn_sales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_warn_sales.AutoSize = True
        Me.lbl_warn_sales.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.lbl_warn_sales.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_sales.Location = New System.Drawing.Point(166, 281)
        Me.lbl_warn_sales.Name = "lbl_warn_sales"
        Me.lbl_warn_sales.Size = New System.Drawing.Size(397, 17)
        Me.lbl_warn_sales.TabIndex = 18
        Me.lbl_warn_sales.Text = "ご注意　ダミー料金の回収不能は、発行時にすべての回収不能が発行されます。"
        Me.lbl_warn_sales.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbl_taboo)
        Me.Panel1.Controls.Add(Me.cbbx_taboo)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(12, 340)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 35)
        Me.Panel1.TabIndex = 19
        Me.Panel1.Visible = False
        '
        'cbx_ins4
        '
        Me.cbx_ins4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_ins4.AutoSize = True
        Me.cbx_ins4.Location = New System.Drawing.Point(197, 304)
        Me.cbx_ins4.Name = "cbx_ins4"
        Me.cbx_ins4.Size = New System.Drawing.Size(57, 19)
        Me.cbx_ins4.TabIndex = 20
        Me.cbx_ins4.Text = "40歳"
        Me.cbx_ins4.UseVisualStyleBackColor = True
        '
        'cbx_ins5
        '
        Me.cbx_ins5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_ins5.AutoSize = True
        Me.cbx_ins5.Location = New System.Drawing.Point(257, 304)
        Me.cbx_ins5.Name = "cbx_ins5"
        Me.cbx_ins5.Size = New System.Drawing.Size(57, 19)
        Me.cbx_ins5.TabIndex = 20
        Me.cbx_ins5.Text = "誕生日"
        Me.cbx_ins5.UseVisualStyleBackColor = True
        '
        'DialogRyokinAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(584, 391)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbx_ins5)
        Me.Controls.Add(Me.cbx_ins4)
        Me.Controls.Add(Me.lbl_warn_item)
        Me.Controls.Add(Me.btn_discount2)
        Me.Controls.Add(Me.btn_discount1)
        Me.Controls.Add(Me.btn_copy_name)
        Me.Controls.Add(Me.tbx_ryokin_no_suff)
        Me.Controls.Add(Me.pnl_subcategory)
        Me.Controls.Add(Me.cbx_sales)
        Me.Controls.Add(Me.cbx_ins3)
        Me.Controls.Add(Me.cbx_ins2)
        Me.Controls.Add(Me.cbx_ins1)
        Me.Controls.Add(Me.cbx_tax)
        Me.Controls.Add(Me.tbx_pt)
        Me.Controls.Add(Me.tbx_searchword)
        Me.Controls.Add(Me.tbx_discount2)
        Me.Controls.Add(Me.tbx_discount1)
        Me.Controls.Add(Me.tbx_unitprice)
        Me.Controls.Add(Me.tbx_supplement)
        Me.Controls.Add(Me.tbx_ryokin_name)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_tax)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_ryokin_no_pre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_warn_sales)
        Me.Controls.Add(Me.lbl_warn_ins)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRyokinAddEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "料金追加／編集"
        Me.Panel2.ResumeLayout(False)
        Me.pnl_subcategory.ResumeLayout(False)
        Me.pnl_subcategory.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
