<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTaboo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTaboo))
        Me.c1fg_user = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.pnl_taboo_user = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.c1fg_fixed = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_dummy = New System.Windows.Forms.Button()
        CType(Me.c1fg_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_btns.SuspendLayout()
        Me.pnl_taboo_user.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.c1fg_fixed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1fg_user
        '
        Me.c1fg_user.AllowEditing = False
        Me.c1fg_user.ColumnInfo = resources.GetString("c1fg_user.ColumnInfo")
        Me.c1fg_user.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!)
        Me.c1fg_user.Location = New System.Drawing.Point(11, 14)
        Me.c1fg_user.Name = Global.W.ap.dcv
        Me.c1fg_user.Rows.Count = 1
        Me.c1fg_user.Rows.DefaultSize = 22
        Me.c1fg_user.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_user.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_user.Size = New System.Drawing.Size(365, 334)
        Me.c1fg_user.StyleInfo = resources.GetString("c1fg_user.StyleInfo")
        Me.c1fg_user.TabIndex = 0
        '
        'btn_add
        '
        Me.btn_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add.Location = New System.Drawing.Point(161, 341)
        Me.btn_add.Name = Global.W.ap.dcx
        Me.btn_add.Size = New System.Drawing.Size(70, 26)
        Me.btn_add.TabIndex = 1
        Me.btn_add.Text = Global.W.ap.bdm
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_edit
        '
        Me.btn_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit.Enabled = False
        Me.btn_edit.Location = New System.Drawing.Point(234, 341)
        Me.btn_edit.Name = Global.W.ap.dcy
        Me.btn_edit.Size = New System.Drawing.Size(70, 26)
        Me.btn_edit.TabIndex = 2
        Me.btn_edit.Text = Global.W.ap.bdk
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_del
        '
        Me.btn_del.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del.Enabled = False
        Me.btn_del.Location = New System.Drawing.Point(307, 341)
        Me.btn_del.Name = Global.W.ap.dcz
        Me.btn_del.Size = New System.Drawing.Size(70, 26)
        Me.btn_del.TabIndex = 3
        Me.btn_del.Text = Global.W.ap.bdi
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 421)
        Me.pnl_btns.Name = Global.W.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(394, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(197, 11)
        Me.btn_ok.Name = Global.W.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.W.ap.bdc
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(293, 11)
        Me.btn_cancel.Name = Global.W.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.W.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'pnl_taboo_user
        '
        Me.pnl_taboo_user.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_taboo_user.Controls.Add(Me.btn_del)
        Me.pnl_taboo_user.Controls.Add(Me.btn_edit)
        Me.pnl_taboo_user.Controls.Add(Me.btn_add)
        Me.pnl_taboo_user.Controls.Add(Me.c1fg_user)
        Me.pnl_taboo_user.Location = New System.Drawing.Point(0, 0)
        Me.pnl_taboo_user.Name = Global.W.ap.dda
        Me.pnl_taboo_user.Size = New System.Drawing.Size(389, 383)
        Me.pnl_taboo_user.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = Global.W.ap.ddb
        Me.TabControl1.Padding = New System.Drawing.Point(20, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(397, 421)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnl_taboo_user)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = Global.W.ap.ddc
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(389, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = Global.W.ap.ddd
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = Global.W.ap.dde
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(389, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = Global.W.ap.ddf
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.c1fg_fixed)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = Global.W.ap.bcy
        Me.Panel1.Size = New System.Drawing.Size(389, 385)
        Me.Panel1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Global.W.ap.bdg, 8.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Tomato
        Me.Label4.Location = New System.Drawing.Point(215, 371)
        Me.Label4.Name = Global.W.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(158, 14)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = Global.W.ap.ddg
        '
        'c1fg_fixed
        '
        Me.c1fg_fixed.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_fixed.AllowEditing = False
        Me.c1fg_fixed.ColumnInfo = resources.GetString("c1fg_fixed.ColumnInfo")
        Me.c1fg_fixed.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!)
        Me.c1fg_fixed.Location = New System.Drawing.Point(11, 14)
        Me.c1fg_fixed.Name = Global.W.ap.ddi
        Me.c1fg_fixed.Rows.Count = 1
        Me.c1fg_fixed.Rows.DefaultSize = 22
        Me.c1fg_fixed.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_fixed.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_fixed.Size = New System.Drawing.Size(365, 356)
        Me.c1fg_fixed.StyleInfo = resources.GetString("c1fg_fixed.StyleInfo")
        Me.c1fg_fixed.TabIndex = 0
        Me.c1fg_fixed.TabStop = False
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.W.ap.bdd
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormTaboo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(394, 466)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.W.ap.ddk
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.W.ap.ddl
        CType(Me.c1fg_user, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_taboo_user.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.c1fg_fixed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents c1fg_user As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents pnl_taboo_user As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents c1fg_fixed As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
