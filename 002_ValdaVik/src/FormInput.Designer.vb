<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInput))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_visit_type_delete = New System.Windows.Forms.Button()
        Me.btn_visit_type_edit = New System.Windows.Forms.Button()
        Me.btn_visit_type_add = New System.Windows.Forms.Button()
        Me.c1fg_visit_type = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_hosp_type_delete = New System.Windows.Forms.Button()
        Me.btn_hosp_type_edit = New System.Windows.Forms.Button()
        Me.btn_hosp_type_add = New System.Windows.Forms.Button()
        Me.c1fg_hosp_type = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_cage_no_delete = New System.Windows.Forms.Button()
        Me.btn_cage_no_edit = New System.Windows.Forms.Button()
        Me.btn_cage_no_add = New System.Windows.Forms.Button()
        Me.c1fg_cage_no = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_visit_type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1fg_hosp_type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.c1fg_cage_no, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 344)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(514, 50)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(316, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "保存"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(413, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_visit_type_delete)
        Me.GroupBox2.Controls.Add(Me.btn_visit_type_edit)
        Me.GroupBox2.Controls.Add(Me.btn_visit_type_add)
        Me.GroupBox2.Controls.Add(Me.c1fg_visit_type)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 315)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "受診区分"
        '
        'btn_visit_type_delete
        '
        Me.btn_visit_type_delete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_visit_type_delete.Location = New System.Drawing.Point(96, 276)
        Me.btn_visit_type_delete.Name = "btn_visit_type_delete"
        Me.btn_visit_type_delete.Size = New System.Drawing.Size(40, 25)
        Me.btn_visit_type_delete.TabIndex = 3
        Me.btn_visit_type_delete.Text = "削除"
        Me.btn_visit_type_delete.UseVisualStyleBackColor = True
        '
        'btn_visit_type_edit
        '
        Me.btn_visit_type_edit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_visit_type_edit.Location = New System.Drawing.Point(55, 276)
        Me.btn_visit_type_edit.Name = "btn_visit_type_edit"
        Me.btn_visit_type_edit.Size = New System.Drawing.Size(40, 25)
        Me.btn_visit_type_edit.TabIndex = 2
        Me.btn_visit_type_edit.Text = "編集"
        Me.btn_visit_type_edit.UseVisualStyleBackColor = True
        '
        'btn_visit_type_add
        '
        Me.btn_visit_type_add.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_visit_type_add.Location = New System.Drawing.Point(14, 276)
        Me.btn_visit_type_add.Name = "btn_visit_type_add"
        Me.btn_visit_type_add.Size = New System.Drawing.Size(40, 25)
        Me.btn_visit_type_add.TabIndex = 1
        Me.btn_visit_type_add.Text = "追加"
        Me.btn_visit_type_add.UseVisualStyleBackColor = True
        '
        'c1fg_visit_type
        '
        Me.c1fg_visit_type.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_visit_type.AllowEditing = False
        Me.c1fg_visit_type.ColumnInfo = resources.GetString("c1fg_visit_type.ColumnInfo")
        Me.c1fg_visit_type.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.c1fg_visit_type.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_visit_type.Name = "c1fg_visit_type"
        Me.c1fg_visit_type.Rows.Count = 11
        Me.c1fg_visit_type.Rows.DefaultSize = 22
        Me.c1fg_visit_type.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_visit_type.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_visit_type.Size = New System.Drawing.Size(114, 246)
        Me.c1fg_visit_type.StyleInfo = resources.GetString("c1fg_visit_type.StyleInfo")
        Me.c1fg_visit_type.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_hosp_type_delete)
        Me.GroupBox1.Controls.Add(Me.btn_hosp_type_edit)
        Me.GroupBox1.Controls.Add(Me.btn_hosp_type_add)
        Me.GroupBox1.Controls.Add(Me.c1fg_hosp_type)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(181, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 315)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入院区分"
        '
        'btn_hosp_type_delete
        '
        Me.btn_hosp_type_delete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_hosp_type_delete.Location = New System.Drawing.Point(96, 276)
        Me.btn_hosp_type_delete.Name = "btn_hosp_type_delete"
        Me.btn_hosp_type_delete.Size = New System.Drawing.Size(40, 25)
        Me.btn_hosp_type_delete.TabIndex = 3
        Me.btn_hosp_type_delete.Text = "削除"
        Me.btn_hosp_type_delete.UseVisualStyleBackColor = True
        '
        'btn_hosp_type_edit
        '
        Me.btn_hosp_type_edit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_hosp_type_edit.Location = New System.Drawing.Point(55, 276)
        Me.btn_hosp_type_edit.Name = "btn_hosp_type_edit"
        Me.btn_hosp_type_edit.Size = New System.Drawing.Size(40, 25)
        Me.btn_hosp_type_edit.TabIndex = 2
        Me.btn_hosp_type_edit.Text = "編集"
        Me.btn_hosp_type_edit.UseVisualStyleBackColor = True
        '
        'btn_hosp_type_add
        '
        Me.btn_hosp_type_add.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_hosp_type_add.Location = New System.Drawing.Point(14, 276)
        Me.btn_hosp_type_add.Name = "btn_hosp_type_add"
        Me.btn_hosp_type_add.Size = New System.Drawing.Size(40, 25)
        Me.btn_hosp_type_add.TabIndex = 1
        Me.btn_hosp_type_add.Text = "追加"
        Me.btn_hosp_type_add.UseVisualStyleBackColor = True
        '
        'c1fg_hosp_type
        '
        Me.c1fg_hosp_type.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_hosp_type.AllowEditing = False
        Me.c1fg_hosp_type.ColumnInfo = resources.GetString("c1fg_hosp_type.ColumnInfo")
        Me.c1fg_hosp_type.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.c1fg_hosp_type.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_hosp_type.Name = "c1fg_hosp_type"
        Me.c1fg_hosp_type.Rows.Count = 11
        Me.c1fg_hosp_type.Rows.DefaultSize = 22
        Me.c1fg_hosp_type.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_hosp_type.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_hosp_type.Size = New System.Drawing.Size(114, 246)
        Me.c1fg_hosp_type.StyleInfo = resources.GetString("c1fg_hosp_type.StyleInfo")
        Me.c1fg_hosp_type.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_cage_no_delete)
        Me.GroupBox3.Controls.Add(Me.btn_cage_no_edit)
        Me.GroupBox3.Controls.Add(Me.btn_cage_no_add)
        Me.GroupBox3.Controls.Add(Me.c1fg_cage_no)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(348, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(150, 315)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ケージ番号"
        '
        'btn_cage_no_delete
        '
        Me.btn_cage_no_delete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_cage_no_delete.Location = New System.Drawing.Point(96, 276)
        Me.btn_cage_no_delete.Name = "btn_cage_no_delete"
        Me.btn_cage_no_delete.Size = New System.Drawing.Size(40, 25)
        Me.btn_cage_no_delete.TabIndex = 3
        Me.btn_cage_no_delete.Text = "削除"
        Me.btn_cage_no_delete.UseVisualStyleBackColor = True
        '
        'btn_cage_no_edit
        '
        Me.btn_cage_no_edit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_cage_no_edit.Location = New System.Drawing.Point(55, 276)
        Me.btn_cage_no_edit.Name = "btn_cage_no_edit"
        Me.btn_cage_no_edit.Size = New System.Drawing.Size(40, 25)
        Me.btn_cage_no_edit.TabIndex = 2
        Me.btn_cage_no_edit.Text = "編集"
        Me.btn_cage_no_edit.UseVisualStyleBackColor = True
        '
        'btn_cage_no_add
        '
        Me.btn_cage_no_add.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.btn_cage_no_add.Location = New System.Drawing.Point(14, 276)
        Me.btn_cage_no_add.Name = "btn_cage_no_add"
        Me.btn_cage_no_add.Size = New System.Drawing.Size(40, 25)
        Me.btn_cage_no_add.TabIndex = 1
        Me.btn_cage_no_add.Text = "追加"
        Me.btn_cage_no_add.UseVisualStyleBackColor = True
        '
        'c1fg_cage_no
        '
        Me.c1fg_cage_no.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_cage_no.AllowEditing = False
        Me.c1fg_cage_no.ColumnInfo = resources.GetString("c1fg_cage_no.ColumnInfo")
        Me.c1fg_cage_no.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.c1fg_cage_no.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_cage_no.Name = "c1fg_cage_no"
        Me.c1fg_cage_no.Rows.Count = 11
        Me.c1fg_cage_no.Rows.DefaultSize = 22
        Me.c1fg_cage_no.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_cage_no.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_cage_no.Size = New System.Drawing.Size(114, 246)
        Me.c1fg_cage_no.StyleInfo = resources.GetString("c1fg_cage_no.StyleInfo")
        Me.c1fg_cage_no.TabIndex = 0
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
        'FormInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(514, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "各入力の編集"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_visit_type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.c1fg_hosp_type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.c1fg_cage_no, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_visit_type_delete As System.Windows.Forms.Button
    Friend WithEvents btn_visit_type_edit As System.Windows.Forms.Button
    Friend WithEvents btn_visit_type_add As System.Windows.Forms.Button
    Friend WithEvents c1fg_visit_type As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_hosp_type_delete As System.Windows.Forms.Button
    Friend WithEvents btn_hosp_type_edit As System.Windows.Forms.Button
    Friend WithEvents btn_hosp_type_add As System.Windows.Forms.Button
    Friend WithEvents c1fg_hosp_type As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_cage_no_delete As System.Windows.Forms.Button
    Friend WithEvents btn_cage_no_edit As System.Windows.Forms.Button
    Friend WithEvents btn_cage_no_add As System.Windows.Forms.Button
    Friend WithEvents c1fg_cage_no As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
