<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRyokinPrintSetting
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
        Me.pnl_base = New System.Windows.Forms.Panel()
        Me.cbx_searchword = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtn_target_master = New System.Windows.Forms.RadioButton()
        Me.rbtn_target_temp = New System.Windows.Forms.RadioButton()
        Me.lbl_target_warn = New System.Windows.Forms.Label()
        Me.lbl_range_warn = New System.Windows.Forms.Label()
        Me.gbx_range = New System.Windows.Forms.GroupBox()
        Me.rbtn_range_category = New System.Windows.Forms.RadioButton()
        Me.rbtn_range_all = New System.Windows.Forms.RadioButton()
        Me.lbl_category_name = New System.Windows.Forms.Label()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_base.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbx_range.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_base
        '
        Me.pnl_base.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnl_base.BackColor = System.Drawing.Color.White
        Me.pnl_base.Controls.Add(Me.cbx_searchword)
        Me.pnl_base.Controls.Add(Me.GroupBox2)
        Me.pnl_base.Controls.Add(Me.lbl_target_warn)
        Me.pnl_base.Controls.Add(Me.lbl_range_warn)
        Me.pnl_base.Controls.Add(Me.gbx_range)
        Me.pnl_base.Location = New System.Drawing.Point(0, 0)
        Me.pnl_base.Name = "pnl_base"
        Me.pnl_base.Size = New System.Drawing.Size(502, 351)
        Me.pnl_base.TabIndex = 1
        '
        'cbx_searchword
        '
        Me.cbx_searchword.AutoSize = True
        Me.cbx_searchword.Location = New System.Drawing.Point(34, 239)
        Me.cbx_searchword.Name = "cbx_searchword"
        Me.cbx_searchword.Size = New System.Drawing.Size(129, 19)
        Me.cbx_searchword.TabIndex = 77
        Me.cbx_searchword.Text = "検索語がある場合"
        Me.cbx_searchword.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn_target_master)
        Me.GroupBox2.Controls.Add(Me.rbtn_target_temp)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(22, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 72)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "出力対象"
        '
        'rbtn_target_master
        '
        Me.rbtn_target_master.AutoSize = True
        Me.rbtn_target_master.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_target_master.Location = New System.Drawing.Point(12, 22)
        Me.rbtn_target_master.Name = "rbtn_target_master"
        Me.rbtn_target_master.Size = New System.Drawing.Size(162, 19)
        Me.rbtn_target_master.TabIndex = 72
        Me.rbtn_target_master.TabStop = True
        Me.rbtn_target_master.Text = "燃料マスター（地域寄せ後）"
        Me.rbtn_target_master.UseVisualStyleBackColor = True
        '
        'rbtn_target_temp
        '
        Me.rbtn_target_temp.AutoSize = True
        Me.rbtn_target_temp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_target_temp.Location = New System.Drawing.Point(12, 45)
        Me.rbtn_target_temp.Name = "rbtn_target_temp"
        Me.rbtn_target_temp.Size = New System.Drawing.Size(123, 19)
        Me.rbtn_target_temp.TabIndex = 71
        Me.rbtn_target_temp.TabStop = True
        Me.rbtn_target_temp.Text = "燃料マスター（一時）"
        Me.rbtn_target_temp.UseVisualStyleBackColor = True
        '
        'lbl_target_warn
        '
        Me.lbl_target_warn.AutoSize = True
        Me.lbl_target_warn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lbl_target_warn.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_target_warn.Location = New System.Drawing.Point(31, 195)
        Me.lbl_target_warn.Name = "lbl_target_warn"
        Me.lbl_target_warn.Size = New System.Drawing.Size(219, 15)
        Me.lbl_target_warn.TabIndex = 75
        Me.lbl_target_warn.Text = "※対象を指定して下さい。"
        Me.lbl_target_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_target_warn.Visible = False
        '
        'lbl_range_warn
        '
        Me.lbl_range_warn.AutoSize = True
        Me.lbl_range_warn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lbl_range_warn.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_range_warn.Location = New System.Drawing.Point(30, 96)
        Me.lbl_range_warn.Name = "lbl_range_warn"
        Me.lbl_range_warn.Size = New System.Drawing.Size(172, 15)
        Me.lbl_range_warn.TabIndex = 75
        Me.lbl_range_warn.Text = "※範囲を指定して下さい。"
        Me.lbl_range_warn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_range_warn.Visible = False
        '
        'gbx_range
        '
        Me.gbx_range.Controls.Add(Me.rbtn_range_category)
        Me.gbx_range.Controls.Add(Me.rbtn_range_all)
        Me.gbx_range.Controls.Add(Me.lbl_category_name)
        Me.gbx_range.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_range.Location = New System.Drawing.Point(22, 21)
        Me.gbx_range.Name = "gbx_range"
        Me.gbx_range.Size = New System.Drawing.Size(440, 72)
        Me.gbx_range.TabIndex = 74
        Me.gbx_range.TabStop = False
        Me.gbx_range.Text = "出力範囲"
        '
        'rbtn_range_category
        '
        Me.rbtn_range_category.AutoSize = True
        Me.rbtn_range_category.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_range_category.Location = New System.Drawing.Point(12, 45)
        Me.rbtn_range_category.Name = "rbtn_range_category"
        Me.rbtn_range_category.Size = New System.Drawing.Size(177, 19)
        Me.rbtn_range_category.TabIndex = 72
        Me.rbtn_range_category.TabStop = True
        Me.rbtn_range_category.Text = "「 」大分類を出力範囲にする"
        Me.rbtn_range_category.UseVisualStyleBackColor = True
        '
        'rbtn_range_all
        '
        Me.rbtn_range_all.AutoSize = True
        Me.rbtn_range_all.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbtn_range_all.Location = New System.Drawing.Point(12, 22)
        Me.rbtn_range_all.Name = "rbtn_range_all"
        Me.rbtn_range_all.Size = New System.Drawing.Size(108, 19)
        Me.rbtn_range_all.TabIndex = 71
        Me.rbtn_range_all.TabStop = True
        Me.rbtn_range_all.Text = "すべてを出力する"
        Me.rbtn_range_all.UseVisualStyleBackColor = True
        '
        'lbl_category_name
        '
        Me.lbl_category_name.AutoSize = True
        Me.lbl_category_name.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_category_name.Location = New System.Drawing.Point(181, 45)
        Me.lbl_category_name.Name = "lbl_category_name"
        Me.lbl_category_name.Size = New System.Drawing.Size(116, 18)
        Me.lbl_category_name.TabIndex = 73
        Me.lbl_category_name.Text = "「 」大分類"
        '
        'btn_next
        '
        Me.btn_next.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_next.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.btn_next.Location = New System.Drawing.Point(337, 6)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(75, 23)
        Me.btn_next.TabIndex = 1
        Me.btn_next.Text = "出力(&O)"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.btn_cancel.Location = New System.Drawing.Point(418, 6)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 0
        Me.btn_cancel.Text = "戻る(&B)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btn_next)
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Location = New System.Drawing.Point(0, 351)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 41)
        Me.Panel1.TabIndex = 0
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'DialogRyokinPrintSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(502, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl_base)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRyokinPrintSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "出力範囲の指定"
        Me.pnl_base.ResumeLayout(False)
        Me.pnl_base.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbx_range.ResumeLayout(False)
        Me.gbx_range.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_base As System.Windows.Forms.Panel
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbx_range As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_range_category As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_range_all As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_category_name As System.Windows.Forms.Label
    Friend WithEvents lbl_range_warn As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_target_master As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_target_temp As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_target_warn As System.Windows.Forms.Label
    Friend WithEvents cbx_searchword As System.Windows.Forms.CheckBox
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
