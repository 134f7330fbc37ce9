<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntVacChk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntVacChk))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_vacchk = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_price = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_name = New System.Windows.Forms.Label()
        Me.tbx_ryokin_no = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_vacchk, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 531)
        Me.pnl_btns.Name = resources.GetString("pnl_btns.Name")
        Me.pnl_btns.Size = New System.Drawing.Size(559, 50)
        Me.pnl_btns.TabIndex = 6
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(362, 11)
        Me.btn_ok.Name = resources.GetString("btn_ok.Name")
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(458, 11)
        Me.btn_cancel.Name = resources.GetString("btn_cancel.Name")
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_vacchk
        '
        Me.c1fg_vacchk.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_vacchk.AllowEditing = False
        Me.c1fg_vacchk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_vacchk.ColumnInfo = resources.GetString("c1fg_vacchk.ColumnInfo")
        Me.c1fg_vacchk.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_vacchk.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.c1fg_vacchk.Location = New System.Drawing.Point(17, 23)
        Me.c1fg_vacchk.Name = resources.GetString("c1fg_vacchk.Name")
        Me.c1fg_vacchk.Rows.Count = 1
        Me.c1fg_vacchk.Rows.DefaultSize = 19
        Me.c1fg_vacchk.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fg_vacchk.Size = New System.Drawing.Size(527, 320)
        Me.c1fg_vacchk.StyleInfo = resources.GetString("c1fg_vacchk.StyleInfo")
        Me.c1fg_vacchk.TabIndex = 7
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_item.Location = New System.Drawing.Point(469, 347)
        Me.btn_edit_item.Name = resources.GetString("btn_edit_item.Name")
        Me.btn_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_item.TabIndex = 8
        Me.btn_edit_item.Text = resources.GetString("btn_edit_item.Text")
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_price)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_name)
        Me.GroupBox1.Controls.Add(Me.tbx_ryokin_no)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 382)
        Me.GroupBox1.Name = resources.GetString("GroupBox1.Name")
        Me.GroupBox1.Size = New System.Drawing.Size(527, 135)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("BIZ UDゴシック", 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(12, 108)
        Me.Label8.Name = resources.GetString("Label8.Name")
        Me.Label8.Size = New System.Drawing.Size(400, 14)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 71)
        Me.Label9.Name = resources.GetString("Label9.Name")
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'lbl_ryokin_price
        '
        Me.lbl_ryokin_price.AutoSize = True
        Me.lbl_ryokin_price.Location = New System.Drawing.Point(97, 71)
        Me.lbl_ryokin_price.Name = resources.GetString("lbl_ryokin_price.Name")
        Me.lbl_ryokin_price.Size = New System.Drawing.Size(98, 15)
        Me.lbl_ryokin_price.TabIndex = 7
        Me.lbl_ryokin_price.Text = resources.GetString("lbl_ryokin_price.Text")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 48)
        Me.Label7.Name = resources.GetString("Label7.Name")
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'lbl_ryokin_name
        '
        Me.lbl_ryokin_name.AutoSize = True
        Me.lbl_ryokin_name.Location = New System.Drawing.Point(97, 48)
        Me.lbl_ryokin_name.Name = resources.GetString("lbl_ryokin_name.Name")
        Me.lbl_ryokin_name.Size = New System.Drawing.Size(103, 15)
        Me.lbl_ryokin_name.TabIndex = 7
        Me.lbl_ryokin_name.Text = resources.GetString("lbl_ryokin_name.Text")
        '
        'tbx_ryokin_no
        '
        Me.tbx_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_ryokin_no.MaxLength = 5
        Me.tbx_ryokin_no.Name = resources.GetString("tbx_ryokin_no.Name")
        Me.tbx_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_ryokin_no.TabIndex = 0
        Me.tbx_ryokin_no.Text = resources.GetString("tbx_ryokin_no.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 23)
        Me.Label6.Name = resources.GetString("Label6.Name")
        Me.Label6.Size = New System.Drawing.Size(79, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'DialogPvntVacChk
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(559, 581)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.c1fg_vacchk)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("BIZ UDゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = resources.GetString("$this.Name")
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_vacchk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_vacchk As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_name As System.Windows.Forms.Label
    Friend WithEvents tbx_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
