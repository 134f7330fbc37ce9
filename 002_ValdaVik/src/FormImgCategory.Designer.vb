Partial Class FormImgCategory
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImgCategory))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_category_delete = New System.Windows.Forms.Button()
        Me.btn_category_edit = New System.Windows.Forms.Button()
        Me.btn_category_add = New System.Windows.Forms.Button()
        Me.c1fg_category = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_large_grp_delete = New System.Windows.Forms.Button()
        Me.btn_large_grp_edit = New System.Windows.Forms.Button()
        Me.btn_large_grp_add = New System.Windows.Forms.Button()
        Me.c1fg_large_grp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_small_grp_delete = New System.Windows.Forms.Button()
        Me.c1fg_small_grp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_small_grp_edit = New System.Windows.Forms.Button()
        Me.btn_small_grp_add = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn_other_grp_delete = New System.Windows.Forms.Button()
        Me.c1fg_other_grp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_other_grp_add = New System.Windows.Forms.Button()
        Me.btn_other_grp_edit = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1fg_category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_large_grp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.c1fg_small_grp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.c1fg_other_grp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 542)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(1144, 50)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(946, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "登録(&1)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(1043, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "戻る(&2)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_category_delete)
        Me.GroupBox1.Controls.Add(Me.btn_category_edit)
        Me.GroupBox1.Controls.Add(Me.btn_category_add)
        Me.GroupBox1.Controls.Add(Me.c1fg_category)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 312)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "カテゴリ登録"
        '
        'btn_category_delete
        '
        Me.btn_category_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_category_delete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_category_delete.Location = New System.Drawing.Point(163, 273)
        Me.btn_category_delete.Name = "btn_category_delete"
        Me.btn_category_delete.Size = New System.Drawing.Size(45, 25)
        Me.btn_category_delete.TabIndex = 3
        Me.btn_category_delete.Text = "削除"
        Me.btn_category_delete.UseVisualStyleBackColor = True
        '
        'btn_category_edit
        '
        Me.btn_category_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_category_edit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_category_edit.Location = New System.Drawing.Point(118, 273)
        Me.btn_category_edit.Name = "btn_category_edit"
        Me.btn_category_edit.Size = New System.Drawing.Size(45, 25)
        Me.btn_category_edit.TabIndex = 2
        Me.btn_category_edit.Text = "変更"
        Me.btn_category_edit.UseVisualStyleBackColor = True
        '
        'btn_category_add
        '
        Me.btn_category_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_category_add.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_category_add.Location = New System.Drawing.Point(73, 273)
        Me.btn_category_add.Name = "btn_category_add"
        Me.btn_category_add.Size = New System.Drawing.Size(45, 25)
        Me.btn_category_add.TabIndex = 1
        Me.btn_category_add.Text = "追加"
        Me.btn_category_add.UseVisualStyleBackColor = True
        '
        'c1fg_category
        '
        Me.c1fg_category.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows
        Me.c1fg_category.AllowEditing = False
        Me.c1fg_category.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_category.ColumnInfo = resources.GetString("c1fg_category.ColumnInfo")
        Me.c1fg_category.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.c1fg_category.Location = New System.Drawing.Point(14, 25)
        Me.c1fg_category.Name = "c1fg_category"
        Me.c1fg_category.Rows.Count = 1
        Me.c1fg_category.Rows.DefaultSize = 22
        Me.c1fg_category.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_category.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_category.Size = New System.Drawing.Size(196, 246)
        Me.c1fg_category.StyleInfo = resources.GetString("c1fg_category.StyleInfo")
        Me.c1fg_category.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_large_grp_delete)
        Me.GroupBox2.Controls.Add(Me.btn_large_grp_edit)
        Me.GroupBox2.Controls.Add(Me.btn_large_grp_add)
        Me.GroupBox2.Controls.Add(Me.c1fg_large_grp)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(242, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 510)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "大グループ登録"
        '
        'btn_large_grp_delete
        '
        Me.btn_large_grp_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_large_grp_delete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_large_grp_delete.Location = New System.Drawing.Point(226, 471)
        Me.btn_large_grp_delete.Name = "btn_large_grp_delete"
        Me.btn_large_grp_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_large_grp_delete.TabIndex = 3
        Me.btn_large_grp_delete.Text = "削除"
        Me.btn_large_grp_delete.UseVisualStyleBackColor = True
        '
        'btn_large_grp_edit
        '
        Me.btn_large_grp_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_large_grp_edit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_large_grp_edit.Location = New System.Drawing.Point(169, 471)
        Me.btn_large_grp_edit.Name = "btn_large_grp_edit"
        Me.btn_large_grp_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_large_grp_edit.TabIndex = 2
        Me.btn_large_grp_edit.Text = "変更"
        Me.btn_large_grp_edit.UseVisualStyleBackColor = True
        '
        'btn_large_grp_add
        '
        Me.btn_large_grp_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_large_grp_add.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_large_grp_add.Location = New System.Drawing.Point(112, 471)
        Me.btn_large_grp_add.Name = "btn_large_grp_add"
        Me.btn_large_grp_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_large_grp_add.TabIndex = 1
        Me.btn_large_grp_add.Text = "追加"
        Me.btn_large_grp_add.UseVisualStyleBackColor = True
        '
        'c1fg_large_grp
        '
        Me.c1fg_large_grp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_large_grp.AllowEditing = False
        Me.c1fg_large_grp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_large_grp.ColumnInfo = resources.GetString("c1fg_large_grp.ColumnInfo")
        Me.c1fg_large_grp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.c1fg_large_grp.Location = New System.Drawing.Point(12, 25)
        Me.c1fg_large_grp.Name = "c1fg_large_grp"
        Me.c1fg_large_grp.Rows.Count = 1
        Me.c1fg_large_grp.Rows.DefaultSize = 22
        Me.c1fg_large_grp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_large_grp.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_large_grp.Size = New System.Drawing.Size(270, 444)
        Me.c1fg_large_grp.StyleInfo = resources.GetString("c1fg_large_grp.StyleInfo")
        Me.c1fg_large_grp.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_small_grp_delete)
        Me.GroupBox3.Controls.Add(Me.c1fg_small_grp)
        Me.GroupBox3.Controls.Add(Me.btn_small_grp_edit)
        Me.GroupBox3.Controls.Add(Me.btn_small_grp_add)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(542, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(293, 510)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "小グループ登録"
        '
        'btn_small_grp_delete
        '
        Me.btn_small_grp_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_small_grp_delete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_small_grp_delete.Location = New System.Drawing.Point(228, 471)
        Me.btn_small_grp_delete.Name = "btn_small_grp_delete"
        Me.btn_small_grp_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_small_grp_delete.TabIndex = 3
        Me.btn_small_grp_delete.Text = "削除"
        Me.btn_small_grp_delete.UseVisualStyleBackColor = True
        '
        'c1fg_small_grp
        '
        Me.c1fg_small_grp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows
        Me.c1fg_small_grp.AllowEditing = False
        Me.c1fg_small_grp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_small_grp.ColumnInfo = resources.GetString("c1fg_small_grp.ColumnInfo")
        Me.c1fg_small_grp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.c1fg_small_grp.Location = New System.Drawing.Point(12, 25)
        Me.c1fg_small_grp.Name = "c1fg_small_grp"
        Me.c1fg_small_grp.Rows.Count = 1
        Me.c1fg_small_grp.Rows.DefaultSize = 22
        Me.c1fg_small_grp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_small_grp.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_small_grp.Size = New System.Drawing.Size(270, 444)
        Me.c1fg_small_grp.StyleInfo = resources.GetString("c1fg_small_grp.StyleInfo")
        Me.c1fg_small_grp.TabIndex = 0
        '
        'btn_small_grp_edit
        '
        Me.btn_small_grp_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_small_grp_edit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_small_grp_edit.Location = New System.Drawing.Point(171, 471)
        Me.btn_small_grp_edit.Name = "btn_small_grp_edit"
        Me.btn_small_grp_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_small_grp_edit.TabIndex = 2
        Me.btn_small_grp_edit.Text = "変更"
        Me.btn_small_grp_edit.UseVisualStyleBackColor = True
        '
        'btn_small_grp_add
        '
        Me.btn_small_grp_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_small_grp_add.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_small_grp_add.Location = New System.Drawing.Point(114, 471)
        Me.btn_small_grp_add.Name = "btn_small_grp_add"
        Me.btn_small_grp_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_small_grp_add.TabIndex = 1
        Me.btn_small_grp_add.Text = "追加"
        Me.btn_small_grp_add.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_other_grp_delete)
        Me.GroupBox4.Controls.Add(Me.c1fg_other_grp)
        Me.GroupBox4.Controls.Add(Me.btn_other_grp_add)
        Me.GroupBox4.Controls.Add(Me.btn_other_grp_edit)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(842, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(293, 510)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "その他情報登録"
        '
        'btn_other_grp_delete
        '
        Me.btn_other_grp_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_other_grp_delete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_other_grp_delete.Location = New System.Drawing.Point(227, 471)
        Me.btn_other_grp_delete.Name = "btn_other_grp_delete"
        Me.btn_other_grp_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_other_grp_delete.TabIndex = 3
        Me.btn_other_grp_delete.Text = "削除"
        Me.btn_other_grp_delete.UseVisualStyleBackColor = True
        '
        'c1fg_other_grp
        '
        Me.c1fg_other_grp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_other_grp.AllowEditing = False
        Me.c1fg_other_grp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_other_grp.ColumnInfo = resources.GetString("c1fg_other_grp.ColumnInfo")
        Me.c1fg_other_grp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.c1fg_other_grp.Location = New System.Drawing.Point(11, 25)
        Me.c1fg_other_grp.Name = "c1fg_other_grp"
        Me.c1fg_other_grp.Rows.Count = 1
        Me.c1fg_other_grp.Rows.DefaultSize = 22
        Me.c1fg_other_grp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_other_grp.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_other_grp.Size = New System.Drawing.Size(270, 444)
        Me.c1fg_other_grp.StyleInfo = resources.GetString("c1fg_other_grp.StyleInfo")
        Me.c1fg_other_grp.TabIndex = 0
        '
        'btn_other_grp_add
        '
        Me.btn_other_grp_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_other_grp_add.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_other_grp_add.Location = New System.Drawing.Point(113, 471)
        Me.btn_other_grp_add.Name = "btn_other_grp_add"
        Me.btn_other_grp_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_other_grp_add.TabIndex = 1
        Me.btn_other_grp_add.Text = "追加"
        Me.btn_other_grp_add.UseVisualStyleBackColor = True
        '
        'btn_other_grp_edit
        '
        Me.btn_other_grp_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_other_grp_edit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_other_grp_edit.Location = New System.Drawing.Point(170, 471)
        Me.btn_other_grp_edit.Name = "btn_other_grp_edit"
        Me.btn_other_grp_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_other_grp_edit.TabIndex = 2
        Me.btn_other_grp_edit.Text = "変更"
        Me.btn_other_grp_edit.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.Text = ""
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormImgCategory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1144, 592)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormImgCategory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "画像カテゴリ情報入力"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.c1fg_category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_large_grp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.c1fg_small_grp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.c1fg_other_grp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
