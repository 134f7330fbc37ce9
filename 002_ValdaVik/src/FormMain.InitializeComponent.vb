Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.btn_home = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.btn_clinic_vet_staff = New System.Windows.Forms.Button
        Me.btn_clinic_data = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_cust_auto_no = New System.Windows.Forms.Button
        Me.Label89 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn_cust_setting = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.btn_pvnt_prtsetting = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label53 = New System.Windows.Forms.Label
        Me.btn_pvnt_nomi = New System.Windows.Forms.Button
        Me.btn_pvnt_kyoken = New System.Windows.Forms.Button
        Me.btn_pvnt_fila = New System.Windows.Forms.Button
        Me.btn_pvnt_vac = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.btn_spec_ryokin_set = New System.Windows.Forms.Button
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.btn_userflag = New System.Windows.Forms.Button
        Me.btn_spec_ryokin = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_spec_prtsetting = New System.Windows.Forms.Button
        Me.btn_spec_etc = New System.Windows.Forms.Button
        Me.btn_spec_consult = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lbl_is_exist_ryokin = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.btn_ins = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btn_pet_etc = New System.Windows.Forms.Button
        Me.btn_pet_kind = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.lbl_is_exist_kensa = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.btn_blood_prtsetting = New System.Windows.Forms.Button
        Me.btn_blood_eval = New System.Windows.Forms.Button
        Me.btn_blood_typical = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.btn_dm_postcard = New System.Windows.Forms.Button
        Me.btn_dm_label = New System.Windows.Forms.Button
        Me.btn_dm_co = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.btn_move_path = New System.Windows.Forms.Button
        Me.btn_img_category = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.btn_number_display = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.btn_hospcard = New System.Windows.Forms.Button
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btn_general_etc = New System.Windows.Forms.Button
        Me.btn_general_pw = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lbl_title = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.btn_rewrite = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.gbx_Ekarte = New System.Windows.Forms.GroupBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.btn_ekarte_prescription = New System.Windows.Forms.Button
        Me.btn_ekarte_med_term = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.btn_ekarte_inquiry_tpl = New System.Windows.Forms.Button
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label86 = New System.Windows.Forms.Label
        Me.btn_cash_drawer = New System.Windows.Forms.Button
        Me.Label88 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.btn_reserve = New System.Windows.Forms.Button
        Me.btn_visit_type = New System.Windows.Forms.Button
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.btn_taboo = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.btn_etc = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.btn_security_pw = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.lbl_security_pw_state = New System.Windows.Forms.Label
        Me.lbl_DEBUG_BLD = New System.Windows.Forms.Label
        Me.lbl_ver = New System.Windows.Forms.Label
        Me.gbx_DEBUG_PfNewPlan = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.gbx_Ekarte.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.gbx_DEBUG_PfNewPlan.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_home
        '
        Me.btn_home.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn_home.Location = New System.Drawing.Point(1180, 3)
        Me.btn_home.Name = "btn_home"
        Me.btn_home.Size = New System.Drawing.Size(80, 36)
        Me.btn_home.TabIndex = 4
        Me.btn_home.Text = "HOME"
        Me.btn_home.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_home.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.btn_clinic_vet_staff)
        Me.GroupBox1.Controls.Add(Me.btn_clinic_data)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 86)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(315, 22)
        Me.Panel1.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.Window
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(78, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "クリニック"
        '
        'btn_clinic_vet_staff
        '
        Me.btn_clinic_vet_staff.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clinic_vet_staff.Location = New System.Drawing.Point(255, 55)
        Me.btn_clinic_vet_staff.Name = "btn_clinic_vet_staff"
        Me.btn_clinic_vet_staff.Size = New System.Drawing.Size(50, 25)
        Me.btn_clinic_vet_staff.TabIndex = 1
        Me.btn_clinic_vet_staff.Text = "実行"
        Me.btn_clinic_vet_staff.UseVisualStyleBackColor = True
        '
        'btn_clinic_data
        '
        Me.btn_clinic_data.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clinic_data.Location = New System.Drawing.Point(255, 26)
        Me.btn_clinic_data.Name = "btn_clinic_data"
        Me.btn_clinic_data.Size = New System.Drawing.Size(50, 25)
        Me.btn_clinic_data.TabIndex = 0
        Me.btn_clinic_data.Text = "実行"
        Me.btn_clinic_data.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label9.Location = New System.Drawing.Point(118, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 14)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "担当者・獣医師設定"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label8.Location = New System.Drawing.Point(118, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 14)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "クリニック情報設定"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label25.Location = New System.Drawing.Point(10, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 18)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "担当者等設定"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label24.Location = New System.Drawing.Point(10, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 18)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "医院設定"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_cust_auto_no)
        Me.GroupBox2.Controls.Add(Me.Label89)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.btn_cust_setting)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label85)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(17, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 86)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btn_cust_auto_no
        '
        Me.btn_cust_auto_no.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cust_auto_no.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btn_cust_auto_no.Location = New System.Drawing.Point(255, 26)
        Me.btn_cust_auto_no.Name = "btn_cust_auto_no"
        Me.btn_cust_auto_no.Size = New System.Drawing.Size(50, 25)
        Me.btn_cust_auto_no.TabIndex = 16
        Me.btn_cust_auto_no.Text = "実行"
        Me.btn_cust_auto_no.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label89.Location = New System.Drawing.Point(10, 28)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(92, 18)
        Me.Label89.TabIndex = 55
        Me.Label89.Text = "フリー番号設定"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(315, 22)
        Me.Panel2.TabIndex = 54
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.Window
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(78, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "顧客情報"
        '
        'btn_cust_setting
        '
        Me.btn_cust_setting.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cust_setting.Location = New System.Drawing.Point(255, 55)
        Me.btn_cust_setting.Name = "btn_cust_setting"
        Me.btn_cust_setting.Size = New System.Drawing.Size(50, 25)
        Me.btn_cust_setting.TabIndex = 0
        Me.btn_cust_setting.Text = "実行"
        Me.btn_cust_setting.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(118, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 28)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "オーナー・登録先情報設定"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label33.Location = New System.Drawing.Point(10, 57)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 18)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "オーナー設定"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label85.Location = New System.Drawing.Point(118, 30)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(62, 14)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "情報設定"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.btn_pvnt_prtsetting)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Controls.Add(Me.btn_pvnt_nomi)
        Me.GroupBox3.Controls.Add(Me.btn_pvnt_kyoken)
        Me.GroupBox3.Controls.Add(Me.btn_pvnt_fila)
        Me.GroupBox3.Controls.Add(Me.btn_pvnt_vac)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(350, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(315, 176)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label32.Location = New System.Drawing.Point(120, 147)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 14)
        Me.Label32.TabIndex = 55
        Me.Label32.Text = "レイアウト印刷"
        '
        'btn_pvnt_prtsetting
        '
        Me.btn_pvnt_prtsetting.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pvnt_prtsetting.Location = New System.Drawing.Point(255, 142)
        Me.btn_pvnt_prtsetting.Name = "btn_pvnt_prtsetting"
        Me.btn_pvnt_prtsetting.Size = New System.Drawing.Size(50, 25)
        Me.btn_pvnt_prtsetting.TabIndex = 4
        Me.btn_pvnt_prtsetting.Text = "実行"
        Me.btn_pvnt_prtsetting.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label34.Location = New System.Drawing.Point(11, 145)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 18)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "印刷詳細"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label53)
        Me.Panel3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(315, 22)
        Me.Panel3.TabIndex = 54
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.Window
        Me.Label53.Location = New System.Drawing.Point(0, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label53.Size = New System.Drawing.Size(118, 20)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "予防接種基本設定"
        '
        'btn_pvnt_nomi
        '
        Me.btn_pvnt_nomi.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pvnt_nomi.Location = New System.Drawing.Point(255, 84)
        Me.btn_pvnt_nomi.Name = "btn_pvnt_nomi"
        Me.btn_pvnt_nomi.Size = New System.Drawing.Size(50, 25)
        Me.btn_pvnt_nomi.TabIndex = 2
        Me.btn_pvnt_nomi.Text = "実行"
        Me.btn_pvnt_nomi.UseVisualStyleBackColor = True
        '
        'btn_pvnt_kyoken
        '
        Me.btn_pvnt_kyoken.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pvnt_kyoken.Location = New System.Drawing.Point(255, 113)
        Me.btn_pvnt_kyoken.Name = "btn_pvnt_kyoken"
        Me.btn_pvnt_kyoken.Size = New System.Drawing.Size(50, 25)
        Me.btn_pvnt_kyoken.TabIndex = 3
        Me.btn_pvnt_kyoken.Text = "実行"
        Me.btn_pvnt_kyoken.UseVisualStyleBackColor = True
        '
        'btn_pvnt_fila
        '
        Me.btn_pvnt_fila.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pvnt_fila.Location = New System.Drawing.Point(255, 55)
        Me.btn_pvnt_fila.Name = "btn_pvnt_fila"
        Me.btn_pvnt_fila.Size = New System.Drawing.Size(50, 25)
        Me.btn_pvnt_fila.TabIndex = 1
        Me.btn_pvnt_fila.Text = "実行"
        Me.btn_pvnt_fila.UseVisualStyleBackColor = True
        '
        'btn_pvnt_vac
        '
        Me.btn_pvnt_vac.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pvnt_vac.Location = New System.Drawing.Point(255, 26)
        Me.btn_pvnt_vac.Name = "btn_pvnt_vac"
        Me.btn_pvnt_vac.Size = New System.Drawing.Size(50, 25)
        Me.btn_pvnt_vac.TabIndex = 0
        Me.btn_pvnt_vac.Text = "実行"
        Me.btn_pvnt_vac.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label4.Location = New System.Drawing.Point(120, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "特殊のみ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(120, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "基本設定"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label31.Location = New System.Drawing.Point(10, 87)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 18)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "抗体陰転"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label30.Location = New System.Drawing.Point(10, 116)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 18)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "今日の"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(120, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "特殊のみ"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label29.Location = New System.Drawing.Point(10, 58)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 18)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "抗体追加"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label26.Location = New System.Drawing.Point(10, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 18)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "フィラ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label6.Location = New System.Drawing.Point(120, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "フィラ→フラタイ"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.Label71)
        Me.GroupBox4.Controls.Add(Me.btn_spec_ryokin_set)
        Me.GroupBox4.Controls.Add(Me.Label72)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.btn_userflag)
        Me.GroupBox4.Controls.Add(Me.btn_spec_ryokin)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.btn_spec_prtsetting)
        Me.GroupBox4.Controls.Add(Me.btn_spec_etc)
        Me.GroupBox4.Controls.Add(Me.btn_spec_consult)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.lbl_is_exist_ryokin)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(683, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(315, 210)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label80.Location = New System.Drawing.Point(115, 148)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(86, 14)
        Me.Label80.TabIndex = 25
        Me.Label80.Text = "高度医療・画像"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label71.Location = New System.Drawing.Point(115, 61)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 14)
        Me.Label71.TabIndex = 56
        Me.Label71.Text = "料金マスター設定"
        '
        'btn_spec_ryokin_set
        '
        Me.btn_spec_ryokin_set.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_ryokin_set.Location = New System.Drawing.Point(255, 56)
        Me.btn_spec_ryokin_set.Name = "btn_spec_ryokin_set"
        Me.btn_spec_ryokin_set.Size = New System.Drawing.Size(50, 25)
        Me.btn_spec_ryokin_set.TabIndex = 1
        Me.btn_spec_ryokin_set.Text = "実行"
        Me.btn_spec_ryokin_set.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label72.Location = New System.Drawing.Point(10, 59)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 18)
        Me.Label72.TabIndex = 55
        Me.Label72.Text = "料金設定"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label77.Location = New System.Drawing.Point(10, 146)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(83, 18)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "単価・計算式"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(315, 22)
        Me.Panel4.TabIndex = 54
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.Window
        Me.Label59.Location = New System.Drawing.Point(0, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label59.Size = New System.Drawing.Size(86, 20)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "診療料金設定"
        '
        'btn_userflag
        '
        Me.btn_userflag.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_userflag.Location = New System.Drawing.Point(255, 143)
        Me.btn_userflag.Name = "btn_userflag"
        Me.btn_userflag.Size = New System.Drawing.Size(50, 25)
        Me.btn_userflag.TabIndex = 4
        Me.btn_userflag.Text = "実行"
        Me.btn_userflag.UseVisualStyleBackColor = True
        '
        'btn_spec_ryokin
        '
        Me.btn_spec_ryokin.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_ryokin.Location = New System.Drawing.Point(255, 27)
        Me.btn_spec_ryokin.Name = "btn_spec_ryokin"
        Me.btn_spec_ryokin.Size = New System.Drawing.Size(50, 25)
        Me.btn_spec_ryokin.TabIndex = 0
        Me.btn_spec_ryokin.Text = "実行"
        Me.btn_spec_ryokin.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(115, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 28)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "特殊コメント・印刷項目カスタム"
        '
        'btn_spec_prtsetting
        '
        Me.btn_spec_prtsetting.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_prtsetting.Location = New System.Drawing.Point(255, 172)
        Me.btn_spec_prtsetting.Name = "btn_spec_prtsetting"
        Me.btn_spec_prtsetting.Size = New System.Drawing.Size(50, 25)
        Me.btn_spec_prtsetting.TabIndex = 5
        Me.btn_spec_prtsetting.Text = "実行"
        Me.btn_spec_prtsetting.UseVisualStyleBackColor = True
        '
        'btn_spec_etc
        '
        Me.btn_spec_etc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_etc.Location = New System.Drawing.Point(255, 114)
        Me.btn_spec_etc.Name = "btn_spec_etc"
        Me.btn_spec_etc.Size = New System.Drawing.Size(50, 25)
        Me.btn_spec_etc.TabIndex = 3
        Me.btn_spec_etc.Text = "実行"
        Me.btn_spec_etc.UseVisualStyleBackColor = True
        '
        'btn_spec_consult
        '
        Me.btn_spec_consult.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_consult.Location = New System.Drawing.Point(255, 85)
        Me.btn_spec_consult.Name = "btn_spec_consult"
        Me.btn_spec_consult.Size = New System.Drawing.Size(50, 25)
        Me.btn_spec_consult.TabIndex = 2
        Me.btn_spec_consult.Text = "実行"
        Me.btn_spec_consult.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label12.Location = New System.Drawing.Point(115, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 14)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "特殊項目コメント設定"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label10.Location = New System.Drawing.Point(115, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 14)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "診療料金の基本設定"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label39.Location = New System.Drawing.Point(10, 175)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 18)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "印刷詳細"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label35.Location = New System.Drawing.Point(10, 30)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 18)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "基本"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label38.Location = New System.Drawing.Point(10, 117)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 18)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "その他"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label37.Location = New System.Drawing.Point(10, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 18)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "コメント"
        '
        'lbl_is_exist_ryokin
        '
        Me.lbl_is_exist_ryokin.AutoSize = True
        Me.lbl_is_exist_ryokin.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_is_exist_ryokin.ForeColor = System.Drawing.Color.Red
        Me.lbl_is_exist_ryokin.Location = New System.Drawing.Point(60, 32)
        Me.lbl_is_exist_ryokin.Name = "lbl_is_exist_ryokin"
        Me.lbl_is_exist_ryokin.Size = New System.Drawing.Size(47, 15)
        Me.lbl_is_exist_ryokin.TabIndex = 23
        Me.lbl_is_exist_ryokin.Text = "ダミー"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel9)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.btn_ins)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(683, 263)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(315, 62)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Label64)
        Me.Panel9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(315, 22)
        Me.Panel9.TabIndex = 24
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.Window
        Me.Label64.Location = New System.Drawing.Point(0, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label64.Size = New System.Drawing.Size(81, 20)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "保健器機設定"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label54.Location = New System.Drawing.Point(115, 26)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(123, 28)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "注射・処方まとめて印刷"
        '
        'btn_ins
        '
        Me.btn_ins.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ins.Location = New System.Drawing.Point(255, 28)
        Me.btn_ins.Name = "btn_ins"
        Me.btn_ins.Size = New System.Drawing.Size(50, 25)
        Me.btn_ins.TabIndex = 0
        Me.btn_ins.Text = "実行"
        Me.btn_ins.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label51.Location = New System.Drawing.Point(10, 30)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 18)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "印刷詳細"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel6)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.btn_pet_etc)
        Me.GroupBox6.Controls.Add(Me.btn_pet_kind)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(17, 238)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(315, 86)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Panel6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(315, 22)
        Me.Panel6.TabIndex = 24
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.Window
        Me.Label61.Location = New System.Drawing.Point(0, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label61.Size = New System.Drawing.Size(81, 20)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "患畜基本設定"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label15.Location = New System.Drawing.Point(118, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 14)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "患畜項目カスタム設定"
        '
        'btn_pet_etc
        '
        Me.btn_pet_etc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pet_etc.Location = New System.Drawing.Point(255, 54)
        Me.btn_pet_etc.Name = "btn_pet_etc"
        Me.btn_pet_etc.Size = New System.Drawing.Size(50, 25)
        Me.btn_pet_etc.TabIndex = 1
        Me.btn_pet_etc.Text = "実行"
        Me.btn_pet_etc.UseVisualStyleBackColor = True
        '
        'btn_pet_kind
        '
        Me.btn_pet_kind.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pet_kind.Location = New System.Drawing.Point(255, 26)
        Me.btn_pet_kind.Name = "btn_pet_kind"
        Me.btn_pet_kind.Size = New System.Drawing.Size(50, 25)
        Me.btn_pet_kind.TabIndex = 0
        Me.btn_pet_kind.Text = "実行"
        Me.btn_pet_kind.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label14.Location = New System.Drawing.Point(118, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 14)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "種類/品種設定"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label41.Location = New System.Drawing.Point(10, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(78, 18)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "種類・品種"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label42.Location = New System.Drawing.Point(10, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 18)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "項目設定"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.lbl_is_exist_kensa)
        Me.GroupBox7.Controls.Add(Me.Panel7)
        Me.GroupBox7.Controls.Add(Me.btn_blood_prtsetting)
        Me.GroupBox7.Controls.Add(Me.btn_blood_eval)
        Me.GroupBox7.Controls.Add(Me.btn_blood_typical)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(350, 222)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(315, 118)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label46.Location = New System.Drawing.Point(10, 86)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 18)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "印刷詳細"
        '
        'lbl_is_exist_kensa
        '
        Me.lbl_is_exist_kensa.AutoSize = True
        Me.lbl_is_exist_kensa.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_is_exist_kensa.ForeColor = System.Drawing.Color.Red
        Me.lbl_is_exist_kensa.Location = New System.Drawing.Point(78, 31)
        Me.lbl_is_exist_kensa.Name = "lbl_is_exist_kensa"
        Me.lbl_is_exist_kensa.Size = New System.Drawing.Size(47, 15)
        Me.lbl_is_exist_kensa.TabIndex = 25
        Me.lbl_is_exist_kensa.Text = "ダミー"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(315, 22)
        Me.Panel7.TabIndex = 24
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.Window
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label62.Size = New System.Drawing.Size(78, 20)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "検査基本設定"
        '
        'btn_blood_prtsetting
        '
        Me.btn_blood_prtsetting.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_blood_prtsetting.Location = New System.Drawing.Point(255, 84)
        Me.btn_blood_prtsetting.Name = "btn_blood_prtsetting"
        Me.btn_blood_prtsetting.Size = New System.Drawing.Size(50, 25)
        Me.btn_blood_prtsetting.TabIndex = 2
        Me.btn_blood_prtsetting.Text = "実行"
        Me.btn_blood_prtsetting.UseVisualStyleBackColor = True
        '
        'btn_blood_eval
        '
        Me.btn_blood_eval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_blood_eval.Location = New System.Drawing.Point(255, 55)
        Me.btn_blood_eval.Name = "btn_blood_eval"
        Me.btn_blood_eval.Size = New System.Drawing.Size(50, 25)
        Me.btn_blood_eval.TabIndex = 1
        Me.btn_blood_eval.Text = "実行"
        Me.btn_blood_eval.UseVisualStyleBackColor = True
        '
        'btn_blood_typical
        '
        Me.btn_blood_typical.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_blood_typical.Location = New System.Drawing.Point(255, 26)
        Me.btn_blood_typical.Name = "btn_blood_typical"
        Me.btn_blood_typical.Size = New System.Drawing.Size(50, 25)
        Me.btn_blood_typical.TabIndex = 0
        Me.btn_blood_typical.Text = "実行"
        Me.btn_blood_typical.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label16.Location = New System.Drawing.Point(120, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 28)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "定型コメント一覧/項目カスタム"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label17.Location = New System.Drawing.Point(120, 61)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "項目･評価・基本設定"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label43.Location = New System.Drawing.Point(10, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 18)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "定型コメ"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label44.Location = New System.Drawing.Point(10, 58)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(71, 18)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "基本設定"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel8)
        Me.GroupBox8.Controls.Add(Me.btn_dm_postcard)
        Me.GroupBox8.Controls.Add(Me.btn_dm_label)
        Me.GroupBox8.Controls.Add(Me.btn_dm_co)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(350, 454)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(315, 118)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel8.Controls.Add(Me.Label63)
        Me.Panel8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(315, 22)
        Me.Panel8.TabIndex = 24
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.Window
        Me.Label63.Location = New System.Drawing.Point(0, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label63.Size = New System.Drawing.Size(78, 20)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "年賀・案内状"
        '
        'btn_dm_postcard
        '
        Me.btn_dm_postcard.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_postcard.Location = New System.Drawing.Point(255, 85)
        Me.btn_dm_postcard.Name = "btn_dm_postcard"
        Me.btn_dm_postcard.Size = New System.Drawing.Size(50, 25)
        Me.btn_dm_postcard.TabIndex = 2
        Me.btn_dm_postcard.Text = "実行"
        Me.btn_dm_postcard.UseVisualStyleBackColor = True
        '
        'btn_dm_label
        '
        Me.btn_dm_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_label.Location = New System.Drawing.Point(255, 56)
        Me.btn_dm_label.Name = "btn_dm_label"
        Me.btn_dm_label.Size = New System.Drawing.Size(50, 25)
        Me.btn_dm_label.TabIndex = 1
        Me.btn_dm_label.Text = "実行"
        Me.btn_dm_label.UseVisualStyleBackColor = True
        '
        'btn_dm_co
        '
        Me.btn_dm_co.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_co.Location = New System.Drawing.Point(255, 27)
        Me.btn_dm_co.Name = "btn_dm_co"
        Me.btn_dm_co.Size = New System.Drawing.Size(50, 25)
        Me.btn_dm_co.TabIndex = 0
        Me.btn_dm_co.Text = "実行"
        Me.btn_dm_co.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label19.Location = New System.Drawing.Point(120, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(123, 14)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "CO2（リーフレット）作成設定"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label47.Location = New System.Drawing.Point(10, 29)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(98, 18)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "印刷ラベル作成"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label48.Location = New System.Drawing.Point(10, 58)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 18)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "児童養護ハガキ"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label49.Location = New System.Drawing.Point(10, 87)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(98, 18)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "記念ハガキメール"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.btn_move_path)
        Me.GroupBox9.Controls.Add(Me.btn_img_category)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(350, 354)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(315, 86)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label65)
        Me.Panel10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(315, 22)
        Me.Panel10.TabIndex = 24
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.SystemColors.Window
        Me.Label65.Location = New System.Drawing.Point(0, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label65.Size = New System.Drawing.Size(78, 20)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "放射画像設定"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label23.Location = New System.Drawing.Point(120, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 14)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "画像保存フォルダ設定"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label22.Location = New System.Drawing.Point(120, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 14)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "画像分類アイコン設定"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label50.Location = New System.Drawing.Point(10, 28)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 18)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "移動先"
        '
        'btn_move_path
        '
        Me.btn_move_path.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_move_path.Location = New System.Drawing.Point(255, 54)
        Me.btn_move_path.Name = "btn_move_path"
        Me.btn_move_path.Size = New System.Drawing.Size(50, 25)
        Me.btn_move_path.TabIndex = 1
        Me.btn_move_path.Text = "実行"
        Me.btn_move_path.UseVisualStyleBackColor = True
        '
        'btn_img_category
        '
        Me.btn_img_category.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_img_category.Location = New System.Drawing.Point(255, 26)
        Me.btn_img_category.Name = "btn_img_category"
        Me.btn_img_category.Size = New System.Drawing.Size(50, 25)
        Me.btn_img_category.TabIndex = 0
        Me.btn_img_category.Text = "実行"
        Me.btn_img_category.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label55.Location = New System.Drawing.Point(10, 55)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(64, 18)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "分類設定"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label93)
        Me.GroupBox10.Controls.Add(Me.Panel12)
        Me.GroupBox10.Controls.Add(Me.Label56)
        Me.GroupBox10.Controls.Add(Me.Label57)
        Me.GroupBox10.Controls.Add(Me.Button22)
        Me.GroupBox10.Controls.Add(Me.btn_number_display)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(683, 428)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(315, 61)
        Me.GroupBox10.TabIndex = 12
        Me.GroupBox10.TabStop = False
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label93.Location = New System.Drawing.Point(6, 55)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(303, 31)
        Me.Label93.TabIndex = 25
        Me.Label93.Text = "＊レセ時にウィンドウに入力数字が出たときのみ実行してください。"
        Me.Label93.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel12.Controls.Add(Me.Label67)
        Me.Panel12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(315, 22)
        Me.Panel12.TabIndex = 24
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.Window
        Me.Label67.Location = New System.Drawing.Point(0, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label67.Size = New System.Drawing.Size(143, 20)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "受診ID・処方箋番号"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label56.Location = New System.Drawing.Point(10, 29)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(114, 18)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "受診ID・処方箋番号"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label57.Location = New System.Drawing.Point(10, 62)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(83, 18)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "レセプト番号"
        Me.Label57.Visible = False
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button22.Location = New System.Drawing.Point(265, 60)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(50, 25)
        Me.Button22.TabIndex = 1
        Me.Button22.Text = "実行"
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.Visible = False
        '
        'btn_number_display
        '
        Me.btn_number_display.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_number_display.Location = New System.Drawing.Point(255, 27)
        Me.btn_number_display.Name = "btn_number_display"
        Me.btn_number_display.Size = New System.Drawing.Size(50, 25)
        Me.btn_number_display.TabIndex = 0
        Me.btn_number_display.Text = "実行"
        Me.btn_number_display.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel11)
        Me.GroupBox11.Controls.Add(Me.Label58)
        Me.GroupBox11.Controls.Add(Me.btn_hospcard)
        Me.GroupBox11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(683, 346)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(315, 61)
        Me.GroupBox11.TabIndex = 11
        Me.GroupBox11.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label66)
        Me.Panel11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(315, 22)
        Me.Panel11.TabIndex = 24
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.Window
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label66.Size = New System.Drawing.Size(62, 20)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "診断書"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label58.Location = New System.Drawing.Point(10, 30)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(64, 18)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "印刷詳細"
        '
        'btn_hospcard
        '
        Me.btn_hospcard.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_hospcard.Location = New System.Drawing.Point(255, 27)
        Me.btn_hospcard.Name = "btn_hospcard"
        Me.btn_hospcard.Size = New System.Drawing.Size(50, 25)
        Me.btn_hospcard.TabIndex = 0
        Me.btn_hospcard.Text = "実行"
        Me.btn_hospcard.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel5)
        Me.GroupBox12.Controls.Add(Me.Label11)
        Me.GroupBox12.Controls.Add(Me.Label13)
        Me.GroupBox12.Controls.Add(Me.btn_general_etc)
        Me.GroupBox12.Controls.Add(Me.btn_general_pw)
        Me.GroupBox12.Controls.Add(Me.Label5)
        Me.GroupBox12.Controls.Add(Me.Label40)
        Me.GroupBox12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(1282, 365)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(315, 85)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(315, 22)
        Me.Panel5.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.Window
        Me.Label60.Location = New System.Drawing.Point(0, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label60.Size = New System.Drawing.Size(46, 20)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "その他"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label11.Location = New System.Drawing.Point(125, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 14)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "電子カルテ関連各種設定"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label13.Location = New System.Drawing.Point(125, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 14)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "システムに関する設定"
        '
        'btn_general_etc
        '
        Me.btn_general_etc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_general_etc.Location = New System.Drawing.Point(255, 54)
        Me.btn_general_etc.Name = "btn_general_etc"
        Me.btn_general_etc.Size = New System.Drawing.Size(50, 25)
        Me.btn_general_etc.TabIndex = 1
        Me.btn_general_etc.Text = "実行"
        Me.btn_general_etc.UseVisualStyleBackColor = True
        '
        'btn_general_pw
        '
        Me.btn_general_pw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_general_pw.Location = New System.Drawing.Point(255, 26)
        Me.btn_general_pw.Name = "btn_general_pw"
        Me.btn_general_pw.Size = New System.Drawing.Size(50, 25)
        Me.btn_general_pw.TabIndex = 0
        Me.btn_general_pw.Text = "実行"
        Me.btn_general_pw.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label5.Location = New System.Drawing.Point(10, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 18)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "環境設定"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label40.Location = New System.Drawing.Point(10, 30)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 18)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "PW設定"
        '
        'lbl_title
        '
        Me.lbl_title.AutoSize = True
        Me.lbl_title.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.lbl_title.Location = New System.Drawing.Point(11, 11)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(111, 36)
        Me.lbl_title.TabIndex = 51
        Me.lbl_title.Text = "各種設定"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.btn_rewrite)
        Me.GroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(1052, 198)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(210, 65)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "親コード設定"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(12, 31)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 17)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "編集"
        '
        'btn_rewrite
        '
        Me.btn_rewrite.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn_rewrite.Location = New System.Drawing.Point(151, 28)
        Me.btn_rewrite.Name = "btn_rewrite"
        Me.btn_rewrite.Size = New System.Drawing.Size(50, 25)
        Me.btn_rewrite.TabIndex = 0
        Me.btn_rewrite.Text = "実行"
        Me.btn_rewrite.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GroupBox14.Controls.Add(Me.gbx_Ekarte)
        Me.GroupBox14.Controls.Add(Me.GroupBox17)
        Me.GroupBox14.Controls.Add(Me.GroupBox18)
        Me.GroupBox14.Controls.Add(Me.GroupBox16)
        Me.GroupBox14.Controls.Add(Me.GroupBox11)
        Me.GroupBox14.Controls.Add(Me.GroupBox10)
        Me.GroupBox14.Controls.Add(Me.GroupBox9)
        Me.GroupBox14.Controls.Add(Me.GroupBox8)
        Me.GroupBox14.Controls.Add(Me.GroupBox7)
        Me.GroupBox14.Controls.Add(Me.GroupBox5)
        Me.GroupBox14.Controls.Add(Me.GroupBox4)
        Me.GroupBox14.Controls.Add(Me.GroupBox6)
        Me.GroupBox14.Controls.Add(Me.GroupBox3)
        Me.GroupBox14.Controls.Add(Me.GroupBox2)
        Me.GroupBox14.Controls.Add(Me.GroupBox1)
        Me.GroupBox14.Font = New System.Drawing.Font("MS UI Gothic", 13.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox14.Location = New System.Drawing.Point(17, 50)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(1022, 616)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "基本・初期設定"
        '
        'gbx_Ekarte
        '
        Me.gbx_Ekarte.Controls.Add(Me.Label87)
        Me.gbx_Ekarte.Controls.Add(Me.Panel18)
        Me.gbx_Ekarte.Controls.Add(Me.Label91)
        Me.gbx_Ekarte.Controls.Add(Me.btn_ekarte_prescription)
        Me.gbx_Ekarte.Controls.Add(Me.btn_ekarte_med_term)
        Me.gbx_Ekarte.Controls.Add(Me.Label90)
        Me.gbx_Ekarte.Controls.Add(Me.Label84)
        Me.gbx_Ekarte.Controls.Add(Me.btn_ekarte_inquiry_tpl)
        Me.gbx_Ekarte.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_Ekarte.Location = New System.Drawing.Point(17, 454)
        Me.gbx_Ekarte.Name = "gbx_Ekarte"
        Me.gbx_Ekarte.Size = New System.Drawing.Size(315, 118)
        Me.gbx_Ekarte.TabIndex = 55
        Me.gbx_Ekarte.TabStop = False
        Me.gbx_Ekarte.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label87.Location = New System.Drawing.Point(118, 27)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(110, 28)
        Me.Label87.TabIndex = 26
        Me.Label87.Text = "問診の初診・再診を入れ替える　※問診確認ガイダンス機能"
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label92)
        Me.Panel18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(315, 22)
        Me.Panel18.TabIndex = 25
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.Window
        Me.Label92.Location = New System.Drawing.Point(0, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label92.Size = New System.Drawing.Size(84, 20)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "電子カルテ関連"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label91.Location = New System.Drawing.Point(6, 89)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(94, 17)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = "●処方ok？で"
        '
        'btn_ekarte_prescription
        '
        Me.btn_ekarte_prescription.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ekarte_prescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btn_ekarte_prescription.Location = New System.Drawing.Point(255, 57)
        Me.btn_ekarte_prescription.Name = "btn_ekarte_prescription"
        Me.btn_ekarte_prescription.Size = New System.Drawing.Size(50, 25)
        Me.btn_ekarte_prescription.TabIndex = 7
        Me.btn_ekarte_prescription.Text = "実行"
        Me.btn_ekarte_prescription.UseVisualStyleBackColor = True
        '
        'btn_ekarte_med_term
        '
        Me.btn_ekarte_med_term.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ekarte_med_term.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btn_ekarte_med_term.Location = New System.Drawing.Point(255, 29)
        Me.btn_ekarte_med_term.Name = "btn_ekarte_med_term"
        Me.btn_ekarte_med_term.Size = New System.Drawing.Size(50, 25)
        Me.btn_ekarte_med_term.TabIndex = 7
        Me.btn_ekarte_med_term.Text = "実行"
        Me.btn_ekarte_med_term.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label90.Location = New System.Drawing.Point(5, 32)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 18)
        Me.Label90.TabIndex = 6
        Me.Label90.Text = "医薬品"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label84.Location = New System.Drawing.Point(6, 59)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(34, 17)
        Me.Label84.TabIndex = 6
        Me.Label84.Text = "問診"
        '
        'btn_ekarte_inquiry_tpl
        '
        Me.btn_ekarte_inquiry_tpl.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ekarte_inquiry_tpl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btn_ekarte_inquiry_tpl.Location = New System.Drawing.Point(255, 86)
        Me.btn_ekarte_inquiry_tpl.Name = "btn_ekarte_inquiry_tpl"
        Me.btn_ekarte_inquiry_tpl.Size = New System.Drawing.Size(50, 25)
        Me.btn_ekarte_inquiry_tpl.TabIndex = 0
        Me.btn_ekarte_inquiry_tpl.Text = "実行"
        Me.btn_ekarte_inquiry_tpl.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.Panel14)
        Me.GroupBox17.Controls.Add(Me.btn_cash_drawer)
        Me.GroupBox17.Controls.Add(Me.Label88)
        Me.GroupBox17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(683, 511)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(315, 61)
        Me.GroupBox17.TabIndex = 54
        Me.GroupBox17.TabStop = False
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label94.Location = New System.Drawing.Point(6, 25)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(303, 31)
        Me.Label94.TabIndex = 25
        Me.Label94.Text = "＊会計後閉じるボタンを押した時（２連打した時）のみ"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel14.Controls.Add(Me.Label86)
        Me.Panel14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(315, 22)
        Me.Panel14.TabIndex = 24
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.SystemColors.Window
        Me.Label86.Location = New System.Drawing.Point(0, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label86.Size = New System.Drawing.Size(110, 20)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "金額計算・数式設定"
        '
        'btn_cash_drawer
        '
        Me.btn_cash_drawer.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cash_drawer.Location = New System.Drawing.Point(255, 27)
        Me.btn_cash_drawer.Name = "btn_cash_drawer"
        Me.btn_cash_drawer.Size = New System.Drawing.Size(50, 25)
        Me.btn_cash_drawer.TabIndex = 0
        Me.btn_cash_drawer.Text = "実行"
        Me.btn_cash_drawer.UseVisualStyleBackColor = True
        Me.btn_cash_drawer.Visible = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label88.Location = New System.Drawing.Point(12, 29)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(87, 18)
        Me.Label88.TabIndex = 5
        Me.Label88.Text = "金額計算・数式設定"
        Me.Label88.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label18)
        Me.GroupBox18.Controls.Add(Me.Panel15)
        Me.GroupBox18.Controls.Add(Me.Label76)
        Me.GroupBox18.Controls.Add(Me.Label36)
        Me.GroupBox18.Controls.Add(Me.btn_reserve)
        Me.GroupBox18.Controls.Add(Me.btn_visit_type)
        Me.GroupBox18.Controls.Add(Me.Label79)
        Me.GroupBox18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(17, 341)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(315, 86)
        Me.GroupBox18.TabIndex = 14
        Me.GroupBox18.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Location = New System.Drawing.Point(118, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(121, 14)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "予約コメント入力設定"
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel15.Controls.Add(Me.Label73)
        Me.Panel15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(315, 22)
        Me.Panel15.TabIndex = 24
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.SystemColors.Window
        Me.Label73.Location = New System.Drawing.Point(0, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label73.Size = New System.Drawing.Size(126, 20)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "受診種別ボタン設定"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label76.Location = New System.Drawing.Point(118, 31)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(126, 14)
        Me.Label76.TabIndex = 5
        Me.Label76.Text = "予約種別ボタン設定"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label36.Location = New System.Drawing.Point(10, 57)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 18)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "印刷詳細"
        '
        'btn_reserve
        '
        Me.btn_reserve.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_reserve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btn_reserve.Location = New System.Drawing.Point(255, 54)
        Me.btn_reserve.Name = "btn_reserve"
        Me.btn_reserve.Size = New System.Drawing.Size(50, 25)
        Me.btn_reserve.TabIndex = 0
        Me.btn_reserve.Text = "実行"
        Me.btn_reserve.UseVisualStyleBackColor = True
        '
        'btn_visit_type
        '
        Me.btn_visit_type.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_visit_type.Location = New System.Drawing.Point(255, 26)
        Me.btn_visit_type.Name = "btn_visit_type"
        Me.btn_visit_type.Size = New System.Drawing.Size(50, 25)
        Me.btn_visit_type.TabIndex = 0
        Me.btn_visit_type.Text = "実行"
        Me.btn_visit_type.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label79.Location = New System.Drawing.Point(10, 29)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(95, 18)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "受診種別関連"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.Panel13)
        Me.GroupBox16.Controls.Add(Me.Label69)
        Me.GroupBox16.Controls.Add(Me.btn_taboo)
        Me.GroupBox16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(17, 621)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(315, 61)
        Me.GroupBox16.TabIndex = 6
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label70.Location = New System.Drawing.Point(118, 32)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 14)
        Me.Label70.TabIndex = 25
        Me.Label70.Text = "分類別禁忌項目設定"
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel13.Controls.Add(Me.Label68)
        Me.Panel13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(315, 22)
        Me.Panel13.TabIndex = 24
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.SystemColors.Window
        Me.Label68.Location = New System.Drawing.Point(0, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label68.Size = New System.Drawing.Size(153, 20)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "薬の投与日数制限関連"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label69.Location = New System.Drawing.Point(10, 30)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 18)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "印刷詳細"
        '
        'btn_taboo
        '
        Me.btn_taboo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_taboo.Location = New System.Drawing.Point(255, 27)
        Me.btn_taboo.Name = "btn_taboo"
        Me.btn_taboo.Size = New System.Drawing.Size(50, 25)
        Me.btn_taboo.TabIndex = 0
        Me.btn_taboo.Text = "実行"
        Me.btn_taboo.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GroupBox15.Controls.Add(Me.Label28)
        Me.GroupBox15.Controls.Add(Me.btn_etc)
        Me.GroupBox15.Controls.Add(Me.Label27)
        Me.GroupBox15.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(1052, 277)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(210, 70)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "その他"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 7.0!)
        Me.Label28.Location = New System.Drawing.Point(10, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(109, 15)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "上記以外の項目はこちら"
        '
        'btn_etc
        '
        Me.btn_etc.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn_etc.Location = New System.Drawing.Point(151, 24)
        Me.btn_etc.Name = "btn_etc"
        Me.btn_etc.Size = New System.Drawing.Size(50, 25)
        Me.btn_etc.TabIndex = 0
        Me.btn_etc.Text = "実行"
        Me.btn_etc.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 17)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "コピー貼付"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Panel16)
        Me.GroupBox19.Controls.Add(Me.Label75)
        Me.GroupBox19.Controls.Add(Me.Button1)
        Me.GroupBox19.Controls.Add(Me.Label78)
        Me.GroupBox19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(1282, 460)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(200, 62)
        Me.GroupBox19.TabIndex = 53
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Visible = False
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel16.Controls.Add(Me.Label74)
        Me.Panel16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(200, 22)
        Me.Panel16.TabIndex = 24
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.SystemColors.Window
        Me.Label74.Location = New System.Drawing.Point(0, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label74.Size = New System.Drawing.Size(77, 20)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "システム連携"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label75.Location = New System.Drawing.Point(59, 30)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(53, 14)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "メール"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(118, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label78.Location = New System.Drawing.Point(12, 28)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(34, 18)
        Me.Label78.TabIndex = 5
        Me.Label78.Text = "LINE"
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GroupBox20.Controls.Add(Me.Panel17)
        Me.GroupBox20.Controls.Add(Me.Label83)
        Me.GroupBox20.Controls.Add(Me.Label81)
        Me.GroupBox20.Controls.Add(Me.btn_security_pw)
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.GroupBox20.Controls.Add(Me.lbl_security_pw_state)
        Me.GroupBox20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(1052, 50)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(210, 135)
        Me.GroupBox20.TabIndex = 1
        Me.GroupBox20.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Label45)
        Me.Panel17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(210, 22)
        Me.Panel17.TabIndex = 24
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.Window
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label45.Size = New System.Drawing.Size(99, 20)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "ダウンロード修正"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 8.5!)
        Me.Label83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label83.Location = New System.Drawing.Point(10, 58)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(171, 30)
        Me.Label83.TabIndex = 5
        Me.Label83.Text = "ファイル更新情報画面で更新情報をダウンロード利用設定する際に使用"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label81.Location = New System.Drawing.Point(91, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(110, 14)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "システムに関する設定"
        '
        'btn_security_pw
        '
        Me.btn_security_pw.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_security_pw.Location = New System.Drawing.Point(151, 102)
        Me.btn_security_pw.Name = "btn_security_pw"
        Me.btn_security_pw.Size = New System.Drawing.Size(50, 25)
        Me.btn_security_pw.TabIndex = 0
        Me.btn_security_pw.Text = "実行"
        Me.btn_security_pw.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.Label82.Location = New System.Drawing.Point(10, 30)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(63, 18)
        Me.Label82.TabIndex = 5
        Me.Label82.Text = "PW設定"
        '
        'lbl_security_pw_state
        '
        Me.lbl_security_pw_state.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_security_pw_state.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl_security_pw_state.Location = New System.Drawing.Point(11, 99)
        Me.lbl_security_pw_state.Name = "lbl_security_pw_state"
        Me.lbl_security_pw_state.Size = New System.Drawing.Size(120, 28)
        Me.lbl_security_pw_state.TabIndex = 25
        Me.lbl_security_pw_state.Text = "設定ファイルX"
        Me.lbl_security_pw_state.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_DEBUG_BLD
        '
        Me.lbl_DEBUG_BLD.AutoSize = True
        Me.lbl_DEBUG_BLD.ForeColor = System.Drawing.Color.Red
        Me.lbl_DEBUG_BLD.Location = New System.Drawing.Point(122, 24)
        Me.lbl_DEBUG_BLD.Name = "lbl_DEBUG_BLD"
        Me.lbl_DEBUG_BLD.Size = New System.Drawing.Size(67, 15)
        Me.lbl_DEBUG_BLD.TabIndex = 1000
        Me.lbl_DEBUG_BLD.Text = "Debug Build"
        Me.lbl_DEBUG_BLD.Visible = False
        '
        'lbl_ver
        '
        Me.lbl_ver.Location = New System.Drawing.Point(1054, 651)
        Me.lbl_ver.Name = "lbl_ver"
        Me.lbl_ver.Size = New System.Drawing.Size(208, 15)
        Me.lbl_ver.TabIndex = 1001
        Me.lbl_ver.Text = "Ver."
        Me.lbl_ver.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbx_DEBUG_PfNewPlan
        '
        Me.gbx_DEBUG_PfNewPlan.Controls.Add(Me.Button4)
        Me.gbx_DEBUG_PfNewPlan.Controls.Add(Me.Button3)
        Me.gbx_DEBUG_PfNewPlan.Controls.Add(Me.Button2)
        Me.gbx_DEBUG_PfNewPlan.Location = New System.Drawing.Point(1052, 563)
        Me.gbx_DEBUG_PfNewPlan.Name = "gbx_DEBUG_PfNewPlan"
        Me.gbx_DEBUG_PfNewPlan.Size = New System.Drawing.Size(208, 82)
        Me.gbx_DEBUG_PfNewPlan.TabIndex = 1002
        Me.gbx_DEBUG_PfNewPlan.TabStop = False
        Me.gbx_DEBUG_PfNewPlan.Text = "GroupBox1"
        Me.gbx_DEBUG_PfNewPlan.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(128, 49)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(65, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(11, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(11, 49)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(55, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1274, 684)
        Me.Controls.Add(Me.gbx_DEBUG_PfNewPlan)
        Me.Controls.Add(Me.lbl_ver)
        Me.Controls.Add(Me.lbl_DEBUG_BLD)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.lbl_title)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.btn_home)
        Me.Controls.Add(Me.GroupBox12)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.gbx_Ekarte.ResumeLayout(False)
        Me.gbx_Ekarte.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.gbx_DEBUG_PfNewPlan.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
