<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntKyokenCo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntKyokenCo))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.cbx_co = New System.Windows.Forms.CheckBox
        Me.gbx_co = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnl_co = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_co_set_init = New System.Windows.Forms.Button
        Me.tbx_co = New System.Windows.Forms.TextBox
        Me.cbx_collective = New System.Windows.Forms.CheckBox
        Me.tbx_collective = New System.Windows.Forms.TextBox
        Me.gbx_collective = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
        Me.pnl_kyoken = New System.Windows.Forms.Panel
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.pnl_postpone = New System.Windows.Forms.Panel
        Me.gbx_postpone_co = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnl_postpone_co = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btn_postpone_co_set_init = New System.Windows.Forms.Button
        Me.tbx_postpone_co = New System.Windows.Forms.TextBox
        Me.cbx_postpone_co = New System.Windows.Forms.CheckBox
        Me.tbx_postpone_title = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.gbx_co.SuspendLayout()
        Me.pnl_co.SuspendLayout()
        Me.gbx_collective.SuspendLayout()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.pnl_kyoken.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.pnl_postpone.SuspendLayout()
        Me.gbx_postpone_co.SuspendLayout()
        Me.pnl_postpone_co.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 346)
        Me.pnl_btns.Name = CType(resources.GetObject("pnl_btns.Name"), String)
        Me.pnl_btns.Size = New System.Drawing.Size(704, 45)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(541, 10)
        Me.btn_ok.Name = CType(resources.GetObject("btn_ok.Name"), String)
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(620, 10)
        Me.btn_cancel.Name = CType(resources.GetObject("btn_cancel.Name"), String)
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'cbx_co
        '
        Me.cbx_co.AutoSize = True
        Me.cbx_co.Location = New System.Drawing.Point(19, 26)
        Me.cbx_co.Name = CType(resources.GetObject("cbx_co.Name"), String)
        Me.cbx_co.Size = New System.Drawing.Size(69, 19)
        Me.cbx_co.TabIndex = 0
        Me.cbx_co.Text = resources.GetString("cbx_co.Text")
        Me.cbx_co.UseVisualStyleBackColor = True
        '
        'gbx_co
        '
        Me.gbx_co.Controls.Add(Me.Label9)
        Me.gbx_co.Controls.Add(Me.pnl_co)
        Me.gbx_co.Controls.Add(Me.cbx_co)
        Me.gbx_co.Location = New System.Drawing.Point(17, 15)
        Me.gbx_co.Name = CType(resources.GetObject("gbx_co.Name"), String)
        Me.gbx_co.Size = New System.Drawing.Size(645, 113)
        Me.gbx_co.TabIndex = 0
        Me.gbx_co.TabStop = False
        Me.gbx_co.Text = resources.GetString("gbx_co.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(resources.GetString("Label9.Font"), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 0)
        Me.Label9.Name = CType(resources.GetObject("Label9.Name"), String)
        Me.Label9.Size = New System.Drawing.Size(68, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'pnl_co
        '
        Me.pnl_co.Controls.Add(Me.Label3)
        Me.pnl_co.Controls.Add(Me.btn_co_set_init)
        Me.pnl_co.Controls.Add(Me.tbx_co)
        Me.pnl_co.Enabled = False
        Me.pnl_co.Location = New System.Drawing.Point(9, 46)
        Me.pnl_co.Name = CType(resources.GetObject("pnl_co.Name"), String)
        Me.pnl_co.Size = New System.Drawing.Size(630, 55)
        Me.pnl_co.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font((resources.GetString("Label3.Font")), 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(9, 31)
        Me.Label3.Name = CType(resources.GetObject("Label3.Name"), String)
        Me.Label3.Size = New System.Drawing.Size(291, 14)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'btn_co_set_init
        '
        Me.btn_co_set_init.Location = New System.Drawing.Point(542, 3)
        Me.btn_co_set_init.Name = CType(resources.GetObject("btn_co_set_init.Name"), String)
        Me.btn_co_set_init.Size = New System.Drawing.Size(82, 25)
        Me.btn_co_set_init.TabIndex = 1
        Me.btn_co_set_init.TabStop = False
        Me.btn_co_set_init.Text = resources.GetString("btn_co_set_init.Text")
        Me.btn_co_set_init.UseVisualStyleBackColor = True
        '
        'tbx_co
        '
        Me.tbx_co.Location = New System.Drawing.Point(8, 4)
        Me.tbx_co.MaxLength = 80
        Me.tbx_co.Name = CType(resources.GetObject("tbx_co.Name"), String)
        Me.tbx_co.Size = New System.Drawing.Size(530, 23)
        Me.tbx_co.TabIndex = 0
        Me.tbx_co.Text = resources.GetString("tbx_co.Text")
        '
        'cbx_collective
        '
        Me.cbx_collective.AutoSize = True
        Me.cbx_collective.Location = New System.Drawing.Point(19, 26)
        Me.cbx_collective.Name = CType(resources.GetObject("cbx_collective.Name"), String)
        Me.cbx_collective.Size = New System.Drawing.Size(69, 19)
        Me.cbx_collective.TabIndex = 0
        Me.cbx_collective.Text = resources.GetString("cbx_collective.Text")
        Me.cbx_collective.UseVisualStyleBackColor = True
        '
        'tbx_collective
        '
        Me.tbx_collective.Enabled = False
        Me.tbx_collective.Location = New System.Drawing.Point(17, 52)
        Me.tbx_collective.MaxLength = 1024
        Me.tbx_collective.Name = CType(resources.GetObject("tbx_collective.Name"), String)
        Me.tbx_collective.Size = New System.Drawing.Size(424, 23)
        Me.tbx_collective.TabIndex = 1
        Me.tbx_collective.Text = resources.GetString("tbx_collective.Text")
        '
        'gbx_collective
        '
        Me.gbx_collective.Controls.Add(Me.Label8)
        Me.gbx_collective.Controls.Add(Me.tbx_collective)
        Me.gbx_collective.Controls.Add(Me.cbx_collective)
        Me.gbx_collective.Location = New System.Drawing.Point(30, 234)
        Me.gbx_collective.Name = CType(resources.GetObject("gbx_collective.Name"), String)
        Me.gbx_collective.Size = New System.Drawing.Size(460, 93)
        Me.gbx_collective.TabIndex = 2
        Me.gbx_collective.TabStop = False
        Me.gbx_collective.Text = resources.GetString("gbx_collective.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(resources.GetString("Label8.Font"), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 0)
        Me.Label8.Name = CType(resources.GetObject("Label8.Name"), String)
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.AcceptsCtrlTab = False
        Me.C1DockingTab1.Animate = False
        Me.C1DockingTab1.BackColor = System.Drawing.Color.White
        Me.C1DockingTab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Indent = 0
        Me.C1DockingTab1.Location = New System.Drawing.Point(12, 13)
        Me.C1DockingTab1.Name = CType(resources.GetObject("C1DockingTab1.Name"), String)
        Me.C1DockingTab1.Padding = New System.Drawing.Point(10, 5)
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(680, 207)
        Me.C1DockingTab1.TabAreaSpacing = 0
        Me.C1DockingTab1.TabIndex = 1
        Me.C1DockingTab1.TabsCanFocus = False
        Me.C1DockingTab1.TabsSpacing = -1
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.pnl_kyoken)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 29)
        Me.C1DockingTabPage1.Name = CType(resources.GetObject("C1DockingTabPage1.Name"), String)
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(678, 177)
        Me.C1DockingTabPage1.TabBackColor = System.Drawing.Color.White
        Me.C1DockingTabPage1.TabBackColorSelected = System.Drawing.Color.White
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = resources.GetString("C1DockingTabPage1.Text")
        '
        'pnl_kyoken
        '
        Me.pnl_kyoken.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_kyoken.BackColor = System.Drawing.Color.White
        Me.pnl_kyoken.Controls.Add(Me.gbx_co)
        Me.pnl_kyoken.Location = New System.Drawing.Point(0, 0)
        Me.pnl_kyoken.Name = CType(resources.GetObject("pnl_kyoken.Name"), String)
        Me.pnl_kyoken.Size = New System.Drawing.Size(678, 177)
        Me.pnl_kyoken.TabIndex = 70
        Me.pnl_kyoken.TabStop = True
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1DockingTabPage2.Controls.Add(Me.pnl_postpone)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 29)
        Me.C1DockingTabPage2.Name = CType(resources.GetObject("C1DockingTabPage2.Name"), String)
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(678, 177)
        Me.C1DockingTabPage2.TabBackColor = System.Drawing.Color.White
        Me.C1DockingTabPage2.TabBackColorSelected = System.Drawing.Color.White
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = resources.GetString("C1DockingTabPage2.Text")
        '
        'pnl_postpone
        '
        Me.pnl_postpone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_postpone.BackColor = System.Drawing.Color.White
        Me.pnl_postpone.Controls.Add(Me.gbx_postpone_co)
        Me.pnl_postpone.Controls.Add(Me.tbx_postpone_title)
        Me.pnl_postpone.Controls.Add(Me.Label7)
        Me.pnl_postpone.Location = New System.Drawing.Point(0, 0)
        Me.pnl_postpone.Name = CType(resources.GetObject("pnl_postpone.Name"), String)
        Me.pnl_postpone.Size = New System.Drawing.Size(678, 177)
        Me.pnl_postpone.TabIndex = 0
        Me.pnl_postpone.TabStop = True
        '
        'gbx_postpone_co
        '
        Me.gbx_postpone_co.Controls.Add(Me.Label10)
        Me.gbx_postpone_co.Controls.Add(Me.pnl_postpone_co)
        Me.gbx_postpone_co.Controls.Add(Me.cbx_postpone_co)
        Me.gbx_postpone_co.Location = New System.Drawing.Point(17, 52)
        Me.gbx_postpone_co.Name = CType(resources.GetObject("gbx_postpone_co.Name"), String)
        Me.gbx_postpone_co.Size = New System.Drawing.Size(645, 113)
        Me.gbx_postpone_co.TabIndex = 1
        Me.gbx_postpone_co.TabStop = False
        Me.gbx_postpone_co.Text = resources.GetString("gbx_postpone_co.Text")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(resources.GetString("Label10.Font"), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 0)
        Me.Label10.Name = CType(resources.GetObject("Label10.Name"), String)
        Me.Label10.Size = New System.Drawing.Size(68, 15)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'pnl_postpone_co
        '
        Me.pnl_postpone_co.Controls.Add(Me.Label4)
        Me.pnl_postpone_co.Controls.Add(Me.btn_postpone_co_set_init)
        Me.pnl_postpone_co.Controls.Add(Me.tbx_postpone_co)
        Me.pnl_postpone_co.Enabled = False
        Me.pnl_postpone_co.Location = New System.Drawing.Point(9, 46)
        Me.pnl_postpone_co.Name = CType(resources.GetObject("pnl_postpone_co.Name"), String)
        Me.pnl_postpone_co.Size = New System.Drawing.Size(630, 55)
        Me.pnl_postpone_co.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font((resources.GetString("Label4.Font")), 8.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(9, 31)
        Me.Label4.Name = CType(resources.GetObject("Label4.Name"), String)
        Me.Label4.Size = New System.Drawing.Size(291, 14)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'btn_postpone_co_set_init
        '
        Me.btn_postpone_co_set_init.Location = New System.Drawing.Point(542, 3)
        Me.btn_postpone_co_set_init.Name = CType(resources.GetObject("btn_postpone_co_set_init.Name"), String)
        Me.btn_postpone_co_set_init.Size = New System.Drawing.Size(82, 25)
        Me.btn_postpone_co_set_init.TabIndex = 1
        Me.btn_postpone_co_set_init.TabStop = False
        Me.btn_postpone_co_set_init.Text = resources.GetString("btn_postpone_co_set_init.Text")
        Me.btn_postpone_co_set_init.UseVisualStyleBackColor = True
        '
        'tbx_postpone_co
        '
        Me.tbx_postpone_co.Location = New System.Drawing.Point(8, 4)
        Me.tbx_postpone_co.MaxLength = 80
        Me.tbx_postpone_co.Name = CType(resources.GetObject("tbx_postpone_co.Name"), String)
        Me.tbx_postpone_co.Size = New System.Drawing.Size(530, 23)
        Me.tbx_postpone_co.TabIndex = 0
        Me.tbx_postpone_co.Text = resources.GetString("tbx_postpone_co.Text")
        '
        'cbx_postpone_co
        '
        Me.cbx_postpone_co.AutoSize = True
        Me.cbx_postpone_co.Location = New System.Drawing.Point(19, 26)
        Me.cbx_postpone_co.Name = CType(resources.GetObject("cbx_postpone_co.Name"), String)
        Me.cbx_postpone_co.Size = New System.Drawing.Size(69, 19)
        Me.cbx_postpone_co.TabIndex = 0
        Me.cbx_postpone_co.Text = resources.GetString("cbx_postpone_co.Text")
        Me.cbx_postpone_co.UseVisualStyleBackColor = True
        '
        'tbx_postpone_title
        '
        Me.tbx_postpone_title.Location = New System.Drawing.Point(67, 16)
        Me.tbx_postpone_title.MaxLength = 50
        Me.tbx_postpone_title.Name = CType(resources.GetObject("tbx_postpone_title.Name"), String)
        Me.tbx_postpone_title.Size = New System.Drawing.Size(260, 23)
        Me.tbx_postpone_title.TabIndex = 0
        Me.tbx_postpone_title.Text = resources.GetString("tbx_postpone_title.Text")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(resources.GetString("Label7.Font"), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 19)
        Me.Label7.Name = CType(resources.GetObject("Label7.Name"), String)
        Me.Label7.Size = New System.Drawing.Size(46, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = CType(resources.GetObject("btn_dummy.Name"), String)
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'DialogPvntKyokenCo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 391)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.gbx_collective)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Font = New System.Drawing.Font(resources.GetString("$this.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CType(resources.GetObject("$this.Name"), String)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_co.ResumeLayout(False)
        Me.gbx_co.PerformLayout()
        Me.pnl_co.ResumeLayout(False)
        Me.pnl_co.PerformLayout()
        Me.gbx_collective.ResumeLayout(False)
        Me.gbx_collective.PerformLayout()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.pnl_kyoken.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.pnl_postpone.ResumeLayout(False)
        Me.pnl_postpone.PerformLayout()
        Me.gbx_postpone_co.ResumeLayout(False)
        Me.gbx_postpone_co.PerformLayout()
        Me.pnl_postpone_co.ResumeLayout(False)
        Me.pnl_postpone_co.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents cbx_co As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_co As System.Windows.Forms.GroupBox
    Friend WithEvents btn_co_set_init As System.Windows.Forms.Button
    Friend WithEvents tbx_co As System.Windows.Forms.TextBox
    Friend WithEvents cbx_collective As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_collective As System.Windows.Forms.TextBox
    Friend WithEvents gbx_collective As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_co As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents pnl_kyoken As System.Windows.Forms.Panel
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents pnl_postpone As System.Windows.Forms.Panel
    Friend WithEvents gbx_postpone_co As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_postpone_co As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_postpone_co_set_init As System.Windows.Forms.Button
    Friend WithEvents tbx_postpone_co As System.Windows.Forms.TextBox
    Friend WithEvents cbx_postpone_co As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_postpone_title As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
