<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogCustTypeNextReason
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogCustTypeNextReason))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_delete_next_reason = New System.Windows.Forms.Button
        Me.btn_edit_next_reason = New System.Windows.Forms.Button
        Me.c1fg_next_reason = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btn_add_next_reason = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gbx_custtype_border = New System.Windows.Forms.GroupBox
        Me.lbl_custtype_sample = New ValdaVik.LabelEx
        Me.lbl_custtype_border_is_use = New System.Windows.Forms.Label
        Me.btn_delete_custtype = New System.Windows.Forms.Button
        Me.btn_edit_custtype = New System.Windows.Forms.Button
        Me.c1fg_custtype = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btn_add_custtype = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1fg_next_reason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gbx_custtype_border.SuspendLayout()
        CType(Me.c1fg_custtype, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 472)
        Me.pnl_btns.Name = My.Resources.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(524, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(My.Resources.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(327, 11)
        Me.btn_ok.Name = My.Resources.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = My.Resources.ap.bdc
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(My.Resources.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(423, 11)
        Me.btn_cancel.Name = My.Resources.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = My.Resources.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_delete_next_reason)
        Me.GroupBox1.Controls.Add(Me.btn_edit_next_reason)
        Me.GroupBox1.Controls.Add(Me.c1fg_next_reason)
        Me.GroupBox1.Controls.Add(Me.btn_add_next_reason)
        Me.GroupBox1.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(260, 16)
        Me.GroupBox1.Name = My.Resources.ap.bde
        Me.GroupBox1.Size = New System.Drawing.Size(240, 426)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = My.Resources.ap.jzn
        '
        'btn_delete_next_reason
        '
        Me.btn_delete_next_reason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_next_reason.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_next_reason.Location = New System.Drawing.Point(163, 390)
        Me.btn_delete_next_reason.Name = My.Resources.ap.jzo
        Me.btn_delete_next_reason.Size = New System.Drawing.Size(60, 25)
        Me.btn_delete_next_reason.TabIndex = 56
        Me.btn_delete_next_reason.Text = My.Resources.ap.bdi
        Me.btn_delete_next_reason.UseVisualStyleBackColor = True
        '
        'btn_edit_next_reason
        '
        Me.btn_edit_next_reason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_next_reason.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_next_reason.Location = New System.Drawing.Point(100, 390)
        Me.btn_edit_next_reason.Name = My.Resources.ap.jzp
        Me.btn_edit_next_reason.Size = New System.Drawing.Size(60, 25)
        Me.btn_edit_next_reason.TabIndex = 55
        Me.btn_edit_next_reason.Text = My.Resources.ap.bdk
        Me.btn_edit_next_reason.UseVisualStyleBackColor = True
        '
        'c1fg_next_reason
        '
        Me.c1fg_next_reason.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_next_reason.AllowEditing = False
        Me.c1fg_next_reason.ColumnInfo = resources.GetString(My.Resources.ap.jzq)
        Me.c1fg_next_reason.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!)
        Me.c1fg_next_reason.Location = New System.Drawing.Point(17, 27)
        Me.c1fg_next_reason.Name = My.Resources.ap.jzr
        Me.c1fg_next_reason.Rows.Count = 1
        Me.c1fg_next_reason.Rows.DefaultSize = 22
        Me.c1fg_next_reason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_next_reason.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_next_reason.Size = New System.Drawing.Size(206, 357)
        Me.c1fg_next_reason.StyleInfo = resources.GetString(My.Resources.ap.jzs)
        Me.c1fg_next_reason.TabIndex = 0
        '
        'btn_add_next_reason
        '
        Me.btn_add_next_reason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_next_reason.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_next_reason.Location = New System.Drawing.Point(37, 390)
        Me.btn_add_next_reason.Name = My.Resources.ap.jzt
        Me.btn_add_next_reason.Size = New System.Drawing.Size(60, 25)
        Me.btn_add_next_reason.TabIndex = 54
        Me.btn_add_next_reason.Text = My.Resources.ap.bdm
        Me.btn_add_next_reason.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.gbx_custtype_border)
        Me.GroupBox2.Controls.Add(Me.btn_delete_custtype)
        Me.GroupBox2.Controls.Add(Me.btn_edit_custtype)
        Me.GroupBox2.Controls.Add(Me.c1fg_custtype)
        Me.GroupBox2.Controls.Add(Me.btn_add_custtype)
        Me.GroupBox2.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox2.Name = My.Resources.ap.bjw
        Me.GroupBox2.Size = New System.Drawing.Size(223, 426)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = My.Resources.ap.jzu
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(79, 321)
        Me.Label4.Name = My.Resources.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(19, 15)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = My.Resources.ap.cpa
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(78, 346)
        Me.Label1.Name = My.Resources.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(19, 15)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = My.Resources.ap.cpa
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(94, 322)
        Me.Label3.Name = My.Resources.ap.bec
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = My.Resources.ap.jzv
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(93, 347)
        Me.Label2.Name = My.Resources.ap.bee
        Me.Label2.Size = New System.Drawing.Size(125, 34)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = My.Resources.ap.jzw
        '
        'gbx_custtype_border
        '
        Me.gbx_custtype_border.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_custtype_border.Controls.Add(Me.lbl_custtype_sample)
        Me.gbx_custtype_border.Controls.Add(Me.lbl_custtype_border_is_use)
        Me.gbx_custtype_border.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_custtype_border.Location = New System.Drawing.Point(86, 31)
        Me.gbx_custtype_border.Name = My.Resources.ap.jzx
        Me.gbx_custtype_border.Size = New System.Drawing.Size(126, 94)
        Me.gbx_custtype_border.TabIndex = 60
        Me.gbx_custtype_border.TabStop = False
        Me.gbx_custtype_border.Text = My.Resources.ap.jzy
        '
        'lbl_custtype_sample
        '
        Me.lbl_custtype_sample.BorderColor = System.Drawing.Color.Black
        Me.lbl_custtype_sample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_custtype_sample.BorderWidth = 2
        Me.lbl_custtype_sample.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_custtype_sample.Location = New System.Drawing.Point(11, 52)
        Me.lbl_custtype_sample.Name = My.Resources.ap.cnw
        Me.lbl_custtype_sample.Size = New System.Drawing.Size(102, 27)
        Me.lbl_custtype_sample.TabIndex = 59
        Me.lbl_custtype_sample.Text = My.Resources.ap.cmy
        Me.lbl_custtype_sample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_custtype_border_is_use
        '
        Me.lbl_custtype_border_is_use.AutoSize = True
        Me.lbl_custtype_border_is_use.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_custtype_border_is_use.Location = New System.Drawing.Point(8, 27)
        Me.lbl_custtype_border_is_use.Name = My.Resources.ap.jzz
        Me.lbl_custtype_border_is_use.Size = New System.Drawing.Size(96, 15)
        Me.lbl_custtype_border_is_use.TabIndex = 57
        Me.lbl_custtype_border_is_use.Text = My.Resources.ap.jzl
        '
        'btn_delete_custtype
        '
        Me.btn_delete_custtype.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_custtype.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_custtype.Location = New System.Drawing.Point(150, 390)
        Me.btn_delete_custtype.Name = My.Resources.ap.kaa
        Me.btn_delete_custtype.Size = New System.Drawing.Size(60, 25)
        Me.btn_delete_custtype.TabIndex = 56
        Me.btn_delete_custtype.Text = My.Resources.ap.bdi
        Me.btn_delete_custtype.UseVisualStyleBackColor = True
        '
        'btn_edit_custtype
        '
        Me.btn_edit_custtype.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_custtype.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_custtype.Location = New System.Drawing.Point(87, 390)
        Me.btn_edit_custtype.Name = My.Resources.ap.kab
        Me.btn_edit_custtype.Size = New System.Drawing.Size(60, 25)
        Me.btn_edit_custtype.TabIndex = 55
        Me.btn_edit_custtype.Text = My.Resources.ap.bdk
        Me.btn_edit_custtype.UseVisualStyleBackColor = True
        '
        'c1fg_custtype
        '
        Me.c1fg_custtype.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_custtype.AllowEditing = False
        Me.c1fg_custtype.ColumnInfo = resources.GetString(My.Resources.ap.kac)
        Me.c1fg_custtype.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!)
        Me.c1fg_custtype.Location = New System.Drawing.Point(15, 27)
        Me.c1fg_custtype.Name = My.Resources.ap.kad
        Me.c1fg_custtype.Rows.Count = 1
        Me.c1fg_custtype.Rows.DefaultSize = 22
        Me.c1fg_custtype.Size = New System.Drawing.Size(61, 357)
        Me.c1fg_custtype.StyleInfo = resources.GetString(My.Resources.ap.kae)
        Me.c1fg_custtype.TabIndex = 0
        '
        'btn_add_custtype
        '
        Me.btn_add_custtype.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_custtype.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_custtype.Location = New System.Drawing.Point(24, 390)
        Me.btn_add_custtype.Name = My.Resources.ap.kaf
        Me.btn_add_custtype.Size = New System.Drawing.Size(60, 25)
        Me.btn_add_custtype.TabIndex = 54
        Me.btn_add_custtype.Text = My.Resources.ap.bdm
        Me.btn_add_custtype.UseVisualStyleBackColor = True
        '
        'DialogCustTypeNextReason
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(524, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(My.Resources.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.ap.kag
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = My.Resources.ap.kah
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.c1fg_next_reason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbx_custtype_border.ResumeLayout(False)
        Me.gbx_custtype_border.PerformLayout()
        CType(Me.c1fg_custtype, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_next_reason As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_custtype As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete_next_reason As System.Windows.Forms.Button
    Friend WithEvents btn_edit_next_reason As System.Windows.Forms.Button
    Friend WithEvents btn_add_next_reason As System.Windows.Forms.Button
    Friend WithEvents btn_delete_custtype As System.Windows.Forms.Button
    Friend WithEvents btn_edit_custtype As System.Windows.Forms.Button
    Friend WithEvents btn_add_custtype As System.Windows.Forms.Button
    Friend WithEvents lbl_custtype_border_is_use As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbx_custtype_border As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_custtype_sample As ValdaVik.LabelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
