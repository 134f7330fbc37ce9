Partial Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.tbx_medicine_name = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbx_medicine_type = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbx_efficacy_type = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbx_target = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbx_efficacy = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbx_admin_dose = New System.Windows.Forms.TextBox
        Me.tbx_method = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbx_medicine_code = New System.Windows.Forms.TextBox
        Me.tbx_jan_code = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbx_db_no = New System.Windows.Forms.TextBox
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbx_ryokin_no = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_ryokin_price = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbl_ryokin_name = New System.Windows.Forms.Label
        Me.lbl_db_no = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbx_url = New System.Windows.Forms.TextBox
        Me.btn_test_web = New System.Windows.Forms.Button
        Me.lbl_url_msg = New System.Windows.Forms.Label
        Me.pnl_db_no = New System.Windows.Forms.Panel
        Me.tbx_ps_no_suffix = New System.Windows.Forms.TextBox
        Me.lbl_ps_no_prefix = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbbx_ps_med_type = New System.Windows.Forms.ComboBox
        Me.cbbx_ps_grp = New System.Windows.Forms.ComboBox
        Me.btn_ps_med_type = New System.Windows.Forms.Button
        Me.btn_ps_grp = New System.Windows.Forms.Button
        Me.lbl_ps_med_type = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_ps_grp = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbl_warn_dupe = New System.Windows.Forms.Label
        Me.lbl_warn_invalid = New System.Windows.Forms.Label
        Me.pnl_btns.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_db_no.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 565)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(614, 46)
        Me.pnl_btns.TabIndex = 12
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(446, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 26)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(528, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 26)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'tbx_medicine_name
        '
        Me.tbx_medicine_name.Location = New System.Drawing.Point(89, 84)
        Me.tbx_medicine_name.MaxLength = 80
        Me.tbx_medicine_name.Name = "tbx_medicine_name"
        Me.tbx_medicine_name.Size = New System.Drawing.Size(430, 23)
        Me.tbx_medicine_name.TabIndex = 2
        Me.tbx_medicine_name.Text = "あいう"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "品名："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(285, 466)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "区分"
        Me.Label2.Visible = False
        '
        'tbx_medicine_type
        '
        Me.tbx_medicine_type.Location = New System.Drawing.Point(318, 462)
        Me.tbx_medicine_type.MaxLength = 40
        Me.tbx_medicine_type.Name = "tbx_medicine_type"
        Me.tbx_medicine_type.Size = New System.Drawing.Size(130, 23)
        Me.tbx_medicine_type.TabIndex = 3
        Me.tbx_medicine_type.Text = "薬剤"
        Me.tbx_medicine_type.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(285, 481)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "用法"
        Me.Label3.Visible = False
        '
        'tbx_efficacy_type
        '
        Me.tbx_efficacy_type.Location = New System.Drawing.Point(318, 477)
        Me.tbx_efficacy_type.MaxLength = 40
        Me.tbx_efficacy_type.Name = "tbx_efficacy_type"
        Me.tbx_efficacy_type.Size = New System.Drawing.Size(200, 23)
        Me.tbx_efficacy_type.TabIndex = 4
        Me.tbx_efficacy_type.Text = "内服"
        Me.tbx_efficacy_type.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 15)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "対象"
        '
        'tbx_target
        '
        Me.tbx_target.Location = New System.Drawing.Point(89, 115)
        Me.tbx_target.MaxLength = 20
        Me.tbx_target.Name = "tbx_target"
        Me.tbx_target.Size = New System.Drawing.Size(80, 23)
        Me.tbx_target.TabIndex = 6
        Me.tbx_target.Text = "あいさつ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 15)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "効能書："
        '
        'tbx_efficacy
        '
        Me.tbx_efficacy.Location = New System.Drawing.Point(89, 147)
        Me.tbx_efficacy.Multiline = True
        Me.tbx_efficacy.Name = "tbx_efficacy"
        Me.tbx_efficacy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_efficacy.Size = New System.Drawing.Size(500, 81)
        Me.tbx_efficacy.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 15)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "用法用量："
        '
        'tbx_admin_dose
        '
        Me.tbx_admin_dose.Location = New System.Drawing.Point(89, 238)
        Me.tbx_admin_dose.Multiline = True
        Me.tbx_admin_dose.Name = "tbx_admin_dose"
        Me.tbx_admin_dose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_admin_dose.Size = New System.Drawing.Size(500, 81)
        Me.tbx_admin_dose.TabIndex = 8
        '
        'tbx_method
        '
        Me.tbx_method.Location = New System.Drawing.Point(318, 522)
        Me.tbx_method.MaxLength = 20
        Me.tbx_method.Name = "tbx_method"
        Me.tbx_method.Size = New System.Drawing.Size(80, 23)
        Me.tbx_method.TabIndex = 5
        Me.tbx_method.Text = "(1＋2)"
        Me.tbx_method.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(261, 526)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "計算方法"
        Me.Label7.Visible = False
        '
        'tbx_medicine_code
        '
        Me.tbx_medicine_code.Location = New System.Drawing.Point(318, 492)
        Me.tbx_medicine_code.MaxLength = 10
        Me.tbx_medicine_code.Name = "tbx_medicine_code"
        Me.tbx_medicine_code.Size = New System.Drawing.Size(57, 23)
        Me.tbx_medicine_code.TabIndex = 0
        Me.tbx_medicine_code.Text = "1234567"
        Me.tbx_medicine_code.Visible = False
        '
        'tbx_jan_code
        '
        Me.tbx_jan_code.Location = New System.Drawing.Point(318, 507)
        Me.tbx_jan_code.MaxLength = 13
        Me.tbx_jan_code.Name = "tbx_jan_code"
        Me.tbx_jan_code.Size = New System.Drawing.Size(99, 23)
        Me.tbx_jan_code.TabIndex = 1
        Me.tbx_jan_code.Text = "1234567890123"
        Me.tbx_jan_code.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(259, 496)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 15)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "商品コード"
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(261, 511)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "JANコード"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 15)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "データ区分："
        '
        'tbx_db_no
        '
        Me.tbx_db_no.Location = New System.Drawing.Point(89, 8)
        Me.tbx_db_no.MaxLength = 5
        Me.tbx_db_no.Name = "tbx_db_no"
        Me.tbx_db_no.Size = New System.Drawing.Size(42, 23)
        Me.tbx_db_no.TabIndex = 0
        Me.tbx_db_no.Text = "9999"
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 48
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 413)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(614, 146)
        Me.Panel1.TabIndex = 49
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.tbx_ryokin_no)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_price)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_name)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(588, 135)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(12, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(367, 14)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "点数より料金を計算する場合、入力してください。自動計算しません。"
        '
        'tbx_ryokin_no
        '
        Me.tbx_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_ryokin_no.MaxLength = 5
        Me.tbx_ryokin_no.Name = "tbx_ryokin_no"
        Me.tbx_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_ryokin_no.TabIndex = 4
        Me.tbx_ryokin_no.Text = "9999"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "料金"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "料金マスターNｏ"
        '
        'lbl_ryokin_price
        '
        Me.lbl_ryokin_price.AutoSize = True
        Me.lbl_ryokin_price.Location = New System.Drawing.Point(97, 77)
        Me.lbl_ryokin_price.Name = "lbl_ryokin_price"
        Me.lbl_ryokin_price.Size = New System.Drawing.Size(98, 15)
        Me.lbl_ryokin_price.TabIndex = 7
        Me.lbl_ryokin_price.Text = "lbl_ryokin_price"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "料金名："
        '
        'lbl_ryokin_name
        '
        Me.lbl_ryokin_name.AutoSize = True
        Me.lbl_ryokin_name.Location = New System.Drawing.Point(97, 51)
        Me.lbl_ryokin_name.Name = "lbl_ryokin_name"
        Me.lbl_ryokin_name.Size = New System.Drawing.Size(103, 15)
        Me.lbl_ryokin_name.TabIndex = 7
        Me.lbl_ryokin_name.Text = "lbl_ryokin_name"
        '
        'lbl_db_no
        '
        Me.lbl_db_no.AutoSize = True
        Me.lbl_db_no.Location = New System.Drawing.Point(89, 11)
        Me.lbl_db_no.Name = "lbl_db_no"
        Me.lbl_db_no.Size = New System.Drawing.Size(42, 15)
        Me.lbl_db_no.TabIndex = 50
        Me.lbl_db_no.Text = "9999"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(138, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 15)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "（追加の場合、最大値＋１を設定）"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 356)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 28)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "ホームページ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "URL"
        '
        'tbx_url
        '
        Me.tbx_url.Location = New System.Drawing.Point(89, 359)
        Me.tbx_url.Name = "tbx_url"
        Me.tbx_url.Size = New System.Drawing.Size(450, 23)
        Me.tbx_url.TabIndex = 10
        Me.tbx_url.Text = "http://www.example.example/"
        '
        'btn_test_web
        '
        Me.btn_test_web.Enabled = False
        Me.btn_test_web.Location = New System.Drawing.Point(542, 358)
        Me.btn_test_web.Name = "btn_test_web"
        Me.btn_test_web.Size = New System.Drawing.Size(65, 25)
        Me.btn_test_web.TabIndex = 11
        Me.btn_test_web.Text = "テスト"
        Me.btn_test_web.UseVisualStyleBackColor = True
        '
        'lbl_url_msg
        '
        Me.lbl_url_msg.AutoSize = True
        Me.lbl_url_msg.Enabled = False
        Me.lbl_url_msg.Location = New System.Drawing.Point(88, 385)
        Me.lbl_url_msg.Name = "lbl_url_msg"
        Me.lbl_url_msg.Size = New System.Drawing.Size(449, 15)
        Me.lbl_url_msg.TabIndex = 51
        Me.lbl_url_msg.Text = "lbl_url_msg"
        '
        'pnl_db_no
        '
        Me.pnl_db_no.Controls.Add(Me.Label12)
        Me.pnl_db_no.Controls.Add(Me.tbx_db_no)
        Me.pnl_db_no.Controls.Add(Me.Label10)
        Me.pnl_db_no.Controls.Add(Me.lbl_db_no)
        Me.pnl_db_no.Location = New System.Drawing.Point(0, 320)
        Me.pnl_db_no.Name = "pnl_db_no"
        Me.pnl_db_no.Size = New System.Drawing.Size(614, 37)
        Me.pnl_db_no.TabIndex = 9
        '
        'tbx_ps_no_suffix
        '
        Me.tbx_ps_no_suffix.Location = New System.Drawing.Point(120, 15)
        Me.tbx_ps_no_suffix.MaxLength = 3
        Me.tbx_ps_no_suffix.Name = "tbx_ps_no_suffix"
        Me.tbx_ps_no_suffix.Size = New System.Drawing.Size(30, 23)
        Me.tbx_ps_no_suffix.TabIndex = 1
        Me.tbx_ps_no_suffix.Text = "123"
        '
        'lbl_ps_no_prefix
        '
        Me.lbl_ps_no_prefix.AutoSize = True
        Me.lbl_ps_no_prefix.Location = New System.Drawing.Point(86, 18)
        Me.lbl_ps_no_prefix.Name = "lbl_ps_no_prefix"
        Me.lbl_ps_no_prefix.Size = New System.Drawing.Size(35, 15)
        Me.lbl_ps_no_prefix.TabIndex = 53
        Me.lbl_ps_no_prefix.Text = "A000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 15)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "製剤No："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbbx_ps_med_type)
        Me.GroupBox2.Controls.Add(Me.cbbx_ps_grp)
        Me.GroupBox2.Controls.Add(Me.btn_ps_med_type)
        Me.GroupBox2.Controls.Add(Me.btn_ps_grp)
        Me.GroupBox2.Controls.Add(Me.lbl_ps_med_type)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.lbl_ps_grp)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Location = New System.Drawing.Point(175, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 70)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        '
        'cbbx_ps_med_type
        '
        Me.cbbx_ps_med_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_ps_med_type.FormattingEnabled = True
        Me.cbbx_ps_med_type.Location = New System.Drawing.Point(44, 40)
        Me.cbbx_ps_med_type.Name = "cbbx_ps_med_type"
        Me.cbbx_ps_med_type.Size = New System.Drawing.Size(223, 23)
        Me.cbbx_ps_med_type.TabIndex = 62
        '
        'cbbx_ps_grp
        '
        Me.cbbx_ps_grp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_ps_grp.FormattingEnabled = True
        Me.cbbx_ps_grp.Location = New System.Drawing.Point(44, 14)
        Me.cbbx_ps_grp.Name = "cbbx_ps_grp"
        Me.cbbx_ps_grp.Size = New System.Drawing.Size(223, 23)
        Me.cbbx_ps_grp.TabIndex = 61
        '
        'btn_ps_med_type
        '
        Me.btn_ps_med_type.Location = New System.Drawing.Point(274, 40)
        Me.btn_ps_med_type.Name = "btn_ps_med_type"
        Me.btn_ps_med_type.Size = New System.Drawing.Size(50, 23)
        Me.btn_ps_med_type.TabIndex = 58
        Me.btn_ps_med_type.Text = "コード"
        Me.btn_ps_med_type.UseVisualStyleBackColor = True
        '
        'btn_ps_grp
        '
        Me.btn_ps_grp.Location = New System.Drawing.Point(274, 14)
        Me.btn_ps_grp.Name = "btn_ps_grp"
        Me.btn_ps_grp.Size = New System.Drawing.Size(50, 23)
        Me.btn_ps_grp.TabIndex = 57
        Me.btn_ps_grp.Text = "コード"
        Me.btn_ps_grp.UseVisualStyleBackColor = True
        '
        'lbl_ps_med_type
        '
        Me.lbl_ps_med_type.AutoSize = True
        Me.lbl_ps_med_type.Location = New System.Drawing.Point(45, 43)
        Me.lbl_ps_med_type.Name = "lbl_ps_med_type"
        Me.lbl_ps_med_type.Size = New System.Drawing.Size(69, 15)
        Me.lbl_ps_med_type.TabIndex = 0
        Me.lbl_ps_med_type.Text = "薬剤種別名"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "区分"
        '
        'lbl_ps_grp
        '
        Me.lbl_ps_grp.AutoSize = True
        Me.lbl_ps_grp.Location = New System.Drawing.Point(44, 18)
        Me.lbl_ps_grp.Name = "lbl_ps_grp"
        Me.lbl_ps_grp.Size = New System.Drawing.Size(213, 15)
        Me.lbl_ps_grp.TabIndex = 0
        Me.lbl_ps_grp.Text = "先頭からの数字列から始まる2桁の西暦"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "管理"
        '
        'lbl_warn_dupe
        '
        Me.lbl_warn_dupe.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_warn_dupe.ForeColor = System.Drawing.Color.Red
        Me.lbl_warn_dupe.Location = New System.Drawing.Point(175, 4)
        Me.lbl_warn_dupe.Name = "lbl_warn_dupe"
        Me.lbl_warn_dupe.Size = New System.Drawing.Size(93, 30)
        Me.lbl_warn_dupe.TabIndex = 61
        Me.lbl_warn_dupe.Text = "既に使われています。データ一覧より削除してください"
        Me.lbl_warn_dupe.Visible = False
        '
        'lbl_warn_invalid
        '
        Me.lbl_warn_invalid.AutoSize = True
        Me.lbl_warn_invalid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_warn_invalid.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_warn_invalid.ForeColor = System.Drawing.Color.Blue
        Me.lbl_warn_invalid.Location = New System.Drawing.Point(86, 42)
        Me.lbl_warn_invalid.Name = "lbl_warn_invalid"
        Me.lbl_warn_invalid.Size = New System.Drawing.Size(82, 28)
        Me.lbl_warn_invalid.TabIndex = 62
        Me.lbl_warn_invalid.Text = "各項目下段が初期化されます。"
        Me.lbl_warn_invalid.Visible = False
        '
        'DialogEkartePrescriptionAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(614, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_warn_invalid)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tbx_ps_no_suffix)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.pnl_db_no)
        Me.Controls.Add(Me.btn_test_web)
        Me.Controls.Add(Me.tbx_url)
        Me.Controls.Add(Me.lbl_url_msg)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.tbx_jan_code)
        Me.Controls.Add(Me.tbx_medicine_code)
        Me.Controls.Add(Me.tbx_target)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbx_admin_dose)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbx_efficacy)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbx_efficacy_type)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbx_medicine_type)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbx_medicine_name)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tbx_method)
        Me.Controls.Add(Me.lbl_ps_no_prefix)
        Me.Controls.Add(Me.lbl_warn_dupe)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogEkartePrescriptionAddEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogEkartePrescriptionAddEdit"
        Me.pnl_btns.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_db_no.ResumeLayout(False)
        Me.pnl_db_no.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
