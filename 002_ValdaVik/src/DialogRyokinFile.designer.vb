Partial Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.pnl_btns = New System.Windows.Forms.Panel()
		Me.link_import_info = New System.Windows.Forms.LinkLabel()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.btn_close = New System.Windows.Forms.Button()
		Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
		Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
		Me.pnl_export = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.lbl_export_msg = New System.Windows.Forms.Label()
		Me.lbl_export_range_warn = New System.Windows.Forms.Label()
		Me.lbl_export_type_warn = New System.Windows.Forms.Label()
		Me.gbx_export_type = New System.Windows.Forms.GroupBox()
		Me.lbl_export_xls_warning = New System.Windows.Forms.Label()
		Me.rbtn_export_xls = New System.Windows.Forms.RadioButton()
		Me.rbtn_export_csv = New System.Windows.Forms.RadioButton()
		Me.btn_export = New System.Windows.Forms.Button()
		Me.gbx_export_range = New System.Windows.Forms.GroupBox()
		Me.rbtn_export_range_category = New System.Windows.Forms.RadioButton()
		Me.rbtn_export_range_all = New System.Windows.Forms.RadioButton()
		Me.lbl_export_category_name = New System.Windows.Forms.Label()
		Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
		Me.pnl_import = New System.Windows.Forms.Panel()
		Me.lbl_import_range_warn = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.rbtn_import_range_category = New System.Windows.Forms.RadioButton()
		Me.rbtn_import_range_all = New System.Windows.Forms.RadioButton()
		Me.lbl_import_category_name = New System.Windows.Forms.Label()
		Me.lbl_import_method_warn = New System.Windows.Forms.Label()
		Me.lbl_import_type_warn = New System.Windows.Forms.Label()
		Me.pnl_import_info = New System.Windows.Forms.Panel()
		Me.lbl_import_info_msg = New System.Windows.Forms.Label()
		Me.btn_import = New System.Windows.Forms.Button()
		Me.gbx_import_type = New System.Windows.Forms.GroupBox()
		Me.lbl_import_type_csv_warn = New System.Windows.Forms.Label()
		Me.rbtn_import_tabtxt = New System.Windows.Forms.RadioButton()
		Me.lbl_import_xls_warning = New System.Windows.Forms.Label()
		Me.rbtn_import_xls = New System.Windows.Forms.RadioButton()
		Me.rbtn_import_csv = New System.Windows.Forms.RadioButton()
		Me.gbx_import_method = New System.Windows.Forms.GroupBox()
		Me.rbtn_import_override = New System.Windows.Forms.RadioButton()
		Me.rbtn_import_leave_org = New System.Windows.Forms.RadioButton()
		Me.rbtn_import_new = New System.Windows.Forms.RadioButton()
		Me.btn_dummy = New System.Windows.Forms.Button()
		Me.C1XLBook1 = New C1.C1Excel.C1XLBook()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.pnl_btns.SuspendLayout()
		CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.C1DockingTab1.SuspendLayout()
		Me.C1DockingTabPage1.SuspendLayout()
		Me.pnl_export.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.gbx_export_type.SuspendLayout()
		Me.gbx_export_range.SuspendLayout()
		Me.C1DockingTabPage2.SuspendLayout()
		Me.pnl_import.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.pnl_import_info.SuspendLayout()
		Me.gbx_import_type.SuspendLayout()
		Me.gbx_import_method.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnl_btns
		'
		Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnl_btns.BackColor = Global.ValdaVik.My.Resources.Resource1.BackColor_base_window
		Me.pnl_btns.Controls.Add(Me.link_import_info)
		Me.pnl_btns.Controls.Add(Me.Label3)
		Me.pnl_btns.Controls.Add(Me.btn_close)
		Me.pnl_btns.Location = New System.Drawing.Point(0, 495)
		Me.pnl_btns.Name = "pnl_btns"
		Me.pnl_btns.Size = New System.Drawing.Size(694, 46)
		Me.pnl_btns.TabIndex = 2
		'
		'link_import_info
		'
		Me.link_import_info.AutoSize = True
		Me.link_import_info.Location = New System.Drawing.Point(24, 24)
		Me.link_import_info.Name = "link_import_info"
		Me.link_import_info.Size = New System.Drawing.Size(174, 15)
		Me.link_import_info.TabIndex = 71
		Me.link_import_info.TabStop = True
		Me.link_import_info.Text = ("インポート時の仕様について")
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.5!, System.Drawing.FontStyle.Bold)
		Me.Label3.Location = New System.Drawing.Point(10, 4)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(243, 20)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = ("インポート・エクスポートの設定")
		'
		'btn_close
		'
		Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btn_close.Location = New System.Drawing.Point(607, 11)
		Me.btn_close.Name = "btn_close"
		Me.btn_close.Size = New System.Drawing.Size(75, 25)
		Me.btn_close.TabIndex = 1
		Me.btn_close.Text = ("閉じる")
		Me.btn_close.UseVisualStyleBackColor = True
		'
		'C1DockingTab1
		'
		Me.C1DockingTab1.AcceptsCtrlTab = False
		Me.C1DockingTab1.Animate = False
		Me.C1DockingTab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(65, Byte), Integer))
		Me.C1DockingTab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
		Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
		Me.C1DockingTab1.Indent = 0
		Me.C1DockingTab1.Location = New System.Drawing.Point(23, 52)
		Me.C1DockingTab1.Name = "C1DockingTab1"
		Me.C1DockingTab1.Padding = New System.Drawing.Point(10, 5)
		Me.C1DockingTab1.SelectedIndex = 1
		Me.C1DockingTab1.SelectedTabBold = True
		Me.C1DockingTab1.Size = New System.Drawing.Size(649, 422)
		Me.C1DockingTab1.TabAreaSpacing = 0
		Me.C1DockingTab1.TabIndex = 1
		Me.C1DockingTab1.TabsCanFocus = False
		Me.C1DockingTab1.TabsSpacing = -1
		Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
		'
		'C1DockingTabPage1
		'
		Me.C1DockingTabPage1.Controls.Add(Me.pnl_export)
		Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 29)
		Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
		Me.C1DockingTabPage1.Size = New System.Drawing.Size(647, 392)
		Me.C1DockingTabPage1.TabBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.C1DockingTabPage1.TabBackColorSelected = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.C1DockingTabPage1.TabIndex = 0
		Me.C1DockingTabPage1.Text = ("エクスポート")
		'
		'pnl_export
		'
		Me.pnl_export.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnl_export.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.pnl_export.Controls.Add(Me.Panel1)
		Me.pnl_export.Controls.Add(Me.lbl_export_range_warn)
		Me.pnl_export.Controls.Add(Me.lbl_export_type_warn)
		Me.pnl_export.Controls.Add(Me.gbx_export_type)
		Me.pnl_export.Controls.Add(Me.btn_export)
		Me.pnl_export.Controls.Add(Me.gbx_export_range)
		Me.pnl_export.Location = New System.Drawing.Point(0, 0)
		Me.pnl_export.Name = "pnl_export"
		Me.pnl_export.Size = New System.Drawing.Size(647, 392)
		Me.pnl_export.TabIndex = 70
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(236, Byte), Integer))
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1.Controls.Add(Me.lbl_export_msg)
		Me.Panel1.Location = New System.Drawing.Point(14, 309)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(620, 75)
		Me.Panel1.TabIndex = 71
		'
		'lbl_export_msg
		'
		Me.lbl_export_msg.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl_export_msg.Location = New System.Drawing.Point(10, 10)
		Me.lbl_export_msg.Name = "lbl_export_msg"
		Me.lbl_export_msg.Size = New System.Drawing.Size(583, 55)
		Me.lbl_export_msg.TabIndex = 69
		Me.lbl_export_msg.Text = ("「エクスポート」ボタンをクリックすると、保存先を指定するためのダイアログが開きます。任意の場所にファイル" & _
                "を保存してください。")
		'
		'lbl_export_range_warn
		'
		Me.lbl_export_range_warn.AutoSize = True
		Me.lbl_export_range_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!)
		Me.lbl_export_range_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_export_range_warn.Location = New System.Drawing.Point(460, 23)
		Me.lbl_export_range_warn.Name = "lbl_export_range_warn"
		Me.lbl_export_range_warn.Size = New System.Drawing.Size(102, 30)
		Me.lbl_export_range_warn.TabIndex = 68
		Me.lbl_export_range_warn.Text = ("エクスポート対象を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定してください。")
		Me.lbl_export_range_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbl_export_range_warn.Visible = False
		'
		'lbl_export_type_warn
		'
		Me.lbl_export_type_warn.AutoSize = True
		Me.lbl_export_type_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!)
		Me.lbl_export_type_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_export_type_warn.Location = New System.Drawing.Point(380, 106)
		Me.lbl_export_type_warn.Name = "lbl_export_type_warn"
		Me.lbl_export_type_warn.Size = New System.Drawing.Size(102, 30)
		Me.lbl_export_type_warn.TabIndex = 68
		Me.lbl_export_type_warn.Text = ("エクスポート形式を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選択してください。")
		Me.lbl_export_type_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbl_export_type_warn.Visible = False
		'
		'gbx_export_type
		'
		Me.gbx_export_type.Controls.Add(Me.lbl_export_xls_warning)
		Me.gbx_export_type.Controls.Add(Me.rbtn_export_xls)
		Me.gbx_export_type.Controls.Add(Me.rbtn_export_csv)
		Me.gbx_export_type.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gbx_export_type.Location = New System.Drawing.Point(15, 96)
		Me.gbx_export_type.Name = "gbx_export_type"
		Me.gbx_export_type.Size = New System.Drawing.Size(360, 75)
		Me.gbx_export_type.TabIndex = 67
		Me.gbx_export_type.TabStop = False
		Me.gbx_export_type.Text = ("エクスポート形式")
		'
		'lbl_export_xls_warning
		'
		Me.lbl_export_xls_warning.AutoSize = True
		Me.lbl_export_xls_warning.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 7.0!)
		Me.lbl_export_xls_warning.ForeColor = System.Drawing.Color.Red
		Me.lbl_export_xls_warning.Location = New System.Drawing.Point(128, 48)
		Me.lbl_export_xls_warning.Name = "lbl_export_xls_warning"
		Me.lbl_export_xls_warning.Size = New System.Drawing.Size(223, 13)
		Me.lbl_export_xls_warning.TabIndex = 50
		Me.lbl_export_xls_warning.Text = ("※数値は約12桁を超えると科学表記に変換されます。")
		Me.lbl_export_xls_warning.Visible = False
		'
		'rbtn_export_xls
		'
		Me.rbtn_export_xls.AutoSize = True
		Me.rbtn_export_xls.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_export_xls.Location = New System.Drawing.Point(12, 45)
		Me.rbtn_export_xls.Name = "rbtn_export_xls"
		Me.rbtn_export_xls.Size = New System.Drawing.Size(123, 19)
		Me.rbtn_export_xls.TabIndex = 49
		Me.rbtn_export_xls.TabStop = True
		Me.rbtn_export_xls.Text = ("Excel形式(.xlsx)")
		Me.rbtn_export_xls.UseVisualStyleBackColor = True
		'
		'rbtn_export_csv
		'
		Me.rbtn_export_csv.AutoSize = True
		Me.rbtn_export_csv.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_export_csv.Location = New System.Drawing.Point(12, 22)
		Me.rbtn_export_csv.Name = "rbtn_export_csv"
		Me.rbtn_export_csv.Size = New System.Drawing.Size(124, 19)
		Me.rbtn_export_csv.TabIndex = 48
		Me.rbtn_export_csv.TabStop = True
		Me.rbtn_export_csv.Text = ("CSV形式(.csv)")
		Me.rbtn_export_csv.UseVisualStyleBackColor = True
		'
		'btn_export
		'
		Me.btn_export.AutoSize = True
		Me.btn_export.Location = New System.Drawing.Point(489, 274)
		Me.btn_export.Name = "btn_export"
		Me.btn_export.Size = New System.Drawing.Size(145, 28)
		Me.btn_export.TabIndex = 1
		Me.btn_export.Text = ("エクスポート")
		Me.btn_export.UseVisualStyleBackColor = True
		'
		'gbx_export_range
		'
		Me.gbx_export_range.Controls.Add(Me.rbtn_export_range_category)
		Me.gbx_export_range.Controls.Add(Me.rbtn_export_range_all)
		Me.gbx_export_range.Controls.Add(Me.lbl_export_category_name)
		Me.gbx_export_range.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gbx_export_range.Location = New System.Drawing.Point(15, 14)
		Me.gbx_export_range.Name = "gbx_export_range"
		Me.gbx_export_range.Size = New System.Drawing.Size(440, 75)
		Me.gbx_export_range.TabIndex = 0
		Me.gbx_export_range.TabStop = False
		Me.gbx_export_range.Text = ("エクスポート対象")
		'
		'rbtn_export_range_category
		'
		Me.rbtn_export_range_category.AutoSize = True
		Me.rbtn_export_range_category.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_export_range_category.Location = New System.Drawing.Point(12, 45)
		Me.rbtn_export_range_category.Name = "rbtn_export_range_category"
		Me.rbtn_export_range_category.Size = New System.Drawing.Size(177, 19)
		Me.rbtn_export_range_category.TabIndex = 0
		Me.rbtn_export_range_category.TabStop = True
		Me.rbtn_export_range_category.Text = ("カテゴリ『　　　　　　　　』")
		Me.rbtn_export_range_category.UseVisualStyleBackColor = True
		'
		'rbtn_export_range_all
		'
		Me.rbtn_export_range_all.AutoSize = True
		Me.rbtn_export_range_all.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_export_range_all.Location = New System.Drawing.Point(12, 22)
		Me.rbtn_export_range_all.Name = "rbtn_export_range_all"
		Me.rbtn_export_range_all.Size = New System.Drawing.Size(108, 19)
		Me.rbtn_export_range_all.TabIndex = 0
		Me.rbtn_export_range_all.TabStop = True
		Me.rbtn_export_range_all.Text = ("ファイル全体")
		Me.rbtn_export_range_all.UseVisualStyleBackColor = True
		'
		'lbl_export_category_name
		'
		Me.lbl_export_category_name.AutoSize = True
		Me.lbl_export_category_name.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl_export_category_name.Location = New System.Drawing.Point(181, 45)
		Me.lbl_export_category_name.Name = "lbl_export_category_name"
		Me.lbl_export_category_name.Size = New System.Drawing.Size(116, 18)
		Me.lbl_export_category_name.TabIndex = 1
		Me.lbl_export_category_name.Text = ("CategoryName")
		'
		'C1DockingTabPage2
		'
		Me.C1DockingTabPage2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.C1DockingTabPage2.Controls.Add(Me.pnl_import)
		Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 29)
		Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
		Me.C1DockingTabPage2.Size = New System.Drawing.Size(647, 392)
		Me.C1DockingTabPage2.TabBackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.C1DockingTabPage2.TabBackColorSelected = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.C1DockingTabPage2.TabIndex = 1
		Me.C1DockingTabPage2.Text = ("インポート")
		'
		'pnl_import
		'
		Me.pnl_import.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnl_import.BackColor = Global.ValdaVik.My.Resources.Resource1.BackColor_base_panel
		Me.pnl_import.Controls.Add(Me.lbl_import_range_warn)
		Me.pnl_import.Controls.Add(Me.GroupBox1)
		Me.pnl_import.Controls.Add(Me.lbl_import_method_warn)
		Me.pnl_import.Controls.Add(Me.lbl_import_type_warn)
		Me.pnl_import.Controls.Add(Me.pnl_import_info)
		Me.pnl_import.Controls.Add(Me.btn_import)
		Me.pnl_import.Controls.Add(Me.gbx_import_type)
		Me.pnl_import.Controls.Add(Me.gbx_import_method)
		Me.pnl_import.Location = New System.Drawing.Point(0, 0)
		Me.pnl_import.Name = "pnl_import"
		Me.pnl_import.Size = New System.Drawing.Size(647, 392)
		Me.pnl_import.TabIndex = 0
		'
		'lbl_import_range_warn
		'
		Me.lbl_import_range_warn.AutoSize = True
		Me.lbl_import_range_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!)
		Me.lbl_import_range_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_import_range_warn.Location = New System.Drawing.Point(460, 23)
		Me.lbl_import_range_warn.Name = "lbl_import_range_warn"
		Me.lbl_import_range_warn.Size = New System.Drawing.Size(102, 30)
		Me.lbl_import_range_warn.TabIndex = 74
		Me.lbl_import_range_warn.Text = ("インポート対象を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定してください。")
		Me.lbl_import_range_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbl_import_range_warn.Visible = False
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.rbtn_import_range_category)
		Me.GroupBox1.Controls.Add(Me.rbtn_import_range_all)
		Me.GroupBox1.Controls.Add(Me.lbl_import_category_name)
		Me.GroupBox1.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(15, 14)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(440, 72)
		Me.GroupBox1.TabIndex = 73
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = ("インポート対象")
		'
		'rbtn_import_range_category
		'
		Me.rbtn_import_range_category.AutoSize = True
		Me.rbtn_import_range_category.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_range_category.Location = New System.Drawing.Point(12, 45)
		Me.rbtn_import_range_category.Name = "rbtn_import_range_category"
		Me.rbtn_import_range_category.Size = New System.Drawing.Size(177, 19)
		Me.rbtn_import_range_category.TabIndex = 72
		Me.rbtn_import_range_category.TabStop = True
		Me.rbtn_import_range_category.Text = ("カテゴリ『　　　　　　　　』")
		Me.rbtn_import_range_category.UseVisualStyleBackColor = True
		'
		'rbtn_import_range_all
		'
		Me.rbtn_import_range_all.AutoSize = True
		Me.rbtn_import_range_all.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_range_all.Location = New System.Drawing.Point(12, 22)
		Me.rbtn_import_range_all.Name = "rbtn_import_range_all"
		Me.rbtn_import_range_all.Size = New System.Drawing.Size(108, 19)
		Me.rbtn_import_range_all.TabIndex = 71
		Me.rbtn_import_range_all.TabStop = True
		Me.rbtn_import_range_all.Text = ("ファイル全体")
		Me.rbtn_import_range_all.UseVisualStyleBackColor = True
		'
		'lbl_import_category_name
		'
		Me.lbl_import_category_name.AutoSize = True
		Me.lbl_import_category_name.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl_import_category_name.Location = New System.Drawing.Point(181, 45)
		Me.lbl_import_category_name.Name = "lbl_import_category_name"
		Me.lbl_import_category_name.Size = New System.Drawing.Size(116, 18)
		Me.lbl_import_category_name.TabIndex = 73
		Me.lbl_import_category_name.Text = ("CategoryName")
		'
		'lbl_import_method_warn
		'
		Me.lbl_import_method_warn.AutoSize = True
		Me.lbl_import_method_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!)
		Me.lbl_import_method_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_import_method_warn.Location = New System.Drawing.Point(460, 106)
		Me.lbl_import_method_warn.Name = "lbl_import_method_warn"
		Me.lbl_import_method_warn.Size = New System.Drawing.Size(102, 30)
		Me.lbl_import_method_warn.TabIndex = 72
		Me.lbl_import_method_warn.Text = ("インポート方法を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設定してください。")
		Me.lbl_import_method_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbl_import_method_warn.Visible = False
		'
		'lbl_import_type_warn
		'
		Me.lbl_import_type_warn.AutoSize = True
		Me.lbl_import_type_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!)
		Me.lbl_import_type_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_import_type_warn.Location = New System.Drawing.Point(380, 207)
		Me.lbl_import_type_warn.Name = "lbl_import_type_warn"
		Me.lbl_import_type_warn.Size = New System.Drawing.Size(102, 30)
		Me.lbl_import_type_warn.TabIndex = 71
		Me.lbl_import_type_warn.Text = ("エクスポート形式を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選択してください。")
		Me.lbl_import_type_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lbl_import_type_warn.Visible = False
		'
		'pnl_import_info
		'
		Me.pnl_import_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(236, Byte), Integer))
		Me.pnl_import_info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnl_import_info.Controls.Add(Me.lbl_import_info_msg)
		Me.pnl_import_info.Location = New System.Drawing.Point(14, 309)
		Me.pnl_import_info.Name = "pnl_import_info"
		Me.pnl_import_info.Size = New System.Drawing.Size(620, 75)
		Me.pnl_import_info.TabIndex = 70
		'
		'lbl_import_info_msg
		'
		Me.lbl_import_info_msg.AutoSize = True
		Me.lbl_import_info_msg.Location = New System.Drawing.Point(10, 10)
		Me.lbl_import_info_msg.Margin = New System.Windows.Forms.Padding(3)
		Me.lbl_import_info_msg.Name = "lbl_import_info_msg"
		Me.lbl_import_info_msg.Size = New System.Drawing.Size(593, 45)
		Me.lbl_import_info_msg.TabIndex = 1
		Me.lbl_import_info_msg.Text = ("「インポート対象」、「インポート形式」、「インポート方法」が全て正しく選択されたとき、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        " 「インポート」ボタンをクリックすると、インポート元を指定するためのダイアログが開きます。" & _
            "インポートするファイルを選択してください。")
		'
		'btn_import
		'
		Me.btn_import.AutoSize = True
		Me.btn_import.Location = New System.Drawing.Point(462, 274)
		Me.btn_import.Name = "btn_import"
		Me.btn_import.Size = New System.Drawing.Size(172, 28)
		Me.btn_import.TabIndex = 69
		Me.btn_import.Text = ("インポート")
		Me.btn_import.UseVisualStyleBackColor = True
		'
		'gbx_import_type
		'
		Me.gbx_import_type.Controls.Add(Me.lbl_import_type_csv_warn)
		Me.gbx_import_type.Controls.Add(Me.rbtn_import_tabtxt)
		Me.gbx_import_type.Controls.Add(Me.lbl_import_xls_warning)
		Me.gbx_import_type.Controls.Add(Me.rbtn_import_xls)
		Me.gbx_import_type.Controls.Add(Me.rbtn_import_csv)
		Me.gbx_import_type.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gbx_import_type.Location = New System.Drawing.Point(15, 198)
		Me.gbx_import_type.Name = "gbx_import_type"
		Me.gbx_import_type.Size = New System.Drawing.Size(360, 91)
		Me.gbx_import_type.TabIndex = 68
		Me.gbx_import_type.TabStop = False
		Me.gbx_import_type.Text = ("エクスポート形式")
		'
		'lbl_import_type_csv_warn
		'
		Me.lbl_import_type_csv_warn.AutoSize = True
		Me.lbl_import_type_csv_warn.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl_import_type_csv_warn.ForeColor = System.Drawing.Color.Red
		Me.lbl_import_type_csv_warn.Location = New System.Drawing.Point(82, 0)
		Me.lbl_import_type_csv_warn.Name = "lbl_import_type_csv_warn"
		Me.lbl_import_type_csv_warn.Size = New System.Drawing.Size(163, 14)
		Me.lbl_import_type_csv_warn.TabIndex = 52
		Me.lbl_import_type_csv_warn.Text = ("CSV形式は半角カンマ区切り")
		Me.lbl_import_type_csv_warn.Visible = False
		'
		'rbtn_import_tabtxt
		'
		Me.rbtn_import_tabtxt.AutoSize = True
		Me.rbtn_import_tabtxt.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_tabtxt.Location = New System.Drawing.Point(10, 62)
		Me.rbtn_import_tabtxt.Name = "rbtn_import_tabtxt"
		Me.rbtn_import_tabtxt.Size = New System.Drawing.Size(147, 19)
		Me.rbtn_import_tabtxt.TabIndex = 51
		Me.rbtn_import_tabtxt.TabStop = True
		Me.rbtn_import_tabtxt.Text = ("タブ区切りテキスト(.txt)")
		Me.rbtn_import_tabtxt.UseVisualStyleBackColor = True
		'
		'lbl_import_xls_warning
		'
		Me.lbl_import_xls_warning.AutoSize = True
		Me.lbl_import_xls_warning.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 7.0!)
		Me.lbl_import_xls_warning.ForeColor = System.Drawing.Color.Red
		Me.lbl_import_xls_warning.Location = New System.Drawing.Point(126, 44)
		Me.lbl_import_xls_warning.Name = "lbl_import_xls_warning"
		Me.lbl_import_xls_warning.Size = New System.Drawing.Size(223, 13)
		Me.lbl_import_xls_warning.TabIndex = 50
		Me.lbl_import_xls_warning.Text = ("※数値は約12桁を超えると科学表記に変換されます。")
		Me.lbl_import_xls_warning.Visible = False
		'
		'rbtn_import_xls
		'
		Me.rbtn_import_xls.AutoSize = True
		Me.rbtn_import_xls.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_xls.Location = New System.Drawing.Point(10, 41)
		Me.rbtn_import_xls.Name = "rbtn_import_xls"
		Me.rbtn_import_xls.Size = New System.Drawing.Size(123, 19)
		Me.rbtn_import_xls.TabIndex = 49
		Me.rbtn_import_xls.TabStop = True
		Me.rbtn_import_xls.Text = ("Excel形式(.xlsx)")
		Me.rbtn_import_xls.UseVisualStyleBackColor = True
		'
		'rbtn_import_csv
		'
		Me.rbtn_import_csv.AutoSize = True
		Me.rbtn_import_csv.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_csv.Location = New System.Drawing.Point(10, 20)
		Me.rbtn_import_csv.Name = "rbtn_import_csv"
		Me.rbtn_import_csv.Size = New System.Drawing.Size(124, 19)
		Me.rbtn_import_csv.TabIndex = 48
		Me.rbtn_import_csv.TabStop = True
		Me.rbtn_import_csv.Text = ("CSV形式(.csv)")
		Me.rbtn_import_csv.UseVisualStyleBackColor = True
		'
		'gbx_import_method
		'
		Me.gbx_import_method.Controls.Add(Me.rbtn_import_override)
		Me.gbx_import_method.Controls.Add(Me.rbtn_import_leave_org)
		Me.gbx_import_method.Controls.Add(Me.rbtn_import_new)
		Me.gbx_import_method.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.MS_Gothic), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gbx_import_method.Location = New System.Drawing.Point(15, 96)
		Me.gbx_import_method.Name = "gbx_import_method"
		Me.gbx_import_method.Size = New System.Drawing.Size(440, 93)
		Me.gbx_import_method.TabIndex = 1
		Me.gbx_import_method.TabStop = False
		Me.gbx_import_method.Text = ("インポート方法")
		'
		'rbtn_import_override
		'
		Me.rbtn_import_override.AutoSize = True
		Me.rbtn_import_override.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_override.Location = New System.Drawing.Point(11, 66)
		Me.rbtn_import_override.Name = "rbtn_import_override"
		Me.rbtn_import_override.Size = New System.Drawing.Size(417, 19)
		Me.rbtn_import_override.TabIndex = 0
		Me.rbtn_import_override.TabStop = True
		Me.rbtn_import_override.Text = ("選択ファイルの検索キーをもとに、データがある場合は上書き、無い場合は新規登録とします。")
		Me.rbtn_import_override.UseVisualStyleBackColor = True
		'
		'rbtn_import_leave_org
		'
		Me.rbtn_import_leave_org.AutoSize = True
		Me.rbtn_import_leave_org.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_leave_org.Location = New System.Drawing.Point(11, 43)
		Me.rbtn_import_leave_org.Name = "rbtn_import_leave_org"
		Me.rbtn_import_leave_org.Size = New System.Drawing.Size(298, 19)
		Me.rbtn_import_leave_org.TabIndex = 0
		Me.rbtn_import_leave_org.TabStop = True
		Me.rbtn_import_leave_org.Text = ("選択ファイルの検索キーをもとに、データを上書き")
		Me.rbtn_import_leave_org.UseVisualStyleBackColor = True
		'
		'rbtn_import_new
		'
		Me.rbtn_import_new.AutoSize = True
		Me.rbtn_import_new.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.rbtn_import_new.Location = New System.Drawing.Point(11, 21)
		Me.rbtn_import_new.Name = "rbtn_import_new"
		Me.rbtn_import_new.Size = New System.Drawing.Size(312, 19)
		Me.rbtn_import_new.TabIndex = 0
		Me.rbtn_import_new.TabStop = True
		Me.rbtn_import_new.Text = ("選択ファイルのデータを新規登録（上書きはしない）")
		Me.rbtn_import_new.UseVisualStyleBackColor = True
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
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Location = New System.Drawing.Point(10, 11)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(270, 20)
		Me.Label1.TabIndex = 1000
		Me.Label1.Text = ("csvファイル・エクセルファイルの選択")
		'
		'DialogRyokinFile
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = Global.ValdaVik.My.Resources.Resource1.CalendarToDefaultBack
		Me.ClientSize = New System.Drawing.Size(694, 541)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btn_dummy)
		Me.Controls.Add(Me.C1DockingTab1)
		Me.Controls.Add(Me.pnl_btns)
		Me.Font = New System.Drawing.Font((Global.ValdaVik.My.Resources.Resource1.ms_s_10), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DialogRyokinFile"
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = ("csvファイル・エクセルファイルの選択")
		Me.pnl_btns.ResumeLayout(False)
		Me.pnl_btns.PerformLayout()
		CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.C1DockingTab1.ResumeLayout(False)
		Me.C1DockingTabPage1.ResumeLayout(False)
		Me.pnl_export.ResumeLayout(False)
		Me.pnl_export.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.gbx_export_type.ResumeLayout(False)
		Me.gbx_export_type.PerformLayout()
		Me.gbx_export_range.ResumeLayout(False)
		Me.gbx_export_range.PerformLayout()
		Me.C1DockingTabPage2.ResumeLayout(False)
		Me.pnl_import.ResumeLayout(False)
		Me.pnl_import.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.pnl_import_info.ResumeLayout(False)
		Me.pnl_import_info.PerformLayout()
		Me.gbx_import_type.ResumeLayout(False)
		Me.gbx_import_type.PerformLayout()
		Me.gbx_import_method.ResumeLayout(False)
		Me.gbx_import_method.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
