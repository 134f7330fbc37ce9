<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntFilariaAddEdit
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
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.lbl_petkind = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbx_inject = New System.Windows.Forms.CheckBox()
        Me.gbx_next_date = New System.Windows.Forms.GroupBox()
        Me.lbl_appoint_msg = New System.Windows.Forms.Label()
        Me.cbbx_interval = New System.Windows.Forms.ComboBox()
        Me.rbtn_interval = New System.Windows.Forms.RadioButton()
        Me.rbtn_appoint = New System.Windows.Forms.RadioButton()
        Me.rbtn_recommed = New System.Windows.Forms.RadioButton()
        Me.rbtn_select = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_price = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_name = New System.Windows.Forms.Label()
        Me.tbx_ryokin_no = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_next_date.SuspendLayout()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 426)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(449, 50)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(252, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = global.[Resources].pcm4091.btn_ok
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(348, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = global.[Resources].pcm4091.btn_cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'lbl_petkind
        '
        Me.lbl_petkind.AutoSize = True
        Me.lbl_petkind.Location = New System.Drawing.Point(89, 18)
        Me.lbl_petkind.Name = "lbl_petkind"
        Me.lbl_petkind.Size = New System.Drawing.Size(39, 15)
        Me.lbl_petkind.TabIndex = 7
        Me.lbl_petkind.Text = global.[Resources].pcm4091.lbl_petkind_name
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = global.[Resources].pcm4091.Label5
        '
        'tbx_name
        '
        Me.tbx_name.Location = New System.Drawing.Point(89, 43)
        Me.tbx_name.MaxLength = 30
        Me.tbx_name.Name = "tbx_name"
        Me.tbx_name.Size = New System.Drawing.Size(218, 23)
        Me.tbx_name.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = global.[Resources].pcm4091.Label2
        '
        'cbx_inject
        '
        Me.cbx_inject.AutoSize = True
        Me.cbx_inject.Location = New System.Drawing.Point(93, 76)
        Me.cbx_inject.Name = "cbx_inject"
        Me.cbx_inject.Size = New System.Drawing.Size(50, 19)
        Me.cbx_inject.TabIndex = 1
        Me.cbx_inject.Text = global.[Resources].Resource1.CheckBoxInject
        Me.cbx_inject.UseVisualStyleBackColor = True
        '
        'gbx_next_date
        '
        Me.gbx_next_date.Controls.Add(Me.lbl_appoint_msg)
        Me.gbx_next_date.Controls.Add(Me.cbbx_interval)
        Me.gbx_next_date.Controls.Add(Me.rbtn_interval)
        Me.gbx_next_date.Controls.Add(Me.rbtn_appoint)
        Me.gbx_next_date.Controls.Add(Me.rbtn_recommed)
        Me.gbx_next_date.Controls.Add(Me.rbtn_select)
        Me.gbx_next_date.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_next_date.Location = New System.Drawing.Point(13, 112)
        Me.gbx_next_date.Name = "gbx_next_date"
        Me.gbx_next_date.Size = New System.Drawing.Size(420, 154)
        Me.gbx_next_date.TabIndex = 2
        Me.gbx_next_date.TabStop = False
        Me.gbx_next_date.Text = global.[Resources].pcm4091.gbx_next_date
        '
        'lbl_appoint_msg
        '
        Me.lbl_appoint_msg.AutoSize = True
        Me.lbl_appoint_msg.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.lbl_appoint_msg.Location = New System.Drawing.Point(134, 80)
        Me.lbl_appoint_msg.Name = "lbl_appoint_msg"
        Me.lbl_appoint_msg.Size = New System.Drawing.Size(164, 28)
        Me.lbl_appoint_msg.TabIndex = 2
        Me.lbl_appoint_msg.Text = global.[Resources].pcm4091.lbl_not_instinct
        Me.lbl_appoint_msg.Visible = False
        '
        'cbbx_interval
        '
        Me.cbbx_interval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_interval.Enabled = False
        Me.cbbx_interval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.cbbx_interval.FormattingEnabled = True
        Me.cbbx_interval.Items.AddRange(New Object() {global.[Resources].pcm4091.item1, global.[Resources].pcm4091.item2, global.[Resources].pcm4091.item3, global.[Resources].pcm4091.item4, global.[Resources].pcm4091.item5, global.[Resources].pcm4091.item6, global.[Resources].pcm4091.item7, global.[Resources].pcm4091.item8, global.[Resources].pcm4091.cbbx_interval8})
        Me.cbbx_interval.Location = New System.Drawing.Point(135, 114)
        Me.cbbx_interval.Name = "cbbx_interval"
        Me.cbbx_interval.Size = New System.Drawing.Size(101, 23)
        Me.cbbx_interval.TabIndex = 5
        '
        'rbtn_interval
        '
        Me.rbtn_interval.AutoSize = True
        Me.rbtn_interval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.rbtn_interval.Location = New System.Drawing.Point(19, 115)
        Me.rbtn_interval.Name = "rbtn_interval"
        Me.rbtn_interval.Size = New System.Drawing.Size(81, 19)
        Me.rbtn_interval.TabIndex = 4
        Me.rbtn_interval.Text = global.[Resources].pcm4091.rbtn_interval
        Me.rbtn_interval.UseVisualStyleBackColor = True
        '
        'rbtn_appoint
        '
        Me.rbtn_appoint.AutoSize = True
        Me.rbtn_appoint.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.rbtn_appoint.Location = New System.Drawing.Point(19, 84)
        Me.rbtn_appoint.Name = "rbtn_appoint"
        Me.rbtn_appoint.Size = New System.Drawing.Size(107, 19)
        Me.rbtn_appoint.TabIndex = 3
        Me.rbtn_appoint.Text = global.[Resources].pcm4091.rbtn_appoint
        Me.rbtn_appoint.UseVisualStyleBackColor = True
        '
        'rbtn_recommed
        '
        Me.rbtn_recommed.AutoSize = True
        Me.rbtn_recommed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.rbtn_recommed.Location = New System.Drawing.Point(19, 55)
        Me.rbtn_recommed.Name = "rbtn_recommed"
        Me.rbtn_recommed.Size = New System.Drawing.Size(107, 19)
        Me.rbtn_recommed.TabIndex = 2
        Me.rbtn_recommed.Text = global.[Resources].pcm4091.rbtn_recommed
        Me.rbtn_recommed.UseVisualStyleBackColor = True
        '
        'rbtn_select
        '
        Me.rbtn_select.AutoSize = True
        Me.rbtn_select.Checked = True
        Me.rbtn_select.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.rbtn_select.Location = New System.Drawing.Point(19, 26)
        Me.rbtn_select.Name = "rbtn_select"
        Me.rbtn_select.Size = New System.Drawing.Size(94, 19)
        Me.rbtn_select.TabIndex = 1
        Me.rbtn_select.TabStop = True
        Me.rbtn_select.Text = global.[Resources].pcm4091.rbtn_select
        Me.rbtn_select.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(13, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 135)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(11, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(402, 14)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = global.[Resources].pcm4091.Label8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = global.[Resources].pcm4091.Label9
        '
        'lbl_ryokin_price
        '
        Me.lbl_ryokin_price.AutoSize = True
        Me.lbl_ryokin_price.Location = New System.Drawing.Point(96, 76)
        Me.lbl_ryokin_price.Name = "lbl_ryokin_price"
        Me.lbl_ryokin_price.Size = New System.Drawing.Size(78, 15)
        Me.lbl_ryokin_price.TabIndex = 7
        Me.lbl_ryokin_price.Text = global.[Resources].pcm4091.lbl_ryokin_price
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = global.[Resources].pcm4091.Label7
        '
        'lbl_ryokin_name
        '
        Me.lbl_ryokin_name.AutoSize = True
        Me.lbl_ryokin_name.Location = New System.Drawing.Point(96, 50)
        Me.lbl_ryokin_name.Name = "lbl_ryokin_name"
        Me.lbl_ryokin_name.Size = New System.Drawing.Size(83, 15)
        Me.lbl_ryokin_name.TabIndex = 7
        Me.lbl_ryokin_name.Text = global.[Resources].pcm4091.lbl_ryokin_name
        '
        'tbx_ryokin_no
        '
        Me.tbx_ryokin_no.Location = New System.Drawing.Point(96, 19)
        Me.tbx_ryokin_no.MaxLength = 5
        Me.tbx_ryokin_no.Name = "tbx_ryokin_no"
        Me.tbx_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_ryokin_no.TabIndex = 0
        Me.tbx_ryokin_no.Text = "12345"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = global.[Resources].pcm4091.Label6
        '
        'DialogPvntFilariaAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(449, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbx_next_date)
        Me.Controls.Add(Me.cbx_inject)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_petkind)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = global.[Resources].pcm4091.DialogPvntFilariaAddEdit
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = global.[Resources].pcm4091.Title
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_next_date.ResumeLayout(False)
        Me.gbx_next_date.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_petkind As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbx_inject As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_next_date As System.Windows.Forms.GroupBox
    Friend WithEvents cbbx_interval As System.Windows.Forms.ComboBox
    Friend WithEvents rbtn_interval As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_appoint As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_recommed As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_select As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_appoint_msg As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_name As System.Windows.Forms.Label
    Friend WithEvents tbx_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
