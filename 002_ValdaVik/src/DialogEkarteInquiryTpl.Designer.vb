<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogEkarteInquiryTpl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogEkarteInquiryTpl))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_delete_item = New System.Windows.Forms.Button
        Me.btn_edit_item = New System.Windows.Forms.Button
        Me.btn_add_item = New System.Windows.Forms.Button
        Me.c1fg_title = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbx_tpl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_title, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 571)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(749, 50)
        Me.Panel2.TabIndex = 4
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(CType(resources.GetObject("btn_ok.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(551, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = CType(resources.GetObject("btn_ok.Text"), String)
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(648, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = CType(resources.GetObject("btn_cancel.Text"), String)
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Font = New System.Drawing.Font(CType(resources.GetObject("btn_delete_item.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_item.Location = New System.Drawing.Point(169, 530)
        Me.btn_delete_item.Name = "btn_delete_item"
        Me.btn_delete_item.Size = New System.Drawing.Size(50, 25)
        Me.btn_delete_item.TabIndex = 3
        Me.btn_delete_item.Text = CType(resources.GetObject("btn_delete_item.Text"), String)
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Font = New System.Drawing.Font(CType(resources.GetObject("btn_edit_item.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_item.Location = New System.Drawing.Point(117, 530)
        Me.btn_edit_item.Name = "btn_edit_item"
        Me.btn_edit_item.Size = New System.Drawing.Size(50, 25)
        Me.btn_edit_item.TabIndex = 2
        Me.btn_edit_item.Text = CType(resources.GetObject("btn_edit_item.Text"), String)
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Font = New System.Drawing.Font(CType(resources.GetObject("btn_add_item.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_item.Location = New System.Drawing.Point(65, 530)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(50, 25)
        Me.btn_add_item.TabIndex = 1
        Me.btn_add_item.Text = CType(resources.GetObject("btn_add_item.Text"), String)
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'c1fg_title
        '
        Me.c1fg_title.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_title.AllowEditing = False
        Me.c1fg_title.ColumnInfo = resources.GetString("c1fg_title.ColumnInfo")
        Me.c1fg_title.ExtendLastCol = True
        Me.c1fg_title.Font = New System.Drawing.Font(CType(resources.GetObject("c1fg_title.Font"), String), 9.0!)
        Me.c1fg_title.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.c1fg_title.Location = New System.Drawing.Point(14, 14)
        Me.c1fg_title.Name = "c1fg_title"
        Me.c1fg_title.Rows.Count = 1
        Me.c1fg_title.Rows.DefaultSize = 22
        Me.c1fg_title.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_title.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_title.Size = New System.Drawing.Size(205, 514)
        Me.c1fg_title.StyleInfo = resources.GetString("c1fg_title.StyleInfo")
        Me.c1fg_title.TabIndex = 0
        '
        'tbx_tpl
        '
        Me.tbx_tpl.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbx_tpl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbx_tpl.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbx_tpl.Location = New System.Drawing.Point(1, 2)
        Me.tbx_tpl.Multiline = True
        Me.tbx_tpl.Name = "tbx_tpl"
        Me.tbx_tpl.ReadOnly = True
        Me.tbx_tpl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_tpl.Size = New System.Drawing.Size(496, 537)
        Me.tbx_tpl.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CType(resources.GetObject("Label1.Font"), String), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = CType(resources.GetObject("Label1.Text"), String)
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(CType(resources.GetObject("Label2.Font"), String), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(231, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = CType(resources.GetObject("Label2.Text"), String)
        Me.Label2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.tbx_tpl)
        Me.Panel1.Location = New System.Drawing.Point(234, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 540)
        Me.Panel1.TabIndex = 7
        '
        'DialogEkarteInquiryTpl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(749, 621)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_delete_item)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.c1fg_title)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font(CType(resources.GetObject("$this.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogEkarteInquiryTpl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "見積書定型文管理"
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_title, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents c1fg_title As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbx_tpl As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
