<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogIns
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogIns))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_ins_info = New System.Windows.Forms.GroupBox()
        Me.btn_ins_edit = New System.Windows.Forms.Button()
        Me.pnl_ins = New System.Windows.Forms.Panel()
        Me.pnl_anicom_pf = New System.Windows.Forms.Panel()
        Me.lbl_is_use_web_cap = New System.Windows.Forms.Label()
        Me.lbl_is_use_web = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_clinic_attending = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_clinic_code = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnl_email = New System.Windows.Forms.Panel()
        Me.lbl_mail = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_is_use_ins = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbx_ins_plan = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_info = New System.Windows.Forms.Label()
        Me.btn_plan_edit = New System.Windows.Forms.Button()
        Me.c1fg_plan = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_coution = New ValdaVik.LabelEx()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_ins_info.SuspendLayout()
        Me.pnl_ins.SuspendLayout()
        Me.pnl_anicom_pf.SuspendLayout()
        Me.pnl_email.SuspendLayout()
        Me.gbx_ins_plan.SuspendLayout()
        CType(Me.c1fg_plan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 462)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(794, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(596, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.ap.boz
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(693, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_ins_info
        '
        Me.gbx_ins_info.Controls.Add(Me.btn_ins_edit)
        Me.gbx_ins_info.Controls.Add(Me.pnl_ins)
        Me.gbx_ins_info.Controls.Add(Me.Label12)
        Me.gbx_ins_info.Controls.Add(Me.lbl_is_use_ins)
        Me.gbx_ins_info.Controls.Add(Me.Label1)
        Me.gbx_ins_info.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_ins_info.Location = New System.Drawing.Point(21, 16)
        Me.gbx_ins_info.Name = Global.ValdaVik.My.Resources.ap.jsz
        Me.gbx_ins_info.Size = New System.Drawing.Size(390, 165)
        Me.gbx_ins_info.TabIndex = 0
        Me.gbx_ins_info.TabStop = False
        Me.gbx_ins_info.Text = Global.ValdaVik.My.Resources.ap.jta
        '
        'btn_ins_edit
        '
        Me.btn_ins_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ins_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ins_edit.Location = New System.Drawing.Point(308, 130)
        Me.btn_ins_edit.Name = Global.ValdaVik.My.Resources.ap.jtb
        Me.btn_ins_edit.Size = New System.Drawing.Size(65, 25)
        Me.btn_ins_edit.TabIndex = 0
        Me.btn_ins_edit.Text = Global.ValdaVik.My.Resources.ap.jor
        Me.btn_ins_edit.UseVisualStyleBackColor = True
        '
        'pnl_ins
        '
        Me.pnl_ins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_ins.Controls.Add(Me.pnl_anicom_pf)
        Me.pnl_ins.Controls.Add(Me.Label4)
        Me.pnl_ins.Controls.Add(Me.Label11)
        Me.pnl_ins.Controls.Add(Me.lbl_clinic_attending)
        Me.pnl_ins.Controls.Add(Me.Label5)
        Me.pnl_ins.Controls.Add(Me.lbl_clinic_code)
        Me.pnl_ins.Controls.Add(Me.Label3)
        Me.pnl_ins.Controls.Add(Me.pnl_email)
        Me.pnl_ins.Location = New System.Drawing.Point(18, 50)
        Me.pnl_ins.Name = Global.ValdaVik.My.Resources.ap.jtc
        Me.pnl_ins.Size = New System.Drawing.Size(355, 80)
        Me.pnl_ins.TabIndex = 1
        '
        'pnl_anicom_pf
        '
        Me.pnl_anicom_pf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_anicom_pf.Controls.Add(Me.lbl_is_use_web_cap)
        Me.pnl_anicom_pf.Controls.Add(Me.lbl_is_use_web)
        Me.pnl_anicom_pf.Controls.Add(Me.Label8)
        Me.pnl_anicom_pf.Location = New System.Drawing.Point(0, 60)
        Me.pnl_anicom_pf.Name = Global.ValdaVik.My.Resources.ap.jtd
        Me.pnl_anicom_pf.Size = New System.Drawing.Size(355, 20)
        Me.pnl_anicom_pf.TabIndex = 1
        '
        'lbl_is_use_web_cap
        '
        Me.lbl_is_use_web_cap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_is_use_web_cap.AutoSize = True
        Me.lbl_is_use_web_cap.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_is_use_web_cap.Location = New System.Drawing.Point(0, 0)
        Me.lbl_is_use_web_cap.Name = Global.ValdaVik.My.Resources.ap.jte
        Me.lbl_is_use_web_cap.Size = New System.Drawing.Size(56, 15)
        Me.lbl_is_use_web_cap.TabIndex = 0
        Me.lbl_is_use_web_cap.Text = Global.ValdaVik.My.Resources.ap.jtf
        '
        'lbl_is_use_web
        '
        Me.lbl_is_use_web.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_is_use_web.AutoSize = True
        Me.lbl_is_use_web.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_is_use_web.Location = New System.Drawing.Point(79, 0)
        Me.lbl_is_use_web.Name = Global.ValdaVik.My.Resources.ap.jtg
        Me.lbl_is_use_web.Size = New System.Drawing.Size(50, 15)
        Me.lbl_is_use_web.TabIndex = 0
        Me.lbl_is_use_web.Text = Global.ValdaVik.My.Resources.ap.jql
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(67, 0)
        Me.Label8.Name = Global.ValdaVik.My.Resources.ap.bjf
        Me.Label8.Size = New System.Drawing.Size(12, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = Global.ValdaVik.My.Resources.ap.bpy
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 20)
        Me.Label4.Name = Global.ValdaVik.My.Resources.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = Global.ValdaVik.My.Resources.ap.jqz
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(67, 20)
        Me.Label11.Name = Global.ValdaVik.My.Resources.ap.bke
        Me.Label11.Size = New System.Drawing.Size(12, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = Global.ValdaVik.My.Resources.ap.bpy
        '
        'lbl_clinic_attending
        '
        Me.lbl_clinic_attending.AutoSize = True
        Me.lbl_clinic_attending.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_clinic_attending.Location = New System.Drawing.Point(79, 20)
        Me.lbl_clinic_attending.Name = Global.ValdaVik.My.Resources.ap.jth
        Me.lbl_clinic_attending.Size = New System.Drawing.Size(85, 15)
        Me.lbl_clinic_attending.TabIndex = 0
        Me.lbl_clinic_attending.Text = Global.ValdaVik.My.Resources.ap.jti
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(67, 0)
        Me.Label5.Name = Global.ValdaVik.My.Resources.ap.bka
        Me.Label5.Size = New System.Drawing.Size(12, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = Global.ValdaVik.My.Resources.ap.bpy
        '
        'lbl_clinic_code
        '
        Me.lbl_clinic_code.AutoSize = True
        Me.lbl_clinic_code.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_clinic_code.Location = New System.Drawing.Point(79, 0)
        Me.lbl_clinic_code.Name = Global.ValdaVik.My.Resources.ap.jtj
        Me.lbl_clinic_code.Size = New System.Drawing.Size(85, 15)
        Me.lbl_clinic_code.TabIndex = 0
        Me.lbl_clinic_code.Text = Global.ValdaVik.My.Resources.ap.jtk
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = Global.ValdaVik.My.Resources.ap.bec
        Me.Label3.Size = New System.Drawing.Size(57, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = Global.ValdaVik.My.Resources.ap.jra
        '
        'pnl_email
        '
        Me.pnl_email.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_email.Controls.Add(Me.lbl_mail)
        Me.pnl_email.Controls.Add(Me.Label2)
        Me.pnl_email.Controls.Add(Me.Label6)
        Me.pnl_email.Location = New System.Drawing.Point(0, 40)
        Me.pnl_email.Name = Global.ValdaVik.My.Resources.ap.jqo
        Me.pnl_email.Size = New System.Drawing.Size(355, 20)
        Me.pnl_email.TabIndex = 5
        '
        'lbl_mail
        '
        Me.lbl_mail.AutoSize = True
        Me.lbl_mail.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_mail.Location = New System.Drawing.Point(79, 0)
        Me.lbl_mail.Name = Global.ValdaVik.My.Resources.ap.jtl
        Me.lbl_mail.Size = New System.Drawing.Size(257, 15)
        Me.lbl_mail.TabIndex = 0
        Me.lbl_mail.Text = Global.ValdaVik.My.Resources.ap.jtm
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = Global.ValdaVik.My.Resources.ap.bee
        Me.Label2.Size = New System.Drawing.Size(44, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = Global.ValdaVik.My.Resources.ap.jqp
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(67, 0)
        Me.Label6.Name = Global.ValdaVik.My.Resources.ap.bjr
        Me.Label6.Size = New System.Drawing.Size(12, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = Global.ValdaVik.My.Resources.ap.bpy
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(85, 30)
        Me.Label12.Name = Global.ValdaVik.My.Resources.ap.bly
        Me.Label12.Size = New System.Drawing.Size(12, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = Global.ValdaVik.My.Resources.ap.bpy
        '
        'lbl_is_use_ins
        '
        Me.lbl_is_use_ins.AutoSize = True
        Me.lbl_is_use_ins.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_is_use_ins.Location = New System.Drawing.Point(97, 30)
        Me.lbl_is_use_ins.Name = Global.ValdaVik.My.Resources.ap.jtn
        Me.lbl_is_use_ins.Size = New System.Drawing.Size(61, 15)
        Me.lbl_is_use_ins.TabIndex = 0
        Me.lbl_is_use_ins.Text = Global.ValdaVik.My.Resources.ap.jqj
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 30)
        Me.Label1.Name = Global.ValdaVik.My.Resources.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = Global.ValdaVik.My.Resources.ap.fcy
        '
        'gbx_ins_plan
        '
        Me.gbx_ins_plan.Controls.Add(Me.Label7)
        Me.gbx_ins_plan.Controls.Add(Me.lbl_info)
        Me.gbx_ins_plan.Controls.Add(Me.btn_plan_edit)
        Me.gbx_ins_plan.Controls.Add(Me.c1fg_plan)
        Me.gbx_ins_plan.Controls.Add(Me.Label9)
        Me.gbx_ins_plan.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_ins_plan.Location = New System.Drawing.Point(21, 200)
        Me.gbx_ins_plan.Name = Global.ValdaVik.My.Resources.ap.jto
        Me.gbx_ins_plan.Size = New System.Drawing.Size(745, 250)
        Me.gbx_ins_plan.TabIndex = 1
        Me.gbx_ins_plan.TabStop = False
        Me.gbx_ins_plan.Text = Global.ValdaVik.My.Resources.ap.jtp
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 0)
        Me.Label7.Name = Global.ValdaVik.My.Resources.ap.bjl
        Me.Label7.Size = New System.Drawing.Size(59, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = Global.ValdaVik.My.Resources.ap.jtp
        '
        'lbl_info
        '
        Me.lbl_info.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_info.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_info.Location = New System.Drawing.Point(108, 195)
        Me.lbl_info.Name = Global.ValdaVik.My.Resources.ap.cuh
        Me.lbl_info.Size = New System.Drawing.Size(552, 50)
        Me.lbl_info.TabIndex = 4
        Me.lbl_info.Text = Global.ValdaVik.My.Resources.ap.jtq
        '
        'btn_plan_edit
        '
        Me.btn_plan_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_plan_edit.Location = New System.Drawing.Point(661, 190)
        Me.btn_plan_edit.Name = Global.ValdaVik.My.Resources.ap.jtr
        Me.btn_plan_edit.Size = New System.Drawing.Size(65, 25)
        Me.btn_plan_edit.TabIndex = 1
        Me.btn_plan_edit.Text = Global.ValdaVik.My.Resources.ap.jor
        Me.btn_plan_edit.UseVisualStyleBackColor = True
        '
        'c1fg_plan
        '
        Me.c1fg_plan.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_plan.ColumnInfo = resources.GetString("c1fg_plan.ColumnInfo")
        Me.c1fg_plan.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!)
        Me.c1fg_plan.Location = New System.Drawing.Point(17, 29)
        Me.c1fg_plan.Name = Global.ValdaVik.My.Resources.ap.jtt
        Me.c1fg_plan.Rows.Count = 7
        Me.c1fg_plan.Rows.DefaultSize = 22
        Me.c1fg_plan.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_plan.Size = New System.Drawing.Size(710, 159)
        Me.c1fg_plan.StyleInfo = resources.GetString("c1fg_plan.StyleInfo")
        Me.c1fg_plan.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Tomato
        Me.Label9.Location = New System.Drawing.Point(16, 195)
        Me.Label9.Name = Global.ValdaVik.My.Resources.ap.bjh
        Me.Label9.Size = New System.Drawing.Size(93, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = Global.ValdaVik.My.Resources.ap.jtv
        '
        'lbl_coution
        '
        Me.lbl_coution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lbl_coution.BorderColor = System.Drawing.Color.Red
        Me.lbl_coution.BorderWidth = 2
        Me.lbl_coution.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.dbp, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_coution.ForeColor = System.Drawing.Color.Red
        Me.lbl_coution.Location = New System.Drawing.Point(440, 95)
        Me.lbl_coution.Name = Global.ValdaVik.My.Resources.ap.jtw
        Me.lbl_coution.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lbl_coution.Size = New System.Drawing.Size(299, 82)
        Me.lbl_coution.TabIndex = 4
        Me.lbl_coution.Text = Global.ValdaVik.My.Resources.ap.jtx
        Me.lbl_coution.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DialogIns
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_coution)
        Me.Controls.Add(Me.gbx_ins_plan)
        Me.Controls.Add(Me.gbx_ins_info)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.ap.jty
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.ap.dqg
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_ins_info.ResumeLayout(False)
        Me.gbx_ins_info.PerformLayout()
        Me.pnl_ins.ResumeLayout(False)
        Me.pnl_ins.PerformLayout()
        Me.pnl_anicom_pf.ResumeLayout(False)
        Me.pnl_anicom_pf.PerformLayout()
        Me.pnl_email.ResumeLayout(False)
        Me.pnl_email.PerformLayout()
        Me.gbx_ins_plan.ResumeLayout(False)
        Me.gbx_ins_plan.PerformLayout()
        CType(Me.c1fg_plan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_ins_info As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_ins_plan As System.Windows.Forms.GroupBox
    Friend WithEvents btn_ins_edit As System.Windows.Forms.Button
    Friend WithEvents pnl_ins As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_clinic_attending As System.Windows.Forms.Label
    Friend WithEvents lbl_clinic_code As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_is_use_ins As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_is_use_web_cap As System.Windows.Forms.Label
    Friend WithEvents lbl_is_use_web As System.Windows.Forms.Label
    Friend WithEvents c1fg_plan As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_plan_edit As System.Windows.Forms.Button
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_coution As ValdaVik.LabelEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_mail As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnl_anicom_pf As System.Windows.Forms.Panel
    Friend WithEvents pnl_email As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
