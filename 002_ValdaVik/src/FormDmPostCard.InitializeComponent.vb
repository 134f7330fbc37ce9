Option Explicit On

Partial Public Class FormDmPostCard
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.gbx_postpaid = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.pbx_postpaid = New System.Windows.Forms.PictureBox
        Me.btn_postpaid_regist = New System.Windows.Forms.Button
        Me.rbtn_postpaid_org = New System.Windows.Forms.RadioButton
        Me.rbtn_postpaid_4 = New System.Windows.Forms.RadioButton
        Me.rbtn_postpaid_3 = New System.Windows.Forms.RadioButton
        Me.rbtn_postpaid_2 = New System.Windows.Forms.RadioButton
        Me.rbtn_postpaid_1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.updown_postcode_y = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.updown_postcode_x = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.updown_addr_y = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.updown_addr_x = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.updown_dm_y = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.updown_dm_x = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.pnl_clinic = New System.Windows.Forms.Panel
        Me.updown_clinic_y = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.updown_clinic_x = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbx_clinic = New System.Windows.Forms.CheckBox
        Me.cbx_line_divide = New System.Windows.Forms.CheckBox
        Me.cbx_postpaid = New System.Windows.Forms.CheckBox
        Me.pnl_postpaid = New System.Windows.Forms.Panel
        Me.btn_print = New System.Windows.Forms.Button
        Me.pnl_preview = New System.Windows.Forms.Panel
        Me.C1PreviewPane1 = New C1.Win.C1Preview.C1PreviewPane
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbx_postcode_cap = New System.Windows.Forms.CheckBox
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.LabelEx6 = New ValdaVik.LabelEx()
        Me.LabelEx4 = New ValdaVik.LabelEx()
        Me.LabelEx3 = New ValdaVik.LabelEx()
        Me.LabelEx2 = New ValdaVik.LabelEx()
        Me.LabelEx1 = New ValdaVik.LabelEx()
        Me.LabelEx5 = New ValdaVik.LabelEx()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_postpaid.SuspendLayout()
        CType(Me.pbx_postpaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_postcode_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_postcode_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.updown_addr_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_addr_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.updown_dm_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_dm_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_clinic.SuspendLayout()
        CType(Me.updown_clinic_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updown_clinic_x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_postpaid.SuspendLayout()
        Me.pnl_preview.SuspendLayout()
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnl_btns.TabIndex = 8
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(846, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "保存(F1)"
        Me.btn_ok.Visible = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(943, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "閉じる(F12)"
        Me.btn_cancel.Visible = True
        '
        'gbx_postpaid
        '
        Me.gbx_postpaid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                            Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_postpaid.Controls.Add(Me.Label25)
        Me.gbx_postpaid.Controls.Add(Me.pbx_postpaid)
        Me.gbx_postpaid.Controls.Add(Me.btn_postpaid_regist)
        Me.gbx_postpaid.Controls.Add(Me.rbtn_postpaid_org)
        Me.gbx_postpaid.Controls.Add(Me.rbtn_postpaid_4)
        Me.gbx_postpaid.Controls.Add(Me.rbtn_postpaid_3)
        Me.gbx_postpaid.Controls.Add(Me.rbtn_postpaid_2)
        Me.gbx_postpaid.Controls.Add(Me.rbtn_postpaid_1)
        Me.gbx_postpaid.Enabled = False
        Me.gbx_postpaid.Location = New System.Drawing.Point(0, 0)
        Me.gbx_postpaid.Name = "gbx_postpaid"
        Me.gbx_postpaid.Size = New System.Drawing.Size(565, 120)
        Me.gbx_postpaid.TabIndex = 0
        Me.gbx_postpaid.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 7.0!)
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(275, 63)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(280, 38)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "　請求書を後払いする場合に選択してください。各口座に対する後払いの設定はモ" & _
            "ジュールの請求管理から行ってください。"
        '
        'pbx_postpaid
        '
        Me.pbx_postpaid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbx_postpaid.Location = New System.Drawing.Point(182, 19)
        Me.pbx_postpaid.Name = "pbx_postpaid"
        Me.pbx_postpaid.Size = New System.Drawing.Size(84, 84)
        Me.pbx_postpaid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_postpaid.TabIndex = 19
        Me.pbx_postpaid.TabStop = False
        '
        'btn_postpaid_regist
        '
        Me.btn_postpaid_regist.Enabled = False
        Me.btn_postpaid_regist.Location = New System.Drawing.Point(38, 80)
        Me.btn_postpaid_regist.Name = "btn_postpaid_regist"
        Me.btn_postpaid_regist.Size = New System.Drawing.Size(65, 25)
        Me.btn_postpaid_regist.TabIndex = 5
        Me.btn_postpaid_regist.Text = "登録"
        Me.btn_postpaid_regist.Visible = True
        '
        'rbtn_postpaid_org
        '
        Me.rbtn_postpaid_org.Location = New System.Drawing.Point(21, 59)
        Me.rbtn_postpaid_org.Name = "rbtn_postpaid_org"
        Me.rbtn_postpaid_org.Size = New System.Drawing.Size(141, 19)
        Me.rbtn_postpaid_org.TabIndex = 4
        Me.rbtn_postpaid_org.TabStop = True
        Me.rbtn_postpaid_org.Text = "プリントＯＲＧによる後払い"
        Me.rbtn_postpaid_org.Visible = True
        '
        'rbtn_postpaid_4
        '
        Me.rbtn_postpaid_4.Location = New System.Drawing.Point(98, 40)
        Me.rbtn_postpaid_4.Name = "rbtn_postpaid_4"
        Me.rbtn_postpaid_4.Size = New System.Drawing.Size(70, 19)
        Me.rbtn_postpaid_4.TabIndex = 3
        Me.rbtn_postpaid_4.TabStop = True
        Me.rbtn_postpaid_4.Text = "4ヶ月後払い"
        Me.rbtn_postpaid_4.Visible = True
        '
        'rbtn_postpaid_3
        '
        Me.rbtn_postpaid_3.Location = New System.Drawing.Point(21, 40)
        Me.rbtn_postpaid_3.Name = "rbtn_postpaid_3"
        Me.rbtn_postpaid_3.Size = New System.Drawing.Size(70, 19)
        Me.rbtn_postpaid_3.TabIndex = 2
        Me.rbtn_postpaid_3.TabStop = True
        Me.rbtn_postpaid_3.Text = "3ヶ月後払い"
        Me.rbtn_postpaid_3.Visible = True
        '
        'rbtn_postpaid_2
        '
        Me.rbtn_postpaid_2.Location = New System.Drawing.Point(98, 21)
        Me.rbtn_postpaid_2.Name = "rbtn_postpaid_2"
        Me.rbtn_postpaid_2.Size = New System.Drawing.Size(70, 19)
        Me.rbtn_postpaid_2.TabIndex = 1
        Me.rbtn_postpaid_2.TabStop = True
        Me.rbtn_postpaid_2.Text = "2ヶ月後払い"
        Me.rbtn_postpaid_2.Visible = True
        '
        'rbtn_postpaid_1
        '
        Me.rbtn_postpaid_1.Location = New System.Drawing.Point(21, 21)
        Me.rbtn_postpaid_1.Name = "rbtn_postpaid_1"
        Me.rbtn_postpaid_1.Size = New System.Drawing.Size(70, 19)
        Me.rbtn_postpaid_1.TabIndex = 0
        Me.rbtn_postpaid_1.TabStop = True
        Me.rbtn_postpaid_1.Text = "翌月後払い"
        Me.rbtn_postpaid_1.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "郵便番号枠:"
        '
        'updown_postcode_y
        '
        Me.updown_postcode_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_postcode_y.Location = New System.Drawing.Point(246, 0)
        Me.updown_postcode_y.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.updown_postcode_y.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_postcode_y.Name = "updown_postcode_y"
        Me.updown_postcode_y.Size = New System.Drawing.Size(41, 23)
        Me.updown_postcode_y.TabIndex = 12
        Me.updown_postcode_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(289, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Y : 下端 MM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(139, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "X : 左端(表)  MM"
        '
        'updown_postcode_x
        '
        Me.updown_postcode_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_postcode_x.Location = New System.Drawing.Point(246, 25)
        Me.updown_postcode_x.Margin = New System.Windows.Forms.Padding(0)
        Me.updown_postcode_x.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.updown_postcode_x.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_postcode_x.Name = "updown_postcode_x"
        Me.updown_postcode_x.Size = New System.Drawing.Size(41, 23)
        Me.updown_postcode_x.TabIndex = 13
        Me.updown_postcode_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(289, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Y : 下端 MM"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(139, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "X : 左端(裏)  MM"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.updown_postcode_y)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.updown_postcode_x)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(349, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(370, 48)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.updown_addr_y)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.updown_addr_x)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(349, 115)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(370, 48)
        Me.Panel2.TabIndex = 2
        '
        'updown_addr_y
        '
        Me.updown_addr_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_addr_y.Location = New System.Drawing.Point(246, 0)
        Me.updown_addr_y.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.updown_addr_y.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_addr_y.Name = "updown_addr_y"
        Me.updown_addr_y.Size = New System.Drawing.Size(41, 23)
        Me.updown_addr_y.TabIndex = 12
        Me.updown_addr_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(289, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Y : 下端 MM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(139, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "X : 左端(表)  MM"
        '
        'updown_addr_x
        '
        Me.updown_addr_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_addr_x.Location = New System.Drawing.Point(246, 25)
        Me.updown_addr_x.Margin = New System.Windows.Forms.Padding(0)
        Me.updown_addr_x.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.updown_addr_x.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_addr_x.Name = "updown_addr_x"
        Me.updown_addr_x.Size = New System.Drawing.Size(41, 23)
        Me.updown_addr_x.TabIndex = 13
        Me.updown_addr_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(289, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 15)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Y : 下端 MM"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(139, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "X : 左端(裏)  MM"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "表裏の住所枠:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.updown_dm_y)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.updown_dm_x)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(349, 208)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(370, 48)
        Me.Panel3.TabIndex = 4
        '
        'updown_dm_y
        '
        Me.updown_dm_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_dm_y.Location = New System.Drawing.Point(246, 0)
        Me.updown_dm_y.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.updown_dm_y.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_dm_y.Name = "updown_dm_y"
        Me.updown_dm_y.Size = New System.Drawing.Size(41, 23)
        Me.updown_dm_y.TabIndex = 12
        Me.updown_dm_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(289, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Y : 下端 MM"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(139, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "X : 左端(表)  MM"
        '
        'updown_dm_x
        '
        Me.updown_dm_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_dm_x.Location = New System.Drawing.Point(246, 25)
        Me.updown_dm_x.Margin = New System.Windows.Forms.Padding(0)
        Me.updown_dm_x.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.updown_dm_x.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_dm_x.Name = "updown_dm_x"
        Me.updown_dm_x.Size = New System.Drawing.Size(41, 23)
        Me.updown_dm_x.TabIndex = 13
        Me.updown_dm_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(289, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 15)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Y : 下端 MM"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(139, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 15)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "X : 左端(裏)  MM"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 30)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "誕生日カレンダー" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "枠:"
        '
        'pnl_clinic
        '
        Me.pnl_clinic.Controls.Add(Me.updown_clinic_y)
        Me.pnl_clinic.Controls.Add(Me.Label16)
        Me.pnl_clinic.Controls.Add(Me.Label17)
        Me.pnl_clinic.Controls.Add(Me.updown_clinic_x)
        Me.pnl_clinic.Controls.Add(Me.Label18)
        Me.pnl_clinic.Controls.Add(Me.Label19)
        Me.pnl_clinic.Controls.Add(Me.Label20)
        Me.pnl_clinic.Enabled = False
        Me.pnl_clinic.Location = New System.Drawing.Point(349, 374)
        Me.pnl_clinic.Name = "pnl_clinic"
        Me.pnl_clinic.Size = New System.Drawing.Size(370, 48)
        Me.pnl_clinic.TabIndex = 6
        '
        'updown_clinic_y
        '
        Me.updown_clinic_y.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_clinic_y.Location = New System.Drawing.Point(246, 0)
        Me.updown_clinic_y.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.updown_clinic_y.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_clinic_y.Name = "updown_clinic_y"
        Me.updown_clinic_y.Size = New System.Drawing.Size(41, 23)
        Me.updown_clinic_y.TabIndex = 12
        Me.updown_clinic_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(289, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 15)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Y : 下端 MM"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(139, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 15)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "X : 左端(表)  MM"
        '
        'updown_clinic_x
        '
        Me.updown_clinic_x.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.updown_clinic_x.Location = New System.Drawing.Point(246, 25)
        Me.updown_clinic_x.Margin = New System.Windows.Forms.Padding(0)
        Me.updown_clinic_x.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.updown_clinic_x.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.updown_clinic_x.Name = "updown_clinic_x"
        Me.updown_clinic_x.Size = New System.Drawing.Size(41, 23)
        Me.updown_clinic_x.TabIndex = 13
        Me.updown_clinic_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(289, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 15)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Y : 下端 MM"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(139, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 15)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "X : 左端(裏)  MM"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 15)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "病院枠:"
        '
        'cbx_clinic
        '
        Me.cbx_clinic.AutoSize = True
        Me.cbx_clinic.Location = New System.Drawing.Point(357, 355)
        Me.cbx_clinic.Name = "cbx_clinic"
        Me.cbx_clinic.Size = New System.Drawing.Size(114, 19)
        Me.cbx_clinic.TabIndex = 5
        Me.cbx_clinic.Text = "病院をDM出力"
        Me.cbx_clinic.Visible = True
        '
        'cbx_line_divide
        '
        Me.cbx_line_divide.AutoSize = True
        Me.cbx_line_divide.Location = New System.Drawing.Point(357, 185)
        Me.cbx_line_divide.Name = "cbx_line_divide"
        Me.cbx_line_divide.Size = New System.Drawing.Size(240, 19)
        Me.cbx_line_divide.TabIndex = 3
        Me.cbx_line_divide.Text = "区切り線を印刷（輪郭をエディタで設定）"
        Me.cbx_line_divide.Visible = True
        '
        'cbx_postpaid
        '
        Me.cbx_postpaid.AutoSize = True
        Me.cbx_postpaid.Location = New System.Drawing.Point(3, 1)
        Me.cbx_postpaid.Name = "cbx_postpaid"
        Me.cbx_postpaid.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cbx_postpaid.Size = New System.Drawing.Size(155, 19)
        Me.cbx_postpaid.TabIndex = 17
        Me.cbx_postpaid.Text = "請求書の後払いを設定"
        Me.cbx_postpaid.Visible = True
        '
        'pnl_postpaid
        '
        Me.pnl_postpaid.Controls.Add(Me.cbx_postpaid)
        Me.pnl_postpaid.Controls.Add(Me.gbx_postpaid)
        Me.pnl_postpaid.Location = New System.Drawing.Point(16, 482)
        Me.pnl_postpaid.Name = "pnl_postpaid"
        Me.pnl_postpaid.Size = New System.Drawing.Size(565, 120)
        Me.pnl_postpaid.TabIndex = 6
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_print.Location = New System.Drawing.Point(942, 574)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(90, 28)
        Me.btn_print.TabIndex = 7
        Me.btn_print.Text = "試し印刷"
        Me.btn_print.Visible = True
        '
        'pnl_preview
        '
        Me.pnl_preview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_preview.Controls.Add(Me.C1PreviewPane1)
        Me.pnl_preview.Location = New System.Drawing.Point(15, 13)
        Me.pnl_preview.Name = "pnl_preview"
        Me.pnl_preview.Size = New System.Drawing.Size(303, 433)
        Me.pnl_preview.TabIndex = 19
        '
        'C1PreviewPane1
        '
        Me.C1PreviewPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.C1PreviewPane1.Continuous = False
        Me.C1PreviewPane1.HandleKeyboard = False
        Me.C1PreviewPane1.HideMargins = C1.Win.C1Preview.HideMarginsFlags.None
        Me.C1PreviewPane1.HideMarginsState = CType((C1.Win.C1Preview.HideMarginsFlags.Screen Or C1.Win.C1Preview.HideMarginsFlags.Print), C1.Win.C1Preview.HideMarginsFlags)
        Me.C1PreviewPane1.HistoryOptions.SavedActions = C1.Win.C1Preview.HistorySavedActionsEnum.None
        Me.C1PreviewPane1.Location = New System.Drawing.Point(-1, -1)
        Me.C1PreviewPane1.MaxZoomFactor = 0.8
        Me.C1PreviewPane1.MinZoomFactor = 0.8
        Me.C1PreviewPane1.MouseMode = C1.Win.C1Preview.MouseModeEnum.LassoSelect
        Me.C1PreviewPane1.Name = "C1PreviewPane1"
        Me.C1PreviewPane1.ShowRulers = C1.Win.C1Preview.ShowRulersFlags.None
        Me.C1PreviewPane1.SidesPadding = New System.Drawing.Size(0, 0)
        Me.C1PreviewPane1.Size = New System.Drawing.Size(320, 450)
        Me.C1PreviewPane1.TabIndex = 1
        Me.C1PreviewPane1.ZoomFactor = 0.8
        Me.C1PreviewPane1.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.PageWidth
        Me.C1PreviewPane1.ZoomSteps = New Single(-1) {}
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(15, 450)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(306, 30)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "　印刷 プレビュー"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(726, 51)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(289, 30)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "垂直方向の単位はミリメートル（mm）です。"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(726, 124)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(289, 30)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "水平方向の単位は、ミリメートル（mm）です。"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(726, 206)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(310, 51)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "　印刷位置はプリンタの設定スロットから自動選択されます。"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbx_postcode_cap
        '
        Me.cbx_postcode_cap.AutoSize = True
        Me.cbx_postcode_cap.Location = New System.Drawing.Point(357, 22)
        Me.cbx_postcode_cap.Name = "cbx_postcode_cap"
        Me.cbx_postcode_cap.Size = New System.Drawing.Size(143, 19)
        Me.cbx_postcode_cap.TabIndex = 0
        Me.cbx_postcode_cap.Text = "郵便番号枠を先に出力"
        Me.cbx_postcode_cap.Visible = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.Visible = True
        '
        'LabelEx6
        '
        Me.LabelEx6.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelEx6.BorderColor = System.Drawing.Color.Black
        Me.LabelEx6.BorderWidth = 1
        Me.LabelEx6.Location = New System.Drawing.Point(801, 514)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Padding = New System.Windows.Forms.Padding(10)
        Me.LabelEx6.Size = New System.Drawing.Size(230, 51)
        Me.LabelEx6.TabIndex = 1000
        Me.LabelEx6.Text = "　目印："
        '
        'LabelEx4
        '
        Me.LabelEx4.BorderColor = System.Drawing.Color.Black
        Me.LabelEx4.BorderWidth = 1
        Me.LabelEx4.Location = New System.Drawing.Point(309, 355)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.Size = New System.Drawing.Size(31, 70)
        Me.LabelEx4.TabIndex = 20
        '
        'LabelEx3
        '
        Me.LabelEx3.BorderColor = System.Drawing.Color.Black
        Me.LabelEx3.BorderWidth = 1
        Me.LabelEx3.Location = New System.Drawing.Point(309, 183)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(31, 120)
        Me.LabelEx3.TabIndex = 20
        '
        'LabelEx2
        '
        Me.LabelEx2.BorderColor = System.Drawing.Color.Black
        Me.LabelEx2.BorderWidth = 1
        Me.LabelEx2.Location = New System.Drawing.Point(309, 112)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(31, 54)
        Me.LabelEx2.TabIndex = 20
        '
        'LabelEx1
        '
        Me.LabelEx1.BorderColor = System.Drawing.Color.Black
        Me.LabelEx1.BorderWidth = 1
        Me.LabelEx1.Location = New System.Drawing.Point(309, 49)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(31, 32)
        Me.LabelEx1.TabIndex = 20
        '
        'LabelEx5
        '
        Me.LabelEx5.BorderColor = System.Drawing.Color.Black
        Me.LabelEx5.BorderWidth = 1
        Me.LabelEx5.Location = New System.Drawing.Point(309, 20)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(31, 22)
        Me.LabelEx5.TabIndex = 23
        '
        'FormDmPostCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1044, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelEx6)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cbx_postcode_cap)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.pnl_preview)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.pnl_postpaid)
        Me.Controls.Add(Me.cbx_line_divide)
        Me.Controls.Add(Me.cbx_clinic)
        Me.Controls.Add(Me.pnl_clinic)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.LabelEx4)
        Me.Controls.Add(Me.LabelEx3)
        Me.Controls.Add(Me.LabelEx2)
        Me.Controls.Add(Me.LabelEx1)
        Me.Controls.Add(Me.LabelEx5)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDmPostCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "診療費請求書 印刷設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_postpaid.ResumeLayout(False)
        Me.gbx_postpaid.PerformLayout()
        CType(Me.pbx_postpaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_postcode_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_postcode_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.updown_addr_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_addr_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.updown_dm_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_dm_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_clinic.ResumeLayout(False)
        Me.pnl_clinic.PerformLayout()
        CType(Me.updown_clinic_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updown_clinic_x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_postpaid.ResumeLayout(False)
        Me.pnl_postpaid.PerformLayout()
        Me.pnl_preview.ResumeLayout(False)
        CType(Me.C1PreviewPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
