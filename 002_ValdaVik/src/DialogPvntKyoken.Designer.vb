<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntKyoken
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntKyoken))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_delete_item = New System.Windows.Forms.Button
        Me.btn_edit_item = New System.Windows.Forms.Button
        Me.btn_add_item = New System.Windows.Forms.Button
        Me.c1fg_hc = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_hc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 441)
        Me.pnl_btns.Name = resources.GetString("pnl_btns.Name")
        Me.pnl_btns.Size = New System.Drawing.Size(380, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(resources.GetString("btn_ok.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(183, 11)
        Me.btn_ok.Name = resources.GetString("btn_ok.Name")
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(resources.GetString("btn_cancel.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(279, 11)
        Me.btn_cancel.Name = resources.GetString("btn_cancel.Name")
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Font = New System.Drawing.Font(resources.GetString("btn_delete_item.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_item.Location = New System.Drawing.Point(267, 367)
        Me.btn_delete_item.Name = resources.GetString("btn_delete_item.Name")
        Me.btn_delete_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_delete_item.TabIndex = 3
        Me.btn_delete_item.Text = resources.GetString("btn_delete_item.Text")
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Font = New System.Drawing.Font(resources.GetString("btn_edit_item.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_item.Location = New System.Drawing.Point(194, 367)
        Me.btn_edit_item.Name = resources.GetString("btn_edit_item.Name")
        Me.btn_edit_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_edit_item.TabIndex = 2
        Me.btn_edit_item.Text = resources.GetString("btn_edit_item.Text")
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Font = New System.Drawing.Font(resources.GetString("btn_add_item.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_item.Location = New System.Drawing.Point(121, 367)
        Me.btn_add_item.Name = resources.GetString("btn_add_item.Name")
        Me.btn_add_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_add_item.TabIndex = 1
        Me.btn_add_item.Text = resources.GetString("btn_add_item.Text")
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'c1fg_hc
        '
        Me.c1fg_hc.ColumnInfo = resources.GetString("c1fg_hc.ColumnInfo")
        Me.c1fg_hc.Font = New System.Drawing.Font(resources.GetString("c1fg_hc.Font"), 9.0!)
        Me.c1fg_hc.Location = New System.Drawing.Point(16, 29)
        Me.c1fg_hc.Name = resources.GetString("c1fg_hc.Name")
        Me.c1fg_hc.Rows.Count = 1
        Me.c1fg_hc.Rows.DefaultSize = 22
        Me.c1fg_hc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_hc.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_hc.Size = New System.Drawing.Size(320, 334)
        Me.c1fg_hc.StyleInfo = resources.GetString("c1fg_hc.StyleInfo")
        Me.c1fg_hc.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_delete_item)
        Me.GroupBox1.Controls.Add(Me.btn_edit_item)
        Me.GroupBox1.Controls.Add(Me.btn_add_item)
        Me.GroupBox1.Controls.Add(Me.c1fg_hc)
        Me.GroupBox1.Font = New System.Drawing.Font(resources.GetString("GroupBox1.Font"), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox1.Name = resources.GetString("GroupBox1.Name")
        Me.GroupBox1.Size = New System.Drawing.Size(352, 408)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = resources.GetString("btn_dummy.Name")
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'DialogPvntKyoken
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(380, 491)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(resources.GetString("$this.Font"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = resources.GetString("$this.Name")
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_hc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Private WithEvents c1fg_hc As C1.Win.C1FlexGrid.C1FlexGrid
End Class
