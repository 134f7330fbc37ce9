<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaFormatAddEdit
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogKensaFormatAddEdit))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_clear_all = New System.Windows.Forms.Button()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.c1fg_src = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fg_dest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_format_name = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_title_dest = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.c1tab_pck6 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1fg_blood_cell = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1fg_blood_bio = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lbl_format_name_pck6 = New System.Windows.Forms.Label()
        Me.ddbtn_add = New ValdaVik.DropDownButton()
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_src, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_dest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1tab_pck6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1tab_pck6.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.c1fg_blood_cell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.c1fg_blood_bio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 541)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1009, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(811, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "登録(&O)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(908, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "中止(&C)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_clear_all
        '
        Me.btn_clear_all.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clear_all.Location = New System.Drawing.Point(440, 136)
        Me.btn_clear_all.Name = "btn_clear_all"
        Me.btn_clear_all.Size = New System.Drawing.Size(68, 27)
        Me.btn_clear_all.TabIndex = 3
        Me.btn_clear_all.Text = "<<"
        Me.btn_clear_all.UseVisualStyleBackColor = True
        '
        'btn_clear
        '
        Me.btn_clear.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clear.Location = New System.Drawing.Point(440, 107)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(68, 27)
        Me.btn_clear.TabIndex = 2
        Me.btn_clear.Text = "<"
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'c1fg_src
        '
        Me.c1fg_src.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_src.AllowEditing = False
        Me.c1fg_src.ColumnInfo = resources.GetString("c1fg_src.ColumnInfo")
        Me.c1fg_src.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_src.Location = New System.Drawing.Point(14, 45)
        Me.c1fg_src.Name = "c1fg_src"
        Me.c1fg_src.Rows.Count = 1
        Me.c1fg_src.Rows.DefaultSize = 22
        Me.c1fg_src.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_src.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_src.Size = New System.Drawing.Size(421, 422)
        Me.c1fg_src.StyleInfo = resources.GetString("c1fg_src.StyleInfo")
        Me.c1fg_src.TabIndex = 0
        '
        'c1fg_dest
        '
        Me.c1fg_dest.AllowEditing = False
        Me.c1fg_dest.ColumnInfo = resources.GetString("c1fg_dest.ColumnInfo")
        Me.c1fg_dest.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_dest.Location = New System.Drawing.Point(513, 45)
        Me.c1fg_dest.Name = "c1fg_dest"
        Me.c1fg_dest.Rows.Count = 1
        Me.c1fg_dest.Rows.DefaultSize = 22
        Me.c1fg_dest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_dest.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_dest.Size = New System.Drawing.Size(450, 422)
        Me.c1fg_dest.StyleInfo = resources.GetString("c1fg_dest.StyleInfo")
        Me.c1fg_dest.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "入力項目名称"
        '
        'tbx_format_name
        '
        Me.tbx_format_name.Location = New System.Drawing.Point(105, 12)
        Me.tbx_format_name.MaxLength = 40
        Me.tbx_format_name.Name = "tbx_format_name"
        Me.tbx_format_name.Size = New System.Drawing.Size(290, 23)
        Me.tbx_format_name.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ddbtn_add)
        Me.GroupBox1.Controls.Add(Me.c1fg_dest)
        Me.GroupBox1.Controls.Add(Me.c1fg_src)
        Me.GroupBox1.Controls.Add(Me.btn_clear_all)
        Me.GroupBox1.Controls.Add(Me.btn_clear)
        Me.GroupBox1.Controls.Add(Me.lbl_title_dest)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.c1tab_pck6)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(985, 482)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "入力項目"
        '
        'lbl_title_dest
        '
        Me.lbl_title_dest.AutoSize = True
        Me.lbl_title_dest.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_title_dest.Location = New System.Drawing.Point(512, 27)
        Me.lbl_title_dest.Name = "lbl_title_dest"
        Me.lbl_title_dest.Size = New System.Drawing.Size(75, 15)
        Me.lbl_title_dest.TabIndex = 48
        Me.lbl_title_dest.Text = "選択された項目"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 15)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "項目一覧"
        '
        'c1tab_pck6
        '
        Me.c1tab_pck6.AcceptsCtrlTab = False
        Me.c1tab_pck6.Animate = False
        Me.c1tab_pck6.BackColor = System.Drawing.Color.White
        Me.c1tab_pck6.Controls.Add(Me.C1DockingTabPage1)
        Me.c1tab_pck6.Controls.Add(Me.C1DockingTabPage2)
        Me.c1tab_pck6.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.c1tab_pck6.Indent = 0
        Me.c1tab_pck6.KeepClosedPages = False
        Me.c1tab_pck6.Location = New System.Drawing.Point(512, 11)
        Me.c1tab_pck6.Name = "c1tab_pck6"
        Me.c1tab_pck6.Padding = New System.Drawing.Point(21, 3)
        Me.c1tab_pck6.SelectedTabBold = True
        Me.c1tab_pck6.Size = New System.Drawing.Size(463, 460)
        Me.c1tab_pck6.TabAreaSpacing = 0
        Me.c1tab_pck6.TabIndex = 4
        Me.c1tab_pck6.TabsCanFocus = False
        Me.c1tab_pck6.TabsSpacing = -1
        Me.c1tab_pck6.TabStyle = C1.Win.C1Command.TabStyleEnum.VisualStudio2008
        Me.c1tab_pck6.Visible = False
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.c1fg_blood_cell)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(461, 434)
        Me.C1DockingTabPage1.TabForeColor = System.Drawing.SystemColors.ControlDark
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "血液計部"
        '
        'c1fg_blood_cell
        '
        Me.c1fg_blood_cell.AllowEditing = False
        Me.c1fg_blood_cell.ColumnInfo = resources.GetString("c1fg_blood_cell.ColumnInfo")
        Me.c1fg_blood_cell.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_blood_cell.Location = New System.Drawing.Point(8, 7)
        Me.c1fg_blood_cell.Name = "c1fg_blood_cell"
        Me.c1fg_blood_cell.Rows.Count = 1
        Me.c1fg_blood_cell.Rows.DefaultSize = 22
        Me.c1fg_blood_cell.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_blood_cell.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_blood_cell.Size = New System.Drawing.Size(445, 422)
        Me.c1fg_blood_cell.StyleInfo = resources.GetString("c1fg_blood_cell.StyleInfo")
        Me.c1fg_blood_cell.TabIndex = 5
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.c1fg_blood_bio)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 25)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(461, 434)
        Me.C1DockingTabPage2.TabForeColor = System.Drawing.SystemColors.ControlDark
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "生化学部"
        '
        'c1fg_blood_bio
        '
        Me.c1fg_blood_bio.AllowEditing = False
        Me.c1fg_blood_bio.ColumnInfo = resources.GetString("c1fg_blood_bio.ColumnInfo")
        Me.c1fg_blood_bio.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_blood_bio.Location = New System.Drawing.Point(8, 7)
        Me.c1fg_blood_bio.Name = "c1fg_blood_bio"
        Me.c1fg_blood_bio.Rows.Count = 1
        Me.c1fg_blood_bio.Rows.DefaultSize = 22
        Me.c1fg_blood_bio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_blood_bio.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_blood_bio.Size = New System.Drawing.Size(445, 422)
        Me.c1fg_blood_bio.StyleInfo = resources.GetString("c1fg_blood_bio.StyleInfo")
        Me.c1fg_blood_bio.TabIndex = 6
        '
        'lbl_format_name_pck6
        '
        Me.lbl_format_name_pck6.AutoSize = True
        Me.lbl_format_name_pck6.Location = New System.Drawing.Point(105, 16)
        Me.lbl_format_name_pck6.Name = "lbl_format_name_pck6"
        Me.lbl_format_name_pck6.Size = New System.Drawing.Size(99, 15)
        Me.lbl_format_name_pck6.TabIndex = 49
        Me.lbl_format_name_pck6.Text = "検診項目書式名"
        Me.lbl_format_name_pck6.Visible = False
        '
        'ddbtn_add
        '
        Me.ddbtn_add.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ddbtn_add.LinePosX = 17
        Me.ddbtn_add.Location = New System.Drawing.Point(440, 45)
        Me.ddbtn_add.Name = "ddbtn_add"
        Me.ddbtn_add.Size = New System.Drawing.Size(68, 27)
        Me.ddbtn_add.TabIndex = 1
        Me.ddbtn_add.Text = ">"
        Me.ddbtn_add.UseVisualStyleBackColor = True
        '
        'DialogKensaFormatAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1009, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_format_name_pck6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbx_format_name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogKensaFormatAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検診項目書式登録"
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_src, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_dest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.c1tab_pck6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1tab_pck6.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        CType(Me.c1fg_blood_cell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        CType(Me.c1fg_blood_bio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_clear_all As System.Windows.Forms.Button
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents c1fg_src As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fg_dest As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_format_name As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_title_dest As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents c1tab_pck6 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1fg_blood_cell As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1fg_blood_bio As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lbl_format_name_pck6 As System.Windows.Forms.Label
    Friend WithEvents ddbtn_add As ValdaVik.DropDownButton
End Class
