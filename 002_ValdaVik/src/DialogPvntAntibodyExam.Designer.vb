Partial Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntAntibodyExam))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.cbbx_pet_kind = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.c1fg_vacchk = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_vacchk_edit_item = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_vacchk_ryokin_price = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_vacchk_ryokin_name = New System.Windows.Forms.Label()
        Me.tbx_vacchk_ryokin_no = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_abt_edit_item = New System.Windows.Forms.Button()
        Me.lbl_abt_cap = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_abt_ryokin_price = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_abt_ryokin_name = New System.Windows.Forms.Label()
        Me.tbx_abt_ryokin_no = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.c1fg_abt = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1tab = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1fg_abt_result = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lbl_abt_name = New System.Windows.Forms.Label()
        Me.lbl_guide_line = New System.Windows.Forms.Label()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.lbl_vacchk_cap = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_vacchk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_abt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1tab.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.c1fg_abt_result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 636)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(604, 48)
        Me.pnl_btns.TabIndex = 7
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(427, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(80, 27)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK(&O)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(513, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(80, 27)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル(&C)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'cbbx_pet_kind
        '
        Me.cbbx_pet_kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_pet_kind.FormattingEnabled = True
        Me.cbbx_pet_kind.Items.AddRange(New Object() {"犬", "猫"})
        Me.cbbx_pet_kind.Location = New System.Drawing.Point(78, 12)
        Me.cbbx_pet_kind.Name = "cbbx_pet_kind"
        Me.cbbx_pet_kind.Size = New System.Drawing.Size(102, 23)
        Me.cbbx_pet_kind.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "ペット種別"
        '
        'c1fg_vacchk
        '
        Me.c1fg_vacchk.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_vacchk.AllowEditing = False
        Me.c1fg_vacchk.ColumnInfo = resources.GetString("c1fg_vacchk.ColumnInfo")
        Me.c1fg_vacchk.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_vacchk.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.c1fg_vacchk.Location = New System.Drawing.Point(20, 40)
        Me.c1fg_vacchk.Name = "c1fg_vacchk"
        Me.c1fg_vacchk.Rows.Count = 1
        Me.c1fg_vacchk.Rows.DefaultSize = 19
        Me.c1fg_vacchk.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fg_vacchk.Size = New System.Drawing.Size(527, 320)
        Me.c1fg_vacchk.StyleInfo = resources.GetString("c1fg_vacchk.StyleInfo")
        Me.c1fg_vacchk.TabIndex = 0
        '
        'btn_vacchk_edit_item
        '
        Me.btn_vacchk_edit_item.Location = New System.Drawing.Point(473, 362)
        Me.btn_vacchk_edit_item.Name = "btn_vacchk_edit_item"
        Me.btn_vacchk_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_vacchk_edit_item.TabIndex = 1
        Me.btn_vacchk_edit_item.Text = "編集(&E)"
        Me.btn_vacchk_edit_item.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl_vacchk_ryokin_price)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_vacchk_ryokin_name)
        Me.GroupBox1.Controls.Add(Me.tbx_vacchk_ryokin_no)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 390)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 135)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.Location = New System.Drawing.Point(12, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 14)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "検査を受けて、抗体を獲得している事を確認された方は、ペットシッター向け予防ケア"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "料金"
        '
        'lbl_vacchk_ryokin_price
        '
        Me.lbl_vacchk_ryokin_price.AutoSize = True
        Me.lbl_vacchk_ryokin_price.Location = New System.Drawing.Point(97, 71)
        Me.lbl_vacchk_ryokin_price.Name = "lbl_vacchk_ryokin_price"
        Me.lbl_vacchk_ryokin_price.Size = New System.Drawing.Size(71, 15)
        Me.lbl_vacchk_ryokin_price.TabIndex = 7
        Me.lbl_vacchk_ryokin_price.Text = "<price_text>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "料金名"
        '
        'lbl_vacchk_ryokin_name
        '
        Me.lbl_vacchk_ryokin_name.AutoSize = True
        Me.lbl_vacchk_ryokin_name.Location = New System.Drawing.Point(97, 48)
        Me.lbl_vacchk_ryokin_name.Name = "lbl_vacchk_ryokin_name"
        Me.lbl_vacchk_ryokin_name.Size = New System.Drawing.Size(67, 15)
        Me.lbl_vacchk_ryokin_name.TabIndex = 7
        Me.lbl_vacchk_ryokin_name.Text = "<name_text>"
        '
        'tbx_vacchk_ryokin_no
        '
        Me.tbx_vacchk_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_vacchk_ryokin_no.MaxLength = 5
        Me.tbx_vacchk_ryokin_no.Name = "tbx_vacchk_ryokin_no"
        Me.tbx_vacchk_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_vacchk_ryokin_no.TabIndex = 0
        Me.tbx_vacchk_ryokin_no.Text = "99999"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "メニュー番号"
        '
        'btn_abt_edit_item
        '
        Me.btn_abt_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abt_edit_item.Location = New System.Drawing.Point(472, 322)
        Me.btn_abt_edit_item.Name = "btn_abt_edit_item"
        Me.btn_abt_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_abt_edit_item.TabIndex = 13
        Me.btn_abt_edit_item.Text = "編集(&E)"
        Me.btn_abt_edit_item.UseVisualStyleBackColor = True
        '
        'lbl_abt_cap
        '
        Me.lbl_abt_cap.AutoSize = True
        Me.lbl_abt_cap.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_abt_cap.Location = New System.Drawing.Point(20, 19)
        Me.lbl_abt_cap.Name = "lbl_abt_cap"
        Me.lbl_abt_cap.Size = New System.Drawing.Size(83, 15)
        Me.lbl_abt_cap.TabIndex = 11
        Me.lbl_abt_cap.Text = "ワクチン名："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbl_abt_ryokin_price)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbl_abt_ryokin_name)
        Me.GroupBox2.Controls.Add(Me.tbx_abt_ryokin_no)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 390)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(527, 135)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.Location = New System.Drawing.Point(12, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(389, 14)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "β：検査を受けた結果、一部のワクチンについては抗体獲得が確認された場合は"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "料金"
        '
        'lbl_abt_ryokin_price
        '
        Me.lbl_abt_ryokin_price.AutoSize = True
        Me.lbl_abt_ryokin_price.Location = New System.Drawing.Point(97, 71)
        Me.lbl_abt_ryokin_price.Name = "lbl_abt_ryokin_price"
        Me.lbl_abt_ryokin_price.Size = New System.Drawing.Size(45, 15)
        Me.lbl_abt_ryokin_price.TabIndex = 7
        Me.lbl_abt_ryokin_price.Text = "<text>"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "料金名"
        '
        'lbl_abt_ryokin_name
        '
        Me.lbl_abt_ryokin_name.AutoSize = True
        Me.lbl_abt_ryokin_name.Location = New System.Drawing.Point(97, 48)
        Me.lbl_abt_ryokin_name.Name = "lbl_abt_ryokin_name"
        Me.lbl_abt_ryokin_name.Size = New System.Drawing.Size(52, 15)
        Me.lbl_abt_ryokin_name.TabIndex = 7
        Me.lbl_abt_ryokin_name.Text = "<text>"
        '
        'tbx_abt_ryokin_no
        '
        Me.tbx_abt_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_abt_ryokin_no.MaxLength = 5
        Me.tbx_abt_ryokin_no.Name = "tbx_abt_ryokin_no"
        Me.tbx_abt_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_abt_ryokin_no.TabIndex = 0
        Me.tbx_abt_ryokin_no.Text = "99999"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "メニュー番号"
        '
        'c1fg_abt
        '
        Me.c1fg_abt.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_abt.ColumnInfo = resources.GetString("c1fg_abt.ColumnInfo")
        Me.c1fg_abt.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_abt.Location = New System.Drawing.Point(20, 40)
        Me.c1fg_abt.Name = "c1fg_abt"
        Me.c1fg_abt.Rows.Count = 4
        Me.c1fg_abt.Rows.DefaultSize = 21
        Me.c1fg_abt.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_abt.Size = New System.Drawing.Size(220, 89)
        Me.c1fg_abt.TabIndex = 7
        '
        'c1tab
        '
        Me.c1tab.AcceptsCtrlTab = False
        Me.c1tab.Animate = False
        Me.c1tab.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.c1tab.Controls.Add(Me.C1DockingTabPage1)
        Me.c1tab.Controls.Add(Me.C1DockingTabPage2)
        Me.c1tab.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.c1tab.Indent = 0
        Me.c1tab.KeepClosedPages = False
        Me.c1tab.Location = New System.Drawing.Point(16, 49)
        Me.c1tab.Name = "c1tab"
        Me.c1tab.Padding = New System.Drawing.Point(21, 3)
        Me.c1tab.SelectedTabBold = True
        Me.c1tab.Size = New System.Drawing.Size(570, 570)
        Me.c1tab.TabAreaSpacing = 0
        Me.c1tab.TabIndex = 16
        Me.c1tab.TabsCanFocus = False
        Me.c1tab.TabsSpacing = -1
        Me.c1tab.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.c1fg_abt_result)
        Me.C1DockingTabPage1.Controls.Add(Me.lbl_abt_name)
        Me.C1DockingTabPage1.Controls.Add(Me.lbl_abt_cap)
        Me.C1DockingTabPage1.Controls.Add(Me.btn_abt_edit_item)
        Me.C1DockingTabPage1.Controls.Add(Me.c1fg_abt)
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox2)
        Me.C1DockingTabPage1.Controls.Add(Me.lbl_guide_line)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(568, 544)
        Me.C1DockingTabPage1.TabForeColor = System.Drawing.Color.Black
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "抗体価検査"
        '
        'c1fg_abt_result
        '
        Me.c1fg_abt_result.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_abt_result.AllowEditing = False
        Me.c1fg_abt_result.ColumnInfo = resources.GetString("c1fg_abt_result.ColumnInfo")
        Me.c1fg_abt_result.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_abt_result.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_abt_result.Location = New System.Drawing.Point(20, 170)
        Me.c1fg_abt_result.Name = "c1fg_abt_result"
        Me.c1fg_abt_result.Rows.Count = 4
        Me.c1fg_abt_result.Rows.DefaultSize = 20
        Me.c1fg_abt_result.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_abt_result.Size = New System.Drawing.Size(527, 151)
        Me.c1fg_abt_result.TabIndex = 17
        '
        'lbl_abt_name
        '
        Me.lbl_abt_name.AutoSize = True
        Me.lbl_abt_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_abt_name.Location = New System.Drawing.Point(20, 150)
        Me.lbl_abt_name.Name = "lbl_abt_name"
        Me.lbl_abt_name.Size = New System.Drawing.Size(55, 15)
        Me.lbl_abt_name.TabIndex = 11
        Me.lbl_abt_name.Text = "結果："
        '
        'lbl_guide_line
        '
        Me.lbl_guide_line.Location = New System.Drawing.Point(237, 74)
        Me.lbl_guide_line.Name = "lbl_guide_line"
        Me.lbl_guide_line.Size = New System.Drawing.Size(26, 95)
        Me.lbl_guide_line.TabIndex = 18
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.lbl_vacchk_cap)
        Me.C1DockingTabPage2.Controls.Add(Me.c1fg_vacchk)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage2.Controls.Add(Me.btn_vacchk_edit_item)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(568, 544)
        Me.C1DockingTabPage2.TabForeColor = System.Drawing.Color.Black
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "ワクチンチェック"
        '
        'lbl_vacchk_cap
        '
        Me.lbl_vacchk_cap.AutoSize = True
        Me.lbl_vacchk_cap.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_vacchk_cap.Location = New System.Drawing.Point(20, 19)
        Me.lbl_vacchk_cap.Name = "lbl_vacchk_cap"
        Me.lbl_vacchk_cap.Size = New System.Drawing.Size(101, 15)
        Me.lbl_vacchk_cap.TabIndex = 12
        Me.lbl_vacchk_cap.Text = "ワクチン一覧"
        '
        'DialogPvntAntibodyExam
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 684)
        Me.Controls.Add(Me.c1tab)
        Me.Controls.Add(Me.cbbx_pet_kind)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntAntibodyExam"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_vacchk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.c1fg_abt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1tab.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        CType(Me.c1fg_abt_result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
