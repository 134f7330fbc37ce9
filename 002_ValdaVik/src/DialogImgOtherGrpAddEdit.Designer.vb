Imports W
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogImgOtherGrpAddEdit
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
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.tbx_other = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_small_grp = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_category = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_large_grp = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 142)
        Me.pnl_btns.Name = ap.bdy()
        Me.pnl_btns.Size = New System.Drawing.Size(394, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(196, 11)
        Me.btn_ok.Name = ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = ap.bdm()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(293, 11)
        Me.btn_cancel.Name = ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'tbx_other
        '
        Me.tbx_other.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_other.Location = New System.Drawing.Point(80, 103)
        Me.tbx_other.MaxLength = 30
        Me.tbx_other.Name = ap.juw()
        Me.tbx_other.Size = New System.Drawing.Size(285, 23)
        Me.tbx_other.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(ap.bdg(), 9.75!)
        Me.Label3.Location = New System.Drawing.Point(18, 103)
        Me.Label3.Name = ap.bec()
        Me.Label3.Size = New System.Drawing.Size(42, 17)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = ap.dpu()
        '
        'lbl_small_grp
        '
        Me.lbl_small_grp.AutoSize = True
        Me.lbl_small_grp.Location = New System.Drawing.Point(77, 74)
        Me.lbl_small_grp.Name = ap.jux()
        Me.lbl_small_grp.Size = New System.Drawing.Size(47, 15)
        Me.lbl_small_grp.TabIndex = 60
        Me.lbl_small_grp.Text = ap.dpy()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 74)
        Me.Label1.Name = ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = ap.hhz()
        '
        'lbl_category
        '
        Me.lbl_category.AutoSize = True
        Me.lbl_category.Location = New System.Drawing.Point(77, 18)
        Me.lbl_category.Name = ap.jun()
        Me.lbl_category.Size = New System.Drawing.Size(47, 15)
        Me.lbl_category.TabIndex = 63
        Me.lbl_category.Text = ap.dpy()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 46)
        Me.Label2.Name = ap.bee()
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = ap.cal()
        '
        'lbl_large_grp
        '
        Me.lbl_large_grp.AutoSize = True
        Me.lbl_large_grp.Location = New System.Drawing.Point(77, 46)
        Me.lbl_large_grp.Name = ap.jum()
        Me.lbl_large_grp.Size = New System.Drawing.Size(47, 15)
        Me.lbl_large_grp.TabIndex = 64
        Me.lbl_large_grp.Text = ap.dpy()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 18)
        Me.Label4.Name = ap.bjz()
        Me.Label4.Size = New System.Drawing.Size(41, 15)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = ap.hhy()
        '
        'DialogImgOtherGrpAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(394, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_category)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_large_grp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_small_grp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbx_other)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ap.juy()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ap.juz()
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents tbx_other As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_small_grp As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_category As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_large_grp As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
