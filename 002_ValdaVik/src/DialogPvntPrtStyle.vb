Imports W

Partial Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates every control of the dialog, then sets positions, sizes, fonts, texts, list items
    ''' and defaults, and nests each control into its container. All coordinates are plain pixels
    ''' because AutoScaleMode is None further down. Moving a control means editing its Location
    ''' here; nothing is recomputed from fonts or screen DPI. The attribute makes the debugger step
    ''' over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' All controls are constructed before any property is set, so every reference used by the
        ' Controls.Add calls below already points at a live object.
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.gbx_prt_pos = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnl_pos_preview = New System.Windows.Forms.Panel
        Me.updown_x = New System.Windows.Forms.NumericUpDown
        Me.updown_y = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.gbx_prt_style = New System.Windows.Forms.GroupBox
        Me.cbx_kyoken_postpone_chip = New System.Windows.Forms.CheckBox
        Me.gbx_kyoken_postpone_color = New System.Windows.Forms.GroupBox
        Me.rbtn_kyoken_postpone_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_kyoken_postpone_blue = New System.Windows.Forms.RadioButton
        Me.cbx_kyoken_postpone_face = New System.Windows.Forms.CheckBox
        Me.cbbx_kyoken_postpone_style = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbx_vac_color = New System.Windows.Forms.GroupBox
        Me.rbtn_vac_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_vac_blue = New System.Windows.Forms.RadioButton
        Me.gbx_filaria_color = New System.Windows.Forms.GroupBox
        Me.rbtn_filaria_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_filaria_blue = New System.Windows.Forms.RadioButton
        Me.gbx_fila_kensa_color = New System.Windows.Forms.GroupBox
        Me.rbtn_fila_kensa_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_fila_kensa_blue = New System.Windows.Forms.RadioButton
        Me.gbx_kyoken_color = New System.Windows.Forms.GroupBox
        Me.rbtn_kyoken_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_kyoken_blue = New System.Windows.Forms.RadioButton
        Me.gbx_neko_kensa_color = New System.Windows.Forms.GroupBox
        Me.rbtn_neko_kensa_pink = New System.Windows.Forms.RadioButton
        Me.rbtn_neko_kensa_blue = New System.Windows.Forms.RadioButton
        Me.cbx_neko_kensa_face = New System.Windows.Forms.CheckBox
        Me.cbx_kyoken_face = New System.Windows.Forms.CheckBox
        Me.cbx_fila_kensa_face = New System.Windows.Forms.CheckBox
        Me.cbx_filaria_face = New System.Windows.Forms.CheckBox
        Me.cbx_kyoken_chip = New System.Windows.Forms.CheckBox
        Me.cbx_vac_chip = New System.Windows.Forms.CheckBox
        Me.cbx_vac_face = New System.Windows.Forms.CheckBox
        Me.cbbx_neko_kensa_style = New System.Windows.Forms.ComboBox
        Me.cbbx_kyoken_style = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cbbx_fila_kensa_style = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbbx_filaria_style = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbbx_vac_style = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        ' Layout is suspended on each container that receives children, so the many Location, Size
        ' and Controls.Add changes below do not each trigger a layout pass. Every SuspendLayout
        ' here is matched by a ResumeLayout at the end. A container left unmatched would keep its
        ' layout suspended.
        Me.pnl_btns.SuspendLayout()
        Me.gbx_prt_pos.SuspendLayout()
        Me.Panel1.SuspendLayout()
        ' While initializing, the NumericUpDown does not reject a Value outside Minimum to
        ' Maximum, so the range properties can be set in any order. EndInit at the end brings
        ' Value back inside the range.
        CType(Me.updown_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_prt_style.SuspendLayout()
        Me.gbx_kyoken_postpone_color.SuspendLayout()
        Me.gbx_vac_color.SuspendLayout()
        Me.gbx_filaria_color.SuspendLayout()
        Me.gbx_fila_kensa_color.SuspendLayout()
        Me.gbx_kyoken_color.SuspendLayout()
        Me.gbx_neko_kensa_color.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' This is the same lilac as the form background. Both must change together, or the button
        ' strip shows up as a separate band. Each component must be 0 to 255; Color.FromArgb
        ' throws ArgumentException outside that range.
        Me.pnl_btns.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        ' The strip covers the whole bottom edge: y 481 + height 45 = 526, and its width of 704
        ' equals the ClientSize set at the end. Changing the form size means moving or resizing
        ' this panel too. The Bottom/Left/Right anchor keeps it in place if the size changes at
        ' run time.
        Me.pnl_btns.Location = New System.Drawing.Point(0, 481)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(704, 45)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' OK ends at x 611 and Cancel starts at 617, a 6 px gap. Cancel ends at 617 + 75 = 692,
        ' leaving 12 px to the 704 edge. The Top/Right anchor keeps both buttons at the right end
        ' of the strip.
        Me.btn_ok.Location = New System.Drawing.Point(536, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        ' The ampersand makes S the Alt access key. This method sets no DialogResult, AcceptButton
        ' or CancelButton, so Enter and Esc do not press either button by themselves.
        Me.btn_ok.Text = "確定[&S]"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(617, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        ' The ampersand makes C the Alt access key for Cancel.
        Me.btn_cancel.Text = "キャンセル[&C]"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_prt_pos
        '
        Me.gbx_prt_pos.Controls.Add(Me.Panel1)
        Me.gbx_prt_pos.Controls.Add(Me.updown_x)
        Me.gbx_prt_pos.Controls.Add(Me.updown_y)
        Me.gbx_prt_pos.Controls.Add(Me.Label25)
        Me.gbx_prt_pos.Controls.Add(Me.Label16)
        Me.gbx_prt_pos.Controls.Add(Me.Label24)
        Me.gbx_prt_pos.Controls.Add(Me.Label23)
        Me.gbx_prt_pos.Controls.Add(Me.Label15)
        Me.gbx_prt_pos.Controls.Add(Me.Label14)
        ' The caption of this group is bold, and a child without its own Font inherits it, so
        ' every label inside sets a Regular font explicitly. The last argument, 128, is the GDI
        ' SHIFTJIS_CHARSET value. The same pair of family and charset is used for every control,
        ' so the Japanese texts render alike.
        Me.gbx_prt_pos.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_prt_pos.Location = New System.Drawing.Point(17, 312)
        Me.gbx_prt_pos.Name = "gbx_prt_pos"
        Me.gbx_prt_pos.Size = New System.Drawing.Size(670, 148)
        Me.gbx_prt_pos.TabIndex = 1
        Me.gbx_prt_pos.TabStop = False
        Me.gbx_prt_pos.Text = "発行場所"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnl_pos_preview)
        ' Panel1 is only a bordered frame around the preview rectangle. With the FixedSingle
        ' border its client area is about 94 × 65. The 80 × 50 preview at (7, 8) therefore leaves
        ' about 7 px left and right and 7 to 8 px above and below.
        Me.Panel1.Location = New System.Drawing.Point(472, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(96, 67)
        Me.Panel1.TabIndex = 2
        '
        'pnl_pos_preview
        '
        Me.pnl_pos_preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl_pos_preview.Location = New System.Drawing.Point(7, 8)
        Me.pnl_pos_preview.Name = "pnl_pos_preview"
        Me.pnl_pos_preview.Size = New System.Drawing.Size(80, 50)
        Me.pnl_pos_preview.TabIndex = 2
        '
        'updown_x
        '
        Me.updown_x.Font = New System.Drawing.Font(ap.bdg(), 8.0!)
        ' updown_x sits right of the 右から label, so it is the offset from the right. updown_y pairs
        ' with 上から and is the offset from the top. The y control comes first both on screen and in
        ' tab order, which makes the two easy to swap when editing.
        Me.updown_x.Location = New System.Drawing.Point(355, 26)
        ' This Decimal constructor takes (lo, mid, hi, flags); {5, 0, 0, 0} is 5 with scale 0.
        Me.updown_x.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        ' The flags word -2147483648 is 0x80000000, only the sign bit, so this is -5. The range is
        ' therefore -5 to 5, matching the ±5 promised by the note in Label25. Value keeps its
        ' default of 0, which is inside the range.
        Me.updown_x.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_x.Name = "updown_x"
        Me.updown_x.Size = New System.Drawing.Size(40, 21)
        Me.updown_x.TabIndex = 1
        Me.updown_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'updown_y
        '
        Me.updown_y.Font = New System.Drawing.Font(ap.bdg(), 8.0!)
        Me.updown_y.Location = New System.Drawing.Point(256, 27)
        ' Same -5 to 5 range as updown_x. Keep both limits in step with the ±5 text in Label25.
        Me.updown_y.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updown_y.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.updown_y.Name = "updown_y"
        Me.updown_y.Size = New System.Drawing.Size(40, 21)
        ' Tab order puts the top offset (0) before the right offset (1).
        Me.updown_y.TabIndex = 0
        Me.updown_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(57, 69)
        Me.Label25.Name = "Label25"
        ' AutoSize is off, so the fixed 329 × 63 box wraps the long note onto several lines. With
        ' AutoSize on, the label would size itself to one line instead of wrapping.
        Me.Label25.Size = New System.Drawing.Size(329, 63)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "請求書発行位置の微調整が行えます。0～±5の範囲で発行位置を調整することができます。"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(26, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "注記"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(470, 94)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "プレビュー(参考用)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(310, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 15)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "右から"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(211, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "上から"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(173, 30)
        Me.Label14.TabIndex = 0
        ' ChrW(13) & ChrW(10) is CR LF, which forces the line break. With AutoSize on, the label
        ' grows to both lines: height 30 is two 15 px lines.
        Me.Label14.Text = "請求書用紙の印字範囲が印刷用紙と" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "合わなくなった場合に指定します。"
        '
        'gbx_prt_style
        '
        Me.gbx_prt_style.Controls.Add(Me.cbx_kyoken_postpone_chip)
        Me.gbx_prt_style.Controls.Add(Me.gbx_kyoken_postpone_color)
        Me.gbx_prt_style.Controls.Add(Me.cbx_kyoken_postpone_face)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_kyoken_postpone_style)
        Me.gbx_prt_style.Controls.Add(Me.Label2)
        Me.gbx_prt_style.Controls.Add(Me.Label1)
        Me.gbx_prt_style.Controls.Add(Me.gbx_vac_color)
        Me.gbx_prt_style.Controls.Add(Me.gbx_filaria_color)
        Me.gbx_prt_style.Controls.Add(Me.gbx_fila_kensa_color)
        Me.gbx_prt_style.Controls.Add(Me.gbx_kyoken_color)
        Me.gbx_prt_style.Controls.Add(Me.gbx_neko_kensa_color)
        Me.gbx_prt_style.Controls.Add(Me.cbx_neko_kensa_face)
        Me.gbx_prt_style.Controls.Add(Me.cbx_kyoken_face)
        Me.gbx_prt_style.Controls.Add(Me.cbx_fila_kensa_face)
        Me.gbx_prt_style.Controls.Add(Me.cbx_filaria_face)
        Me.gbx_prt_style.Controls.Add(Me.cbx_kyoken_chip)
        Me.gbx_prt_style.Controls.Add(Me.cbx_vac_chip)
        Me.gbx_prt_style.Controls.Add(Me.cbx_vac_face)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_neko_kensa_style)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_kyoken_style)
        Me.gbx_prt_style.Controls.Add(Me.Label12)
        Me.gbx_prt_style.Controls.Add(Me.Label13)
        Me.gbx_prt_style.Controls.Add(Me.Label11)
        Me.gbx_prt_style.Controls.Add(Me.Label18)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_fila_kensa_style)
        Me.gbx_prt_style.Controls.Add(Me.Label17)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_filaria_style)
        Me.gbx_prt_style.Controls.Add(Me.Label19)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_vac_style)
        Me.gbx_prt_style.Controls.Add(Me.Label20)
        Me.gbx_prt_style.Controls.Add(Me.Label22)
        Me.gbx_prt_style.Controls.Add(Me.Label21)
        ' The caption font here is Regular; the bold caption the user sees comes from Label1 drawn
        ' on top of it.
        Me.gbx_prt_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_prt_style.Location = New System.Drawing.Point(17, 15)
        Me.gbx_prt_style.Name = "gbx_prt_style"
        Me.gbx_prt_style.Size = New System.Drawing.Size(670, 270)
        Me.gbx_prt_style.TabIndex = 0
        Me.gbx_prt_style.TabStop = False
        Me.gbx_prt_style.Text = "請求項目"
        '
        'cbx_kyoken_postpone_chip
        '
        Me.cbx_kyoken_postpone_chip.AutoSize = True
        Me.cbx_kyoken_postpone_chip.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_kyoken_postpone_chip.Location = New System.Drawing.Point(584, 193)
        Me.cbx_kyoken_postpone_chip.Name = "cbx_kyoken_postpone_chip"
        Me.cbx_kyoken_postpone_chip.Size = New System.Drawing.Size(69, 19)
        ' Columns line up under their headers: wording combos at x 143 under Label18, 前面 boxes at
        ' 349 under Label11, colour groups at 431 under Label13, and 離島 boxes at 584 under
        ' Label12. The rows from top to bottom are vac, filaria, fila_kensa, kyoken,
        ' kyoken_postpone and neko_kensa.
        Me.cbx_kyoken_postpone_chip.TabIndex = 17
        Me.cbx_kyoken_postpone_chip.Text = "離島"
        Me.cbx_kyoken_postpone_chip.UseVisualStyleBackColor = True
        '
        'gbx_kyoken_postpone_color
        '
        Me.gbx_kyoken_postpone_color.Controls.Add(Me.rbtn_kyoken_postpone_pink)
        ' Each colour pair has its own GroupBox because radio buttons are mutually exclusive per
        ' container. If all pairs shared gbx_prt_style, picking pink in one row would clear the
        ' choice in every other row. These inner boxes have no caption and are not tab stops.
        Me.gbx_kyoken_postpone_color.Controls.Add(Me.rbtn_kyoken_postpone_blue)
        Me.gbx_kyoken_postpone_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_kyoken_postpone_color.Location = New System.Drawing.Point(431, 180)
        Me.gbx_kyoken_postpone_color.Name = "gbx_kyoken_postpone_color"
        Me.gbx_kyoken_postpone_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_kyoken_postpone_color.TabIndex = 16
        Me.gbx_kyoken_postpone_color.TabStop = False
        '
        'rbtn_kyoken_postpone_pink
        '
        Me.rbtn_kyoken_postpone_pink.AutoSize = True
        Me.rbtn_kyoken_postpone_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_kyoken_postpone_pink.Name = "rbtn_kyoken_postpone_pink"
        Me.rbtn_kyoken_postpone_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_kyoken_postpone_pink.TabIndex = 1
        Me.rbtn_kyoken_postpone_pink.Text = "紅色"
        Me.rbtn_kyoken_postpone_pink.UseVisualStyleBackColor = True
        '
        'rbtn_kyoken_postpone_blue
        '
        Me.rbtn_kyoken_postpone_blue.AutoSize = True
        ' Blue is the starting choice in every row, and pink starts unchecked. Because this button
        ' is checked, TabStop is set on it, so Tab enters the pair at the selected choice.
        Me.rbtn_kyoken_postpone_blue.Checked = True
        Me.rbtn_kyoken_postpone_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_kyoken_postpone_blue.Name = "rbtn_kyoken_postpone_blue"
        Me.rbtn_kyoken_postpone_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_kyoken_postpone_blue.TabIndex = 0
        Me.rbtn_kyoken_postpone_blue.TabStop = True
        Me.rbtn_kyoken_postpone_blue.Text = "水色"
        Me.rbtn_kyoken_postpone_blue.UseVisualStyleBackColor = True
        '
        'cbx_kyoken_postpone_face
        '
        Me.cbx_kyoken_postpone_face.AutoSize = True
        Me.cbx_kyoken_postpone_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_kyoken_postpone_face.Location = New System.Drawing.Point(349, 192)
        Me.cbx_kyoken_postpone_face.Name = "cbx_kyoken_postpone_face"
        Me.cbx_kyoken_postpone_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_kyoken_postpone_face.TabIndex = 15
        Me.cbx_kyoken_postpone_face.Text = "前面"
        Me.cbx_kyoken_postpone_face.UseVisualStyleBackColor = True
        '
        'cbbx_kyoken_postpone_style
        '
        Me.cbbx_kyoken_postpone_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kyoken_postpone_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_kyoken_postpone_style.FormattingEnabled = True
        ' DropDownList allows only the listed entries, with no free text. No SelectedIndex is set
        ' in this method, so each wording combo starts with nothing selected (SelectedIndex -1).
        ' ap.ihd and ap.ihe sit at indexes 0 and 1 in every wording combo.
        Me.cbbx_kyoken_postpone_style.Items.AddRange(New Object() {ap.ihd, ap.ihe})
        Me.cbbx_kyoken_postpone_style.Location = New System.Drawing.Point(143, 189)
        Me.cbbx_kyoken_postpone_style.Name = "cbbx_kyoken_postpone_style"
        Me.cbbx_kyoken_postpone_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_kyoken_postpone_style.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 15)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "共腎栄（後払）登録分"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        ' Label1 repeats the gbx_prt_style caption at the caption's position in bold. It covers
        ' the regular-weight caption that the group box paints.
        Me.Label1.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "請求項目"
        '
        'gbx_vac_color
        '
        Me.gbx_vac_color.Controls.Add(Me.rbtn_vac_pink)
        Me.gbx_vac_color.Controls.Add(Me.rbtn_vac_blue)
        Me.gbx_vac_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_vac_color.Location = New System.Drawing.Point(431, 39)
        Me.gbx_vac_color.Name = "gbx_vac_color"
        Me.gbx_vac_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_vac_color.TabIndex = 2
        Me.gbx_vac_color.TabStop = False
        '
        'rbtn_vac_pink
        '
        Me.rbtn_vac_pink.AutoSize = True
        Me.rbtn_vac_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_vac_pink.Name = "rbtn_vac_pink"
        Me.rbtn_vac_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_vac_pink.TabIndex = 1
        Me.rbtn_vac_pink.Text = "紅色"
        Me.rbtn_vac_pink.UseVisualStyleBackColor = True
        '
        'rbtn_vac_blue
        '
        Me.rbtn_vac_blue.AutoSize = True
        Me.rbtn_vac_blue.Checked = True
        Me.rbtn_vac_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_vac_blue.Name = "rbtn_vac_blue"
        Me.rbtn_vac_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_vac_blue.TabIndex = 0
        Me.rbtn_vac_blue.TabStop = True
        Me.rbtn_vac_blue.Text = "水色"
        Me.rbtn_vac_blue.UseVisualStyleBackColor = True
        '
        'gbx_filaria_color
        '
        Me.gbx_filaria_color.Controls.Add(Me.rbtn_filaria_pink)
        Me.gbx_filaria_color.Controls.Add(Me.rbtn_filaria_blue)
        Me.gbx_filaria_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_filaria_color.Location = New System.Drawing.Point(431, 75)
        Me.gbx_filaria_color.Name = "gbx_filaria_color"
        Me.gbx_filaria_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_filaria_color.TabIndex = 6
        Me.gbx_filaria_color.TabStop = False
        '
        'rbtn_filaria_pink
        '
        Me.rbtn_filaria_pink.AutoSize = True
        Me.rbtn_filaria_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_filaria_pink.Name = "rbtn_filaria_pink"
        Me.rbtn_filaria_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_filaria_pink.TabIndex = 1
        Me.rbtn_filaria_pink.Text = "紅色"
        Me.rbtn_filaria_pink.UseVisualStyleBackColor = True
        '
        'rbtn_filaria_blue
        '
        Me.rbtn_filaria_blue.AutoSize = True
        Me.rbtn_filaria_blue.Checked = True
        Me.rbtn_filaria_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_filaria_blue.Name = "rbtn_filaria_blue"
        Me.rbtn_filaria_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_filaria_blue.TabIndex = 0
        Me.rbtn_filaria_blue.TabStop = True
        Me.rbtn_filaria_blue.Text = "水色"
        Me.rbtn_filaria_blue.UseVisualStyleBackColor = True
        '
        'gbx_fila_kensa_color
        '
        Me.gbx_fila_kensa_color.Controls.Add(Me.rbtn_fila_kensa_pink)
        Me.gbx_fila_kensa_color.Controls.Add(Me.rbtn_fila_kensa_blue)
        Me.gbx_fila_kensa_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_fila_kensa_color.Location = New System.Drawing.Point(431, 109)
        Me.gbx_fila_kensa_color.Name = "gbx_fila_kensa_color"
        Me.gbx_fila_kensa_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_fila_kensa_color.TabIndex = 9
        Me.gbx_fila_kensa_color.TabStop = False
        '
        'rbtn_fila_kensa_pink
        '
        Me.rbtn_fila_kensa_pink.AutoSize = True
        Me.rbtn_fila_kensa_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_fila_kensa_pink.Name = "rbtn_fila_kensa_pink"
        Me.rbtn_fila_kensa_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_fila_kensa_pink.TabIndex = 1
        Me.rbtn_fila_kensa_pink.Text = "紅色"
        Me.rbtn_fila_kensa_pink.UseVisualStyleBackColor = True
        '
        'rbtn_fila_kensa_blue
        '
        Me.rbtn_fila_kensa_blue.AutoSize = True
        Me.rbtn_fila_kensa_blue.Checked = True
        Me.rbtn_fila_kensa_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_fila_kensa_blue.Name = "rbtn_fila_kensa_blue"
        Me.rbtn_fila_kensa_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_fila_kensa_blue.TabIndex = 0
        Me.rbtn_fila_kensa_blue.TabStop = True
        Me.rbtn_fila_kensa_blue.Text = "水色"
        Me.rbtn_fila_kensa_blue.UseVisualStyleBackColor = True
        '
        'gbx_kyoken_color
        '
        Me.gbx_kyoken_color.Controls.Add(Me.rbtn_kyoken_pink)
        Me.gbx_kyoken_color.Controls.Add(Me.rbtn_kyoken_blue)
        Me.gbx_kyoken_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_kyoken_color.Location = New System.Drawing.Point(431, 145)
        Me.gbx_kyoken_color.Name = "gbx_kyoken_color"
        Me.gbx_kyoken_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_kyoken_color.TabIndex = 12
        Me.gbx_kyoken_color.TabStop = False
        '
        'rbtn_kyoken_pink
        '
        Me.rbtn_kyoken_pink.AutoSize = True
        Me.rbtn_kyoken_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_kyoken_pink.Name = "rbtn_kyoken_pink"
        Me.rbtn_kyoken_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_kyoken_pink.TabIndex = 1
        Me.rbtn_kyoken_pink.Text = "紅色"
        Me.rbtn_kyoken_pink.UseVisualStyleBackColor = True
        '
        'rbtn_kyoken_blue
        '
        Me.rbtn_kyoken_blue.AutoSize = True
        Me.rbtn_kyoken_blue.Checked = True
        Me.rbtn_kyoken_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_kyoken_blue.Name = "rbtn_kyoken_blue"
        Me.rbtn_kyoken_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_kyoken_blue.TabIndex = 0
        Me.rbtn_kyoken_blue.TabStop = True
        Me.rbtn_kyoken_blue.Text = "水色"
        Me.rbtn_kyoken_blue.UseVisualStyleBackColor = True
        '
        'gbx_neko_kensa_color
        '
        Me.gbx_neko_kensa_color.Controls.Add(Me.rbtn_neko_kensa_pink)
        Me.gbx_neko_kensa_color.Controls.Add(Me.rbtn_neko_kensa_blue)
        Me.gbx_neko_kensa_color.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_neko_kensa_color.Location = New System.Drawing.Point(431, 217)
        Me.gbx_neko_kensa_color.Name = "gbx_neko_kensa_color"
        Me.gbx_neko_kensa_color.Size = New System.Drawing.Size(139, 36)
        Me.gbx_neko_kensa_color.TabIndex = 20
        Me.gbx_neko_kensa_color.TabStop = False
        '
        'rbtn_neko_kensa_pink
        '
        Me.rbtn_neko_kensa_pink.AutoSize = True
        Me.rbtn_neko_kensa_pink.Location = New System.Drawing.Point(71, 12)
        Me.rbtn_neko_kensa_pink.Name = "rbtn_neko_kensa_pink"
        Me.rbtn_neko_kensa_pink.Size = New System.Drawing.Size(63, 19)
        Me.rbtn_neko_kensa_pink.TabIndex = 1
        Me.rbtn_neko_kensa_pink.Text = "紅色"
        Me.rbtn_neko_kensa_pink.UseVisualStyleBackColor = True
        '
        'rbtn_neko_kensa_blue
        '
        Me.rbtn_neko_kensa_blue.AutoSize = True
        Me.rbtn_neko_kensa_blue.Checked = True
        Me.rbtn_neko_kensa_blue.Location = New System.Drawing.Point(5, 12)
        Me.rbtn_neko_kensa_blue.Name = "rbtn_neko_kensa_blue"
        Me.rbtn_neko_kensa_blue.Size = New System.Drawing.Size(66, 19)
        Me.rbtn_neko_kensa_blue.TabIndex = 0
        Me.rbtn_neko_kensa_blue.TabStop = True
        Me.rbtn_neko_kensa_blue.Text = "水色"
        Me.rbtn_neko_kensa_blue.UseVisualStyleBackColor = True
        '
        'cbx_neko_kensa_face
        '
        Me.cbx_neko_kensa_face.AutoSize = True
        Me.cbx_neko_kensa_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_neko_kensa_face.Location = New System.Drawing.Point(349, 228)
        Me.cbx_neko_kensa_face.Name = "cbx_neko_kensa_face"
        Me.cbx_neko_kensa_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_neko_kensa_face.TabIndex = 19
        Me.cbx_neko_kensa_face.Text = "前面"
        Me.cbx_neko_kensa_face.UseVisualStyleBackColor = True
        '
        'cbx_kyoken_face
        '
        Me.cbx_kyoken_face.AutoSize = True
        Me.cbx_kyoken_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_kyoken_face.Location = New System.Drawing.Point(349, 157)
        Me.cbx_kyoken_face.Name = "cbx_kyoken_face"
        Me.cbx_kyoken_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_kyoken_face.TabIndex = 11
        Me.cbx_kyoken_face.Text = "前面"
        Me.cbx_kyoken_face.UseVisualStyleBackColor = True
        '
        'cbx_fila_kensa_face
        '
        Me.cbx_fila_kensa_face.AutoSize = True
        Me.cbx_fila_kensa_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_fila_kensa_face.Location = New System.Drawing.Point(349, 121)
        Me.cbx_fila_kensa_face.Name = "cbx_fila_kensa_face"
        Me.cbx_fila_kensa_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_fila_kensa_face.TabIndex = 8
        Me.cbx_fila_kensa_face.Text = "前面"
        Me.cbx_fila_kensa_face.UseVisualStyleBackColor = True
        '
        'cbx_filaria_face
        '
        Me.cbx_filaria_face.AutoSize = True
        Me.cbx_filaria_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_filaria_face.Location = New System.Drawing.Point(349, 86)
        Me.cbx_filaria_face.Name = "cbx_filaria_face"
        Me.cbx_filaria_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_filaria_face.TabIndex = 5
        Me.cbx_filaria_face.Text = "前面"
        Me.cbx_filaria_face.UseVisualStyleBackColor = True
        '
        'cbx_kyoken_chip
        '
        Me.cbx_kyoken_chip.AutoSize = True
        Me.cbx_kyoken_chip.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_kyoken_chip.Location = New System.Drawing.Point(584, 158)
        Me.cbx_kyoken_chip.Name = "cbx_kyoken_chip"
        Me.cbx_kyoken_chip.Size = New System.Drawing.Size(69, 19)
        Me.cbx_kyoken_chip.TabIndex = 13
        Me.cbx_kyoken_chip.Text = "離島"
        Me.cbx_kyoken_chip.UseVisualStyleBackColor = True
        '
        'cbx_vac_chip
        '
        Me.cbx_vac_chip.AutoSize = True
        Me.cbx_vac_chip.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_vac_chip.Location = New System.Drawing.Point(584, 53)
        Me.cbx_vac_chip.Name = "cbx_vac_chip"
        Me.cbx_vac_chip.Size = New System.Drawing.Size(69, 19)
        ' Only the vac, kyoken and kyoken_postpone rows have a 離島 box; the filaria, fila_kensa and
        ' neko_kensa rows have none. The TabIndex numbering therefore skips a slot in those rows.
        Me.cbx_vac_chip.TabIndex = 3
        Me.cbx_vac_chip.Text = "離島"
        Me.cbx_vac_chip.UseVisualStyleBackColor = True
        '
        'cbx_vac_face
        '
        Me.cbx_vac_face.AutoSize = True
        Me.cbx_vac_face.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_vac_face.Location = New System.Drawing.Point(349, 53)
        Me.cbx_vac_face.Name = "cbx_vac_face"
        Me.cbx_vac_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_vac_face.TabIndex = 1
        Me.cbx_vac_face.Text = "前面"
        Me.cbx_vac_face.UseVisualStyleBackColor = True
        '
        'cbbx_neko_kensa_style
        '
        Me.cbbx_neko_kensa_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_neko_kensa_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_neko_kensa_style.FormattingEnabled = True
        Me.cbbx_neko_kensa_style.Items.AddRange(New Object() {ap.ihd, ap.ihe})
        Me.cbbx_neko_kensa_style.Location = New System.Drawing.Point(143, 226)
        Me.cbbx_neko_kensa_style.Name = "cbbx_neko_kensa_style"
        Me.cbbx_neko_kensa_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_neko_kensa_style.TabIndex = 18
        '
        'cbbx_kyoken_style
        '
        Me.cbbx_kyoken_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kyoken_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_kyoken_style.FormattingEnabled = True
        ' The kyoken combo alone has a third entry, at index 2. Code that maps an index to a
        ' wording must accept 2 only for this list.
        Me.cbbx_kyoken_style.Items.AddRange(New Object() {ap.ihd, ap.ihe, "狂犬病単独"})
        Me.cbbx_kyoken_style.Location = New System.Drawing.Point(143, 154)
        Me.cbbx_kyoken_style.Name = "cbbx_kyoken_style"
        Me.cbbx_kyoken_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_kyoken_style.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(580, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 15)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "離島加工分"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(431, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "色加工"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(346, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "作業用前面"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(140, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "項目名"
        '
        'cbbx_fila_kensa_style
        '
        Me.cbbx_fila_kensa_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_fila_kensa_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_fila_kensa_style.FormattingEnabled = True
        Me.cbbx_fila_kensa_style.Items.AddRange(New Object() {ap.ihd, ap.ihe})
        Me.cbbx_fila_kensa_style.Location = New System.Drawing.Point(143, 119)
        Me.cbbx_fila_kensa_style.Name = "cbbx_fila_kensa_style"
        Me.cbbx_fila_kensa_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_fila_kensa_style.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "VAC ﾌｨﾗﾘｱ併用混合"
        '
        'cbbx_filaria_style
        '
        Me.cbbx_filaria_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_filaria_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_filaria_style.FormattingEnabled = True
        Me.cbbx_filaria_style.Items.AddRange(New Object() {ap.ihd, ap.ihe})
        Me.cbbx_filaria_style.Location = New System.Drawing.Point(143, 84)
        Me.cbbx_filaria_style.Name = "cbbx_filaria_style"
        Me.cbbx_filaria_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_filaria_style.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(11, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 15)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "フィラリア単独"
        '
        'cbbx_vac_style
        '
        Me.cbbx_vac_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_vac_style.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_vac_style.FormattingEnabled = True
        Me.cbbx_vac_style.Items.AddRange(New Object() {ap.ihd, ap.ihe})
        Me.cbbx_vac_style.Location = New System.Drawing.Point(143, 51)
        Me.cbbx_vac_style.Name = "cbbx_vac_style"
        Me.cbbx_vac_style.Size = New System.Drawing.Size(195, 23)
        Me.cbbx_vac_style.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(11, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 15)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "フィラリア検査"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 15)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "ネコ科定期健診"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(11, 158)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(115, 15)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "狂犬病ワクチン"
        '
        'DialogPvntPrtStyle
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(704, 526)
        ' Without a control box the title bar shows no close button, and the dialog is left
        ' through its own buttons.
        Me.ControlBox = False
        ' Add order sets the z-order, with earlier controls on top. The three areas do not
        ' overlap, so the order only matters if they are moved to overlap.
        Me.Controls.Add(Me.gbx_prt_pos)
        Me.Controls.Add(Me.gbx_prt_style)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntPrtStyle"
        Me.ShowInTaskbar = False
        ' CenterParent centres the dialog over its owner when it is shown with ShowDialog.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ネコ科請求書発行指示"
        ' ResumeLayout(False) re-enables layout without running it at once. The PerformLayout call
        ' after each group then runs one pass, so AutoSize children get measured. The form's own
        ' ResumeLayout comes last, after all of its containers are resumed.
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_prt_pos.ResumeLayout(False)
        Me.gbx_prt_pos.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        ' EndInit runs after both limits are set, so the default Value of 0 is checked against the
        ' final -5 to 5 range.
        CType(Me.updown_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_prt_style.ResumeLayout(False)
        Me.gbx_prt_style.PerformLayout()
        Me.gbx_kyoken_postpone_color.ResumeLayout(False)
        Me.gbx_kyoken_postpone_color.PerformLayout()
        Me.gbx_vac_color.ResumeLayout(False)
        Me.gbx_vac_color.PerformLayout()
        Me.gbx_filaria_color.ResumeLayout(False)
        Me.gbx_filaria_color.PerformLayout()
        Me.gbx_fila_kensa_color.ResumeLayout(False)
        Me.gbx_fila_kensa_color.PerformLayout()
        Me.gbx_kyoken_color.ResumeLayout(False)
        Me.gbx_kyoken_color.PerformLayout()
        Me.gbx_neko_kensa_color.ResumeLayout(False)
        Me.gbx_neko_kensa_color.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
