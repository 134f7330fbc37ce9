<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloodEval
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBloodEval))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_finding = New System.Windows.Forms.GroupBox()
        Me.btn_finding_title_edit = New System.Windows.Forms.Button()
        Me.lbl_finding_title = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_finding_delete = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.c1fg_finding = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_finding_edit = New System.Windows.Forms.Button()
        Me.btn_finding_add = New System.Windows.Forms.Button()
        Me.gbx_eval = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_eval_title_edit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_eval_title = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_eval_delete = New System.Windows.Forms.Button()
        Me.c1fg_eval = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_eval_edit = New System.Windows.Forms.Button()
        Me.btn_eval_add = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_eval_def = New System.Windows.Forms.Label()
        Me.btn_eval_def_edit = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.gbx_finding.SuspendLayout()
        CType(Me.c1fg_finding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_eval.SuspendLayout()
        CType(Me.c1fg_eval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 551)
        Me.Panel2.Name = Global.ValdaVik.My.Resources.ICS.bfc
        Me.Panel2.Size = New System.Drawing.Size(974, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(776, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.ICS.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.ICS.boz
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(873, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.ICS.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.ICS.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_finding
        '
        Me.gbx_finding.Controls.Add(Me.btn_finding_title_edit)
        Me.gbx_finding.Controls.Add(Me.lbl_finding_title)
        Me.gbx_finding.Controls.Add(Me.Label4)
        Me.gbx_finding.Controls.Add(Me.Label6)
        Me.gbx_finding.Controls.Add(Me.btn_finding_delete)
        Me.gbx_finding.Controls.Add(Me.Label8)
        Me.gbx_finding.Controls.Add(Me.Label7)
        Me.gbx_finding.Controls.Add(Me.c1fg_finding)
        Me.gbx_finding.Controls.Add(Me.btn_finding_edit)
        Me.gbx_finding.Controls.Add(Me.btn_finding_add)
        Me.gbx_finding.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_finding.Location = New System.Drawing.Point(685, 12)
        Me.gbx_finding.Name = Global.ValdaVik.My.Resources.ICS.iiz
        Me.gbx_finding.Size = New System.Drawing.Size(276, 490)
        Me.gbx_finding.TabIndex = 1
        Me.gbx_finding.TabStop = False
        Me.gbx_finding.Text = Global.ValdaVik.My.Resources.ICS.iib
        '
        'btn_finding_title_edit
        '
        Me.btn_finding_title_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_finding_title_edit.Location = New System.Drawing.Point(209, 27)
        Me.btn_finding_title_edit.Name = Global.ValdaVik.My.Resources.ICS.ija
        Me.btn_finding_title_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_finding_title_edit.TabIndex = 0
        Me.btn_finding_title_edit.Text = Global.ValdaVik.My.Resources.ICS.bdk
        Me.btn_finding_title_edit.UseVisualStyleBackColor = True
        '
        'lbl_finding_title
        '
        Me.lbl_finding_title.AutoSize = True
        Me.lbl_finding_title.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_finding_title.Location = New System.Drawing.Point(91, 31)
        Me.lbl_finding_title.Name = Global.ValdaVik.My.Resources.ICS.ijb
        Me.lbl_finding_title.Size = New System.Drawing.Size(47, 15)
        Me.lbl_finding_title.TabIndex = 57
        Me.lbl_finding_title.Text = Global.ValdaVik.My.Resources.ICS.dpy
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 31)
        Me.Label4.Name = Global.ValdaVik.My.Resources.ICS.bjz
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = Global.ValdaVik.My.Resources.ICS.ijc
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(10, 65)
        Me.Label6.Name = Global.ValdaVik.My.Resources.ICS.bjr
        Me.Label6.Size = New System.Drawing.Size(256, 1)
        Me.Label6.TabIndex = 59
        '
        'btn_finding_delete
        '
        Me.btn_finding_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_finding_delete.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_finding_delete.Location = New System.Drawing.Point(202, 418)
        Me.btn_finding_delete.Name = Global.ValdaVik.My.Resources.ICS.ijd
        Me.btn_finding_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_finding_delete.TabIndex = 4
        Me.btn_finding_delete.Text = Global.ValdaVik.My.Resources.ICS.bdi
        Me.btn_finding_delete.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(21, 466)
        Me.Label8.Name = Global.ValdaVik.My.Resources.ICS.bjf
        Me.Label8.Size = New System.Drawing.Size(100, 14)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = Global.ValdaVik.My.Resources.ICS.ije
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 8.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(21, 450)
        Me.Label7.Name = Global.ValdaVik.My.Resources.ICS.bjl
        Me.Label7.Size = New System.Drawing.Size(132, 14)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = Global.ValdaVik.My.Resources.ICS.ijf
        '
        'c1fg_finding
        '
        Me.c1fg_finding.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_finding.AllowEditing = False
        Me.c1fg_finding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_finding.ColumnInfo = resources.GetString(Global.ValdaVik.My.Resources.ICS.ijg)
        Me.c1fg_finding.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!)
        Me.c1fg_finding.Location = New System.Drawing.Point(21, 82)
        Me.c1fg_finding.Name = Global.ValdaVik.My.Resources.ICS.ijh
        Me.c1fg_finding.Rows.Count = 1
        Me.c1fg_finding.Rows.DefaultSize = 22
        Me.c1fg_finding.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_finding.Size = New System.Drawing.Size(236, 334)
        Me.c1fg_finding.StyleInfo = resources.GetString(Global.ValdaVik.My.Resources.ICS.iji)
        Me.c1fg_finding.TabIndex = 1
        '
        'btn_finding_edit
        '
        Me.btn_finding_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_finding_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_finding_edit.Location = New System.Drawing.Point(145, 418)
        Me.btn_finding_edit.Name = Global.ValdaVik.My.Resources.ICS.ijj
        Me.btn_finding_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_finding_edit.TabIndex = 3
        Me.btn_finding_edit.Text = Global.ValdaVik.My.Resources.ICS.bdk
        Me.btn_finding_edit.UseVisualStyleBackColor = True
        '
        'btn_finding_add
        '
        Me.btn_finding_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_finding_add.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_finding_add.Location = New System.Drawing.Point(88, 418)
        Me.btn_finding_add.Name = Global.ValdaVik.My.Resources.ICS.ijk
        Me.btn_finding_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_finding_add.TabIndex = 2
        Me.btn_finding_add.Text = Global.ValdaVik.My.Resources.ICS.bdm
        Me.btn_finding_add.UseVisualStyleBackColor = True
        '
        'gbx_eval
        '
        Me.gbx_eval.Controls.Add(Me.Label2)
        Me.gbx_eval.Controls.Add(Me.btn_eval_title_edit)
        Me.gbx_eval.Controls.Add(Me.Label3)
        Me.gbx_eval.Controls.Add(Me.lbl_eval_title)
        Me.gbx_eval.Controls.Add(Me.Label1)
        Me.gbx_eval.Controls.Add(Me.btn_eval_delete)
        Me.gbx_eval.Controls.Add(Me.c1fg_eval)
        Me.gbx_eval.Controls.Add(Me.btn_eval_edit)
        Me.gbx_eval.Controls.Add(Me.btn_eval_add)
        Me.gbx_eval.Controls.Add(Me.GroupBox1)
        Me.gbx_eval.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_eval.Location = New System.Drawing.Point(16, 11)
        Me.gbx_eval.Name = Global.ValdaVik.My.Resources.ICS.ijl
        Me.gbx_eval.Size = New System.Drawing.Size(655, 525)
        Me.gbx_eval.TabIndex = 0
        Me.gbx_eval.TabStop = False
        Me.gbx_eval.Text = Global.ValdaVik.My.Resources.ICS.ccv
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 0)
        Me.Label2.Name = Global.ValdaVik.My.Resources.ICS.bee
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = Global.ValdaVik.My.Resources.ICS.ccv
        '
        'btn_eval_title_edit
        '
        Me.btn_eval_title_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_eval_title_edit.Location = New System.Drawing.Point(588, 28)
        Me.btn_eval_title_edit.Name = Global.ValdaVik.My.Resources.ICS.ijm
        Me.btn_eval_title_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_eval_title_edit.TabIndex = 0
        Me.btn_eval_title_edit.Text = Global.ValdaVik.My.Resources.ICS.bdk
        Me.btn_eval_title_edit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(10, 65)
        Me.Label3.Name = Global.ValdaVik.My.Resources.ICS.bec
        Me.Label3.Size = New System.Drawing.Size(635, 1)
        Me.Label3.TabIndex = 58
        '
        'lbl_eval_title
        '
        Me.lbl_eval_title.AutoSize = True
        Me.lbl_eval_title.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_eval_title.Location = New System.Drawing.Point(98, 32)
        Me.lbl_eval_title.Name = Global.ValdaVik.My.Resources.ICS.ijn
        Me.lbl_eval_title.Size = New System.Drawing.Size(47, 15)
        Me.lbl_eval_title.TabIndex = 57
        Me.lbl_eval_title.Text = Global.ValdaVik.My.Resources.ICS.dpy
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = Global.ValdaVik.My.Resources.ICS.bdp
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = Global.ValdaVik.My.Resources.ICS.ijo
        '
        'btn_eval_delete
        '
        Me.btn_eval_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_eval_delete.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_eval_delete.Location = New System.Drawing.Point(588, 489)
        Me.btn_eval_delete.Name = Global.ValdaVik.My.Resources.ICS.ijp
        Me.btn_eval_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_eval_delete.TabIndex = 4
        Me.btn_eval_delete.Text = Global.ValdaVik.My.Resources.ICS.bdi
        Me.btn_eval_delete.UseVisualStyleBackColor = True
        '
        'c1fg_eval
        '
        Me.c1fg_eval.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_eval.AllowEditing = False
        Me.c1fg_eval.ColumnInfo = resources.GetString(Global.ValdaVik.My.Resources.ICS.ijq)
        Me.c1fg_eval.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!)
        Me.c1fg_eval.Location = New System.Drawing.Point(19, 130)
        Me.c1fg_eval.Name = Global.ValdaVik.My.Resources.ICS.ijr
        Me.c1fg_eval.Rows.Count = 1
        Me.c1fg_eval.Rows.DefaultSize = 22
        Me.c1fg_eval.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_eval.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_eval.Size = New System.Drawing.Size(624, 356)
        Me.c1fg_eval.StyleInfo = resources.GetString(Global.ValdaVik.My.Resources.ICS.ijs)
        Me.c1fg_eval.TabIndex = 1
        '
        'btn_eval_edit
        '
        Me.btn_eval_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_eval_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_eval_edit.Location = New System.Drawing.Point(531, 489)
        Me.btn_eval_edit.Name = Global.ValdaVik.My.Resources.ICS.ijt
        Me.btn_eval_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_eval_edit.TabIndex = 3
        Me.btn_eval_edit.Text = Global.ValdaVik.My.Resources.ICS.bdk
        Me.btn_eval_edit.UseVisualStyleBackColor = True
        '
        'btn_eval_add
        '
        Me.btn_eval_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_eval_add.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_eval_add.Location = New System.Drawing.Point(474, 489)
        Me.btn_eval_add.Name = Global.ValdaVik.My.Resources.ICS.iju
        Me.btn_eval_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_eval_add.TabIndex = 2
        Me.btn_eval_add.Text = Global.ValdaVik.My.Resources.ICS.bdm
        Me.btn_eval_add.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_eval_def_edit)
        Me.GroupBox1.Controls.Add(Me.lbl_eval_def)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 67)
        Me.GroupBox1.Name = Global.ValdaVik.My.Resources.ICS.bde
        Me.GroupBox1.Size = New System.Drawing.Size(622, 54)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        '
        'lbl_eval_def
        '
        Me.lbl_eval_def.Location = New System.Drawing.Point(77, 23)
        Me.lbl_eval_def.Name = Global.ValdaVik.My.Resources.ICS.ijv
        Me.lbl_eval_def.Size = New System.Drawing.Size(500, 15)
        Me.lbl_eval_def.TabIndex = 64
        Me.lbl_eval_def.Text = Global.ValdaVik.My.Resources.ICS.ijw
        Me.lbl_eval_def.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_eval_def_edit
        '
        Me.btn_eval_def_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.ICS.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_eval_def_edit.Location = New System.Drawing.Point(556, 18)
        Me.btn_eval_def_edit.Name = Global.ValdaVik.My.Resources.ICS.ijx
        Me.btn_eval_def_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_eval_def_edit.TabIndex = 62
        Me.btn_eval_def_edit.Text = Global.ValdaVik.My.Resources.ICS.bdk
        Me.btn_eval_def_edit.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 70)
        Me.TextBox1.Name = Global.ValdaVik.My.Resources.ICS.ijy
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(423, 23)
        Me.TextBox1.TabIndex = 63
        Me.TextBox1.Text = Global.ValdaVik.My.Resources.ICS.ijz
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 23)
        Me.Label5.Name = Global.ValdaVik.My.Resources.ICS.bka
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = Global.ValdaVik.My.Resources.ICS.ccw
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(77, 23)
        Me.Label11.Name = Global.ValdaVik.My.Resources.ICS.bke
        Me.Label11.Size = New System.Drawing.Size(70, 15)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = Global.ValdaVik.My.Resources.ICS.ihj
        Me.Label11.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(58, 23)
        Me.Label9.Name = Global.ValdaVik.My.Resources.ICS.bjh
        Me.Label9.Size = New System.Drawing.Size(19, 15)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = Global.ValdaVik.My.Resources.ICS.bow
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.ICS.bdd
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormBloodEval
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(974, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.gbx_eval)
        Me.Controls.Add(Me.gbx_finding)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.ICS.ika
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.ICS.ikb
        Me.Panel2.ResumeLayout(False)
        Me.gbx_finding.ResumeLayout(False)
        Me.gbx_finding.PerformLayout()
        CType(Me.c1fg_finding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_eval.ResumeLayout(False)
        Me.gbx_eval.PerformLayout()
        CType(Me.c1fg_eval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_finding As System.Windows.Forms.GroupBox
    Friend WithEvents btn_finding_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_finding As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_finding_edit As System.Windows.Forms.Button
    Friend WithEvents btn_finding_add As System.Windows.Forms.Button
    Friend WithEvents gbx_eval As System.Windows.Forms.GroupBox
    Friend WithEvents btn_eval_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_eval As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_eval_edit As System.Windows.Forms.Button
    Friend WithEvents btn_eval_add As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_finding_title As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_eval_title_edit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_eval_title As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_finding_title_edit As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_eval_def_edit As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_eval_def As System.Windows.Forms.Label
End Class
