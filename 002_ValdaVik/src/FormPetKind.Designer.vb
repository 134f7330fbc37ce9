Partial Class FormPetKind
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPetKind))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_kind = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_breed_delete = New System.Windows.Forms.Button()
        Me.c1fg_breed = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_breed_edit = New System.Windows.Forms.Button()
        Me.btn_breed_add = New System.Windows.Forms.Button()
        Me.pnl_build = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_delete_build = New System.Windows.Forms.Button()
        Me.btn_edit_build = New System.Windows.Forms.Button()
        Me.btn_add_build = New System.Windows.Forms.Button()
        Me.c1fg_build = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl_haircolor = New System.Windows.Forms.Panel()
        Me.gbx_haircolor = New System.Windows.Forms.GroupBox()
        Me.btn_haircolor_delete = New System.Windows.Forms.Button()
        Me.c1fg_haircolor = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_haircolor_edit = New System.Windows.Forms.Button()
        Me.btn_haircolor_add = New System.Windows.Forms.Button()
        Me.pnl_character = New System.Windows.Forms.Panel()
        Me.gbx_character = New System.Windows.Forms.GroupBox()
        Me.btn_delete_character = New System.Windows.Forms.Button()
        Me.btn_edit_character = New System.Windows.Forms.Button()
        Me.c1fg_character = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_add_character = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_kind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_breed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_build.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.c1fg_build, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnl_haircolor.SuspendLayout()
        Me.gbx_haircolor.SuspendLayout()
        CType(Me.c1fg_haircolor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_character.SuspendLayout()
        Me.gbx_character.SuspendLayout()
        CType(Me.c1fg_character, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 532)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1154, 50)
        Me.Panel2.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(956, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "保存して閉じる"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(1053, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "閉じる"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_kind
        '
        Me.c1fg_kind.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_kind.ColumnInfo = resources.GetString("c1fg_kind.ColumnInfo")
        Me.c1fg_kind.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_kind.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_kind.Name = "c1fg_kind"
        Me.c1fg_kind.Rows.Count = 1
        Me.c1fg_kind.Rows.DefaultSize = 22
        Me.c1fg_kind.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_kind.Size = New System.Drawing.Size(126, 246)
        Me.c1fg_kind.StyleInfo = resources.GetString("c1fg_kind.StyleInfo")
        Me.c1fg_kind.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.c1fg_kind)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(154, 312)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "種別一覧"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 8.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(22, 273)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 30)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ダブルクリックでも編集できます"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 14)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "※"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_breed_delete)
        Me.GroupBox2.Controls.Add(Me.c1fg_breed)
        Me.GroupBox2.Controls.Add(Me.btn_breed_edit)
        Me.GroupBox2.Controls.Add(Me.btn_breed_add)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(179, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 510)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "品種一覧"
        '
        'btn_breed_delete
        '
        Me.btn_breed_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_breed_delete.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_breed_delete.Location = New System.Drawing.Point(194, 471)
        Me.btn_breed_delete.Name = "btn_breed_delete"
        Me.btn_breed_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_breed_delete.TabIndex = 3
        Me.btn_breed_delete.Text = "削除"
        Me.btn_breed_delete.UseVisualStyleBackColor = True
        '
        'c1fg_breed
        '
        Me.c1fg_breed.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_breed.AllowEditing = False
        Me.c1fg_breed.ColumnInfo = resources.GetString("c1fg_breed.ColumnInfo")
        Me.c1fg_breed.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_breed.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_breed.Name = "c1fg_breed"
        Me.c1fg_breed.Rows.Count = 1
        Me.c1fg_breed.Rows.DefaultSize = 22
        Me.c1fg_breed.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_breed.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_breed.Size = New System.Drawing.Size(236, 444)
        Me.c1fg_breed.StyleInfo = resources.GetString("c1fg_breed.StyleInfo")
        Me.c1fg_breed.TabIndex = 0
        '
        'btn_breed_edit
        '
        Me.btn_breed_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_breed_edit.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_breed_edit.Location = New System.Drawing.Point(137, 471)
        Me.btn_breed_edit.Name = "btn_breed_edit"
        Me.btn_breed_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_breed_edit.TabIndex = 2
        Me.btn_breed_edit.Text = "編集"
        Me.btn_breed_edit.UseVisualStyleBackColor = True
        '
        'btn_breed_add
        '
        Me.btn_breed_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_breed_add.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_breed_add.Location = New System.Drawing.Point(80, 471)
        Me.btn_breed_add.Name = "btn_breed_add"
        Me.btn_breed_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_breed_add.TabIndex = 1
        Me.btn_breed_add.Text = "追加"
        Me.btn_breed_add.UseVisualStyleBackColor = True
        '
        'pnl_build
        '
        Me.pnl_build.Controls.Add(Me.GroupBox3)
        Me.pnl_build.Location = New System.Drawing.Point(524, 0)
        Me.pnl_build.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_build.Name = "pnl_build"
        Me.pnl_build.Size = New System.Drawing.Size(176, 532)
        Me.pnl_build.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_delete_build)
        Me.GroupBox3.Controls.Add(Me.btn_edit_build)
        Me.GroupBox3.Controls.Add(Me.btn_add_build)
        Me.GroupBox3.Controls.Add(Me.c1fg_build)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(164, 310)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "建物一覧"
        '
        'btn_delete_build
        '
        Me.btn_delete_build.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_build.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_build.Location = New System.Drawing.Point(106, 273)
        Me.btn_delete_build.Name = "btn_delete_build"
        Me.btn_delete_build.Size = New System.Drawing.Size(45, 25)
        Me.btn_delete_build.TabIndex = 3
        Me.btn_delete_build.Text = "削除"
        Me.btn_delete_build.UseVisualStyleBackColor = True
        '
        'btn_edit_build
        '
        Me.btn_edit_build.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_build.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_build.Location = New System.Drawing.Point(61, 273)
        Me.btn_edit_build.Name = "btn_edit_build"
        Me.btn_edit_build.Size = New System.Drawing.Size(45, 25)
        Me.btn_edit_build.TabIndex = 2
        Me.btn_edit_build.Text = "編集"
        Me.btn_edit_build.UseVisualStyleBackColor = True
        '
        'btn_add_build
        '
        Me.btn_add_build.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_build.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_build.Location = New System.Drawing.Point(16, 273)
        Me.btn_add_build.Name = "btn_add_build"
        Me.btn_add_build.Size = New System.Drawing.Size(45, 25)
        Me.btn_add_build.TabIndex = 1
        Me.btn_add_build.Text = "追加"
        Me.btn_add_build.UseVisualStyleBackColor = True
        '
        'c1fg_build
        '
        Me.c1fg_build.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_build.ColumnInfo = resources.GetString("c1fg_build.ColumnInfo")
        Me.c1fg_build.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_build.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_build.Name = "c1fg_build"
        Me.c1fg_build.Rows.Count = 1
        Me.c1fg_build.Rows.DefaultSize = 22
        Me.c1fg_build.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_build.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_build.Size = New System.Drawing.Size(136, 246)
        Me.c1fg_build.StyleInfo = resources.GetString("c1fg_build.StyleInfo")
        Me.c1fg_build.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_haircolor)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_character)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnl_build)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(449, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(700, 532)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'pnl_haircolor
        '
        Me.pnl_haircolor.Controls.Add(Me.gbx_haircolor)
        Me.pnl_haircolor.Location = New System.Drawing.Point(0, 0)
        Me.pnl_haircolor.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_haircolor.Name = "pnl_haircolor"
        Me.pnl_haircolor.Size = New System.Drawing.Size(262, 532)
        Me.pnl_haircolor.TabIndex = 0
        '
        'gbx_haircolor
        '
        Me.gbx_haircolor.Controls.Add(Me.btn_haircolor_delete)
        Me.gbx_haircolor.Controls.Add(Me.c1fg_haircolor)
        Me.gbx_haircolor.Controls.Add(Me.btn_haircolor_edit)
        Me.gbx_haircolor.Controls.Add(Me.btn_haircolor_add)
        Me.gbx_haircolor.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_haircolor.Location = New System.Drawing.Point(6, 10)
        Me.gbx_haircolor.Name = "gbx_haircolor"
        Me.gbx_haircolor.Size = New System.Drawing.Size(250, 510)
        Me.gbx_haircolor.TabIndex = 0
        Me.gbx_haircolor.TabStop = False
        Me.gbx_haircolor.Text = "毛色一覧"
        '
        'btn_haircolor_delete
        '
        Me.btn_haircolor_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_haircolor_delete.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_haircolor_delete.Location = New System.Drawing.Point(180, 471)
        Me.btn_haircolor_delete.Name = "btn_haircolor_delete"
        Me.btn_haircolor_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_haircolor_delete.TabIndex = 3
        Me.btn_haircolor_delete.Text = "削除"
        Me.btn_haircolor_delete.UseVisualStyleBackColor = True
        '
        'c1fg_haircolor
        '
        Me.c1fg_haircolor.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_haircolor.AllowEditing = False
        Me.c1fg_haircolor.ColumnInfo = resources.GetString("c1fg_haircolor.ColumnInfo")
        Me.c1fg_haircolor.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_haircolor.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_haircolor.Name = "c1fg_haircolor"
        Me.c1fg_haircolor.Rows.Count = 1
        Me.c1fg_haircolor.Rows.DefaultSize = 22
        Me.c1fg_haircolor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_haircolor.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_haircolor.Size = New System.Drawing.Size(221, 444)
        Me.c1fg_haircolor.StyleInfo = resources.GetString("c1fg_haircolor.StyleInfo")
        Me.c1fg_haircolor.TabIndex = 0
        '
        'btn_haircolor_edit
        '
        Me.btn_haircolor_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_haircolor_edit.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_haircolor_edit.Location = New System.Drawing.Point(123, 471)
        Me.btn_haircolor_edit.Name = "btn_haircolor_edit"
        Me.btn_haircolor_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_haircolor_edit.TabIndex = 2
        Me.btn_haircolor_edit.Text = "編集"
        Me.btn_haircolor_edit.UseVisualStyleBackColor = True
        '
        'btn_haircolor_add
        '
        Me.btn_haircolor_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_haircolor_add.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_haircolor_add.Location = New System.Drawing.Point(66, 471)
        Me.btn_haircolor_add.Name = "btn_haircolor_add"
        Me.btn_haircolor_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_haircolor_add.TabIndex = 1
        Me.btn_haircolor_add.Text = "追加"
        Me.btn_haircolor_add.UseVisualStyleBackColor = True
        '
        'pnl_character
        '
        Me.pnl_character.Controls.Add(Me.gbx_character)
        Me.pnl_character.Location = New System.Drawing.Point(262, 0)
        Me.pnl_character.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_character.Name = "pnl_character"
        Me.pnl_character.Size = New System.Drawing.Size(262, 532)
        Me.pnl_character.TabIndex = 1
        '
        'gbx_character
        '
        Me.gbx_character.Controls.Add(Me.btn_delete_character)
        Me.gbx_character.Controls.Add(Me.btn_edit_character)
        Me.gbx_character.Controls.Add(Me.c1fg_character)
        Me.gbx_character.Controls.Add(Me.btn_add_character)
        Me.gbx_character.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_character.Location = New System.Drawing.Point(6, 10)
        Me.gbx_character.Name = "gbx_character"
        Me.gbx_character.Size = New System.Drawing.Size(250, 310)
        Me.gbx_character.TabIndex = 5
        Me.gbx_character.TabStop = False
        Me.gbx_character.Text = "性質一覧"
        '
        'btn_delete_character
        '
        Me.btn_delete_character.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_character.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_character.Location = New System.Drawing.Point(180, 273)
        Me.btn_delete_character.Name = "btn_delete_character"
        Me.btn_delete_character.Size = New System.Drawing.Size(55, 25)
        Me.btn_delete_character.TabIndex = 3
        Me.btn_delete_character.Text = "削除"
        Me.btn_delete_character.UseVisualStyleBackColor = True
        '
        'btn_edit_character
        '
        Me.btn_edit_character.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_character.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_character.Location = New System.Drawing.Point(123, 273)
        Me.btn_edit_character.Name = "btn_edit_character"
        Me.btn_edit_character.Size = New System.Drawing.Size(55, 25)
        Me.btn_edit_character.TabIndex = 2
        Me.btn_edit_character.Text = "編集"
        Me.btn_edit_character.UseVisualStyleBackColor = True
        '
        'c1fg_character
        '
        Me.c1fg_character.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_character.AllowEditing = False
        Me.c1fg_character.ColumnInfo = resources.GetString("c1fg_character.ColumnInfo")
        Me.c1fg_character.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_character.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_character.Name = "c1fg_character"
        Me.c1fg_character.Rows.Count = 1
        Me.c1fg_character.Rows.DefaultSize = 22
        Me.c1fg_character.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_character.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_character.Size = New System.Drawing.Size(221, 246)
        Me.c1fg_character.StyleInfo = resources.GetString("c1fg_character.StyleInfo")
        Me.c1fg_character.TabIndex = 0
        '
        'btn_add_character
        '
        Me.btn_add_character.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_character.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_character.Location = New System.Drawing.Point(66, 273)
        Me.btn_add_character.Name = "btn_add_character"
        Me.btn_add_character.Size = New System.Drawing.Size(55, 25)
        Me.btn_add_character.TabIndex = 1
        Me.btn_add_character.Text = "追加"
        Me.btn_add_character.UseVisualStyleBackColor = True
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
        'FormPetKind
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btn_cancel
        Me.ClientSize = New System.Drawing.Size(1154, 582)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPetKind"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "動物種別・品種マスタ"
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_kind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_breed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_build.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.c1fg_build, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnl_haircolor.ResumeLayout(False)
        Me.gbx_haircolor.ResumeLayout(False)
        CType(Me.c1fg_haircolor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_character.ResumeLayout(False)
        Me.gbx_character.ResumeLayout(False)
        CType(Me.c1fg_character, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
