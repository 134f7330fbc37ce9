<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetRyokin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSetRyokin))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.lbl_info = New System.Windows.Forms.Label()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_specset = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fg_specset_data = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_price_total = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_specset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_specset_data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.lbl_info)
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 492)
        Me.pnl_btns.Name = CType(resources.GetObject("pnl_btns.Name"), String)
        Me.pnl_btns.Size = New System.Drawing.Size(1039, 50)
        Me.pnl_btns.TabIndex = 5
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_info.Location = New System.Drawing.Point(25, 19)
        Me.lbl_info.Name = CType(resources.GetObject("lbl_info.Name"), String)
        Me.lbl_info.Size = New System.Drawing.Size(167, 15)
        Me.lbl_info.TabIndex = 5
        Me.lbl_info.Text = CType(resources.GetObject("lbl_info.Text"), String)
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.AutoSize = True
        Me.btn_ok.Font = New System.Drawing.Font(CType(resources.GetObject("btn_ok.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(811, 11)
        Me.btn_ok.Name = CType(resources.GetObject("btn_ok.Name"), String)
        Me.btn_ok.Size = New System.Drawing.Size(120, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = CType(resources.GetObject("btn_ok.Text"), String)
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(938, 11)
        Me.btn_cancel.Name = CType(resources.GetObject("btn_cancel.Name"), String)
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = CType(resources.GetObject("btn_cancel.Text"), String)
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_specset
        '
        Me.c1fg_specset.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_specset.AllowEditing = False
        Me.c1fg_specset.ColumnInfo = resources.GetString("c1fg_specset.ColumnInfo")
        Me.c1fg_specset.Font = New System.Drawing.Font(CType(resources.GetObject("c1fg_specset.Font"), String), 9.0!)
        Me.c1fg_specset.Location = New System.Drawing.Point(13, 33)
        Me.c1fg_specset.Name = CType(resources.GetObject("c1fg_specset.Name"), String)
        Me.c1fg_specset.Rows.Count = 1
        Me.c1fg_specset.Rows.DefaultSize = 22
        Me.c1fg_specset.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_specset.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_specset.Size = New System.Drawing.Size(355, 334)
        Me.c1fg_specset.StyleInfo = resources.GetString("c1fg_specset.StyleInfo")
        Me.c1fg_specset.TabIndex = 0
        '
        'c1fg_specset_data
        '
        Me.c1fg_specset_data.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_specset_data.AllowEditing = False
        Me.c1fg_specset_data.ColumnInfo = resources.GetString("c1fg_specset_data.ColumnInfo")
        Me.c1fg_specset_data.Font = New System.Drawing.Font(CType(resources.GetObject("c1fg_specset_data.Font"), String), 9.0!)
        Me.c1fg_specset_data.Location = New System.Drawing.Point(385, 33)
        Me.c1fg_specset_data.Name = CType(resources.GetObject("c1fg_specset_data.Name"), String)
        Me.c1fg_specset_data.Rows.Count = 1
        Me.c1fg_specset_data.Rows.DefaultSize = 22
        Me.c1fg_specset_data.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_specset_data.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_specset_data.Size = New System.Drawing.Size(640, 422)
        Me.c1fg_specset_data.StyleInfo = resources.GetString("c1fg_specset_data.StyleInfo")
        Me.c1fg_specset_data.TabIndex = 4
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(131, 373)
        Me.btn_add.Name = CType(resources.GetObject("btn_add.Name"), String)
        Me.btn_add.Size = New System.Drawing.Size(75, 27)
        Me.btn_add.TabIndex = 1
        Me.btn_add.Text = CType(resources.GetObject("btn_add.Text"), String)
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_edit
        '
        Me.btn_edit.Enabled = False
        Me.btn_edit.Location = New System.Drawing.Point(212, 373)
        Me.btn_edit.Name = CType(resources.GetObject("btn_edit.Name"), String)
        Me.btn_edit.Size = New System.Drawing.Size(75, 27)
        Me.btn_edit.TabIndex = 2
        Me.btn_edit.Text = CType(resources.GetObject("btn_edit.Text"), String)
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_del
        '
        Me.btn_del.Enabled = False
        Me.btn_del.Location = New System.Drawing.Point(293, 373)
        Me.btn_del.Name = CType(resources.GetObject("btn_del.Name"), String)
        Me.btn_del.Size = New System.Drawing.Size(75, 27)
        Me.btn_del.TabIndex = 3
        Me.btn_del.Text = CType(resources.GetObject("btn_del.Text"), String)
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CType(resources.GetObject("Label1.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = CType(resources.GetObject("Label1.Name"), String)
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = CType(resources.GetObject("Label1.Text"), String)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(CType(resources.GetObject("Label2.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(385, 14)
        Me.Label2.Name = CType(resources.GetObject("Label2.Name"), String)
        Me.Label2.Size = New System.Drawing.Size(68, 18)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = CType(resources.GetObject("Label2.Text"), String)
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = CType(resources.GetObject("btn_dummy.Name"), String)
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(CType(resources.GetObject("Label3.Font"), String), 10.0!)
        Me.Label3.Location = New System.Drawing.Point(850, 462)
        Me.Label3.Name = CType(resources.GetObject("Label3.Name"), String)
        Me.Label3.Size = New System.Drawing.Size(64, 18)
        Me.Label3.TabIndex = 1000
        Me.Label3.Text = CType(resources.GetObject("Label3.Text"), String)
        '
        'lbl_price_total
        '
        Me.lbl_price_total.Font = New System.Drawing.Font(CType(resources.GetObject("lbl_price_total.Font"), String), 10.0!)
        Me.lbl_price_total.Location = New System.Drawing.Point(914, 462)
        Me.lbl_price_total.Name = CType(resources.GetObject("lbl_price_total.Name"), String)
        Me.lbl_price_total.Size = New System.Drawing.Size(90, 18)
        Me.lbl_price_total.TabIndex = 1000
        Me.lbl_price_total.Text = CType(resources.GetObject("lbl_price_total.Text"), String)
        Me.lbl_price_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormSetRyokin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1039, 542)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_price_total)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.btn_edit)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.c1fg_specset_data)
        Me.Controls.Add(Me.c1fg_specset)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(CType(resources.GetObject("$this.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CType(resources.GetObject("$this.Name"), String)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = CType(resources.GetObject("$this.Text"), String)
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.c1fg_specset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_specset_data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_specset As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fg_specset_data As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_dummy As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_price_total As Label
End Class
