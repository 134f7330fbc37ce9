Imports C1.Win.C1FlexGrid
Imports C1.Win.C1SuperTooltip
Imports C1.Win.C1Command
Imports Peaks.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passes disposing to the Form base, which also disposes the child controls that
        ' InitializeComponent added to the form.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRyokin))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.lbl_info = New System.Windows.Forms.Label()
        Me.btn_commit = New System.Windows.Forms.Button()
        Me.btn_save_temp = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_category = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fg_ryokin = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_edit_category = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_delete_item = New System.Windows.Forms.Button()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.btn_file_io = New System.Windows.Forms.Button()
        Me.btn_ins_copy = New System.Windows.Forms.Button()
        Me.cbx_searchword = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.cbx_tooltip_supplement = New System.Windows.Forms.CheckBox()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_category, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_ryokin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnl_btns.Controls.Add(Me.lbl_info)
        Me.pnl_btns.Controls.Add(Me.btn_commit)
        Me.pnl_btns.Controls.Add(Me.btn_save_temp)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 552)
        Me.pnl_btns.Name = ""
        Me.pnl_btns.Size = New System.Drawing.Size(1274, 50)
        Me.pnl_btns.TabIndex = 10
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.ForeColor = System.Drawing.Color.Blue
        Me.lbl_info.Location = New System.Drawing.Point(25, 19)
        Me.lbl_info.Name = ""
        Me.lbl_info.Size = New System.Drawing.Size(167, 15)
        Me.lbl_info.TabIndex = 5
        Me.lbl_info.Text = ""
        '
        'btn_commit
        '
        Me.btn_commit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_commit.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_commit.Location = New System.Drawing.Point(892, 12)
        Me.btn_commit.Name = ""
        Me.btn_commit.Size = New System.Drawing.Size(126, 27)
        Me.btn_commit.TabIndex = 0
        Me.btn_commit.Text = ""
        Me.btn_commit.UseVisualStyleBackColor = True
        '
        'btn_save_temp
        '
        Me.btn_save_temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save_temp.AutoSize = True
        Me.btn_save_temp.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_save_temp.Location = New System.Drawing.Point(1026, 11)
        Me.btn_save_temp.Name = ""
        Me.btn_save_temp.Size = New System.Drawing.Size(150, 28)
        Me.btn_save_temp.TabIndex = 1
        Me.btn_save_temp.Text = ""
        Me.btn_save_temp.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(1183, 12)
        Me.btn_cancel.Name = ""
        Me.btn_cancel.Size = New System.Drawing.Size(80, 27)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = ""
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_category
        '
        Me.c1fg_category.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_category.AllowEditing = False
        Me.c1fg_category.ColumnInfo = resources.GetString("")
        Me.c1fg_category.Font = New System.Drawing.Font("", 9.0!)
        Me.c1fg_category.Location = New System.Drawing.Point(14, 17)
        Me.c1fg_category.Name = ""
        Me.c1fg_category.Rows.Count = 1
        Me.c1fg_category.Rows.DefaultSize = 22
        Me.c1fg_category.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_category.Size = New System.Drawing.Size(155, 202)
        Me.c1fg_category.StyleInfo = resources.GetString("")
        Me.c1fg_category.TabIndex = 0
        '
        'c1fg_ryokin
        '
        Me.c1fg_ryokin.AllowEditing = False
        Me.c1fg_ryokin.ColumnInfo = resources.GetString("")
        Me.c1fg_ryokin.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_ryokin.Font = New System.Drawing.Font("", 9.0!)
        Me.c1fg_ryokin.Location = New System.Drawing.Point(184, 17)
        Me.c1fg_ryokin.Name = ""
        Me.c1fg_ryokin.Rows.Count = 2
        Me.c1fg_ryokin.Rows.DefaultSize = 22
        Me.c1fg_ryokin.Rows.Fixed = 2
        Me.c1fg_ryokin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_ryokin.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_ryokin.Size = New System.Drawing.Size(1077, 488)
        Me.c1fg_ryokin.StyleInfo = resources.GetString("")
        Me.c1fg_ryokin.TabIndex = 2
        '
        'btn_edit_category
        '
        Me.btn_edit_category.Location = New System.Drawing.Point(94, 225)
        Me.btn_edit_category.Name = ""
        Me.btn_edit_category.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_category.TabIndex = 1
        Me.btn_edit_category.Text = ""
        Me.btn_edit_category.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_item.Location = New System.Drawing.Point(1024, 509)
        Me.btn_add_item.Name = ""
        Me.btn_add_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_add_item.TabIndex = 3
        Me.btn_add_item.Text = ""
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_item.Location = New System.Drawing.Point(1105, 509)
        Me.btn_edit_item.Name = ""
        Me.btn_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_item.TabIndex = 4
        Me.btn_edit_item.Text = ""
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_item.Location = New System.Drawing.Point(1186, 509)
        Me.btn_delete_item.Name = ""
        Me.btn_delete_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_delete_item.TabIndex = 5
        Me.btn_delete_item.Text = ""
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_print
        '
        Me.btn_print.Font = New System.Drawing.Font("", 9.0!)
        Me.btn_print.Location = New System.Drawing.Point(18, 40)
        Me.btn_print.Name = ""
        Me.btn_print.Size = New System.Drawing.Size(126, 25)
        Me.btn_print.TabIndex = 45
        Me.btn_print.Text = ""
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'btn_file_io
        '
        Me.btn_file_io.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_file_io.Location = New System.Drawing.Point(18, 40)
        Me.btn_file_io.Name = ""
        Me.btn_file_io.Size = New System.Drawing.Size(126, 25)
        Me.btn_file_io.TabIndex = 45
        Me.btn_file_io.Text = ""
        Me.btn_file_io.UseVisualStyleBackColor = True
        '
        'btn_ins_copy
        '
        Me.btn_ins_copy.AutoSize = True
        Me.btn_ins_copy.Font = New System.Drawing.Font("", 9.0!)
        Me.btn_ins_copy.Location = New System.Drawing.Point(18, 40)
        Me.btn_ins_copy.Name = ""
        Me.btn_ins_copy.Size = New System.Drawing.Size(125, 25)
        Me.btn_ins_copy.TabIndex = 3
        Me.btn_ins_copy.Text = ""
        Me.btn_ins_copy.UseVisualStyleBackColor = True
        '
        'cbx_searchword
        '
        Me.cbx_searchword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbx_searchword.AutoSize = True
        Me.cbx_searchword.Location = New System.Drawing.Point(187, 510)
        Me.cbx_searchword.Name = ""
        Me.cbx_searchword.Size = New System.Drawing.Size(110, 19)
        Me.cbx_searchword.TabIndex = 6
        Me.cbx_searchword.Text = ""
        Me.cbx_searchword.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.btn_print)
        Me.GroupBox2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 431)
        Me.GroupBox2.Name = ""
        Me.GroupBox2.Size = New System.Drawing.Size(166, 75)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 8.0!)
        Me.Label1.Location = New System.Drawing.Point(48, 19)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(71, 14)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.btn_file_io)
        Me.GroupBox3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(7, 354)
        Me.GroupBox3.Name = ""
        Me.GroupBox3.Size = New System.Drawing.Size(166, 75)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(1, 19)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(164, 14)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(5, 19)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(156, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_ins_copy)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 276)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Size = New System.Drawing.Size(166, 75)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = ""
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'cbx_tooltip_supplement
        '
        Me.cbx_tooltip_supplement.AutoSize = True
        Me.cbx_tooltip_supplement.Location = New System.Drawing.Point(187, 531)
        Me.cbx_tooltip_supplement.Name = ""
        Me.cbx_tooltip_supplement.Size = New System.Drawing.Size(83, 19)
        Me.cbx_tooltip_supplement.TabIndex = 1000
        Me.cbx_tooltip_supplement.Text = ""
        Me.cbx_tooltip_supplement.UseVisualStyleBackColor = True
        '
        'FormRyokin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1274, 602)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbx_tooltip_supplement)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.c1fg_ryokin)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_delete_item)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.btn_edit_category)
        Me.Controls.Add(Me.c1fg_category)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cbx_searchword)
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.c1fg_category, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_ryokin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' The panel spans the full 1274-pixel client width at y 552, and its 50-pixel height reaches
    ''' the bottom edge at 602. It holds lbl_info and the three action buttons.
    ''' </summary>
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_commit As System.Windows.Forms.Button
    ''' <summary>
    ''' AutoSize is on, so longer text can widen this button past 150 pixels. Starting at x 1026,
    ''' any width over 157 pixels runs into btn_cancel at x 1183.
    ''' </summary>
    Friend WithEvents btn_save_temp As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' This grid has no scroll bars and a fixed height of 202 pixels. At 22 pixels per row, only
    ''' about nine rows fit, header included.
    ''' </summary>
    Friend WithEvents c1fg_category As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Rows.Fixed is 2, so the first data row of this grid is row index 2, not 1. DrawMode is
    ''' OwnerDraw, so cell painting goes through the OwnerDrawCell event.
    ''' </summary>
    Friend WithEvents c1fg_ryokin As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' The category grid ends at y 219 (17 + 202), so this button sits 6 pixels below it.
    ''' </summary>
    Friend WithEvents btn_edit_category As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    ''' <summary>
    ''' btn_print, btn_file_io and btn_ins_copy all use Location (18, 40), but each sits in a
    ''' different group box. Their positions are relative to that box, so they do not overlap.
    ''' </summary>
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents btn_file_io As System.Windows.Forms.Button
    Friend WithEvents btn_ins_copy As System.Windows.Forms.Button
    ''' <summary>
    ''' The fee grid ends at y 505 (17 + 488), so this check box sits just below it, and
    ''' cbx_tooltip_supplement sits under it at y 531.
    ''' </summary>
    Friend WithEvents cbx_searchword As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' GroupBox1, GroupBox3 and GroupBox2 are stacked at y 276, 354 and 431, each 75 pixels high,
    ''' below the category column.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' This button is 1 by 1 pixel and out of the tab order, so it gets focus only from code or a
    ''' click.
    ''' </summary>
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents cbx_tooltip_supplement As System.Windows.Forms.CheckBox

#Region "member fields"
    '-------------------------------
    '-- member fields --------------
    '-------------------------------

    'db table
    Private Shared ReadOnly DBNAME As String = My.Resources.DBNAME

    'operation confirm flags
    Private _is_processing As Boolean
    Private _processing_text As String
    Private _terminate_flag As Boolean
    Private _exec_commiting_flag As Boolean

    'return confirm dialog key
    Private _Result As Result

    'extensions 2018.6.25
    Private st_ooltip_main As C1SuperTooltip
    ''' <summary>
    ''' InitializeComponent does not create either tooltip, so both stay Nothing until they are
    ''' assigned elsewhere.
    ''' </summary>
    Private st_ooltip_supplement As C1SuperTooltip

#End Region

End Class
