<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntAntibodyEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntAntibodyEdit))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_abt_result = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbx_abt_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_abt_result_edit = New System.Windows.Forms.Button()
        Me.lbl_abt_name = New System.Windows.Forms.Label()
        Me.lbl_abt_result = New System.Windows.Forms.Label()
        Me.tbx_comment = New System.Windows.Forms.TextBox()
        Me.pnl_color = New System.Windows.Forms.Panel()
        Me.pnl_blue = New System.Windows.Forms.Panel()
        Me.pnl_yellow = New System.Windows.Forms.Panel()
        Me.pnl_red = New System.Windows.Forms.Panel()
        Me.rbtn_color_blue = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_yellow = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_red = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_none = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbx_low_val = New System.Windows.Forms.TextBox()
        Me.pnl_low = New System.Windows.Forms.Panel()
        Me.rbtn_orunder = New System.Windows.Forms.RadioButton()
        Me.rbtn_under = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnl_mid = New System.Windows.Forms.Panel()
        Me.tbx_mid_highlim_val = New System.Windows.Forms.TextBox()
        Me.tbx_mid_lowlim_val = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnl_high = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbx_hith_val = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_abt_result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_color.SuspendLayout()
        Me.pnl_low.SuspendLayout()
        Me.pnl_mid.SuspendLayout()
        Me.pnl_high.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 246)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(476, 48)
        Me.pnl_btns.TabIndex = 14
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(309, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 27)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(390, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 27)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_abt_result
        '
        Me.c1fg_abt_result.ColumnInfo = resources.GetString("c1fg_abt_result.ColumnInfo")
        Me.c1fg_abt_result.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_abt_result.Location = New System.Drawing.Point(309, 284)
        Me.c1fg_abt_result.Name = "c1fg_abt_result"
        Me.c1fg_abt_result.Rows.Count = 4
        Me.c1fg_abt_result.Rows.DefaultSize = 20
        Me.c1fg_abt_result.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_abt_result.Size = New System.Drawing.Size(303, 85)
        Me.c1fg_abt_result.TabIndex = 13
        Me.c1fg_abt_result.Visible = False
        '
        'tbx_abt_name
        '
        Me.tbx_abt_name.Location = New System.Drawing.Point(420, 284)
        Me.tbx_abt_name.Name = "tbx_abt_name"
        Me.tbx_abt_name.Size = New System.Drawing.Size(211, 23)
        Me.tbx_abt_name.TabIndex = 12
        Me.tbx_abt_name.Text = resources.GetString("tbx_abt_name.Text")
        Me.tbx_abt_name.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'btn_abt_result_edit
        '
        Me.btn_abt_result_edit.Location = New System.Drawing.Point(545, 333)
        Me.btn_abt_result_edit.Name = "btn_abt_result_edit"
        Me.btn_abt_result_edit.Size = New System.Drawing.Size(75, 25)
        Me.btn_abt_result_edit.TabIndex = 16
        Me.btn_abt_result_edit.Text = resources.GetString("btn_abt_result_edit.Text")
        Me.btn_abt_result_edit.UseVisualStyleBackColor = True
        Me.btn_abt_result_edit.Visible = False
        '
        'lbl_abt_name
        '
        Me.lbl_abt_name.AutoSize = True
        Me.lbl_abt_name.Location = New System.Drawing.Point(77, 19)
        Me.lbl_abt_name.Name = "lbl_abt_name"
        Me.lbl_abt_name.Size = New System.Drawing.Size(150, 15)
        Me.lbl_abt_name.TabIndex = 17
        Me.lbl_abt_name.Text = resources.GetString("lbl_abt_name.Text")
        '
        'lbl_abt_result
        '
        Me.lbl_abt_result.AutoSize = True
        Me.lbl_abt_result.Location = New System.Drawing.Point(77, 59)
        Me.lbl_abt_result.Name = "lbl_abt_result"
        Me.lbl_abt_result.Size = New System.Drawing.Size(19, 15)
        Me.lbl_abt_result.TabIndex = 18
        Me.lbl_abt_result.Text = resources.GetString("lbl_abt_result.Text")
        '
        'tbx_comment
        '
        Me.tbx_comment.Location = New System.Drawing.Point(77, 174)
        Me.tbx_comment.MaxLength = 150
        Me.tbx_comment.Multiline = True
        Me.tbx_comment.Name = "tbx_comment"
        Me.tbx_comment.Size = New System.Drawing.Size(380, 51)
        Me.tbx_comment.TabIndex = 20
        Me.tbx_comment.Text = resources.GetString("tbx_comment.Text")
        '
        'pnl_color
        '
        Me.pnl_color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_color.Controls.Add(Me.pnl_blue)
        Me.pnl_color.Controls.Add(Me.pnl_yellow)
        Me.pnl_color.Controls.Add(Me.pnl_red)
        Me.pnl_color.Controls.Add(Me.rbtn_color_blue)
        Me.pnl_color.Controls.Add(Me.rbtn_color_yellow)
        Me.pnl_color.Controls.Add(Me.rbtn_color_red)
        Me.pnl_color.Controls.Add(Me.rbtn_color_none)
        Me.pnl_color.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_color.Location = New System.Drawing.Point(77, 134)
        Me.pnl_color.Name = "pnl_color"
        Me.pnl_color.Size = New System.Drawing.Size(226, 25)
        Me.pnl_color.TabIndex = 19
        '
        'pnl_blue
        '
        Me.pnl_blue.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnl_blue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_blue.Location = New System.Drawing.Point(197, 3)
        Me.pnl_blue.Name = "pnl_blue"
        Me.pnl_blue.Size = New System.Drawing.Size(17, 17)
        Me.pnl_blue.TabIndex = 1
        '
        'pnl_yellow
        '
        Me.pnl_yellow.BackColor = System.Drawing.Color.Yellow
        Me.pnl_yellow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_yellow.Location = New System.Drawing.Point(140, 3)
        Me.pnl_yellow.Name = "pnl_yellow"
        Me.pnl_yellow.Size = New System.Drawing.Size(17, 17)
        Me.pnl_yellow.TabIndex = 1
        '
        'pnl_red
        '
        Me.pnl_red.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.pnl_red.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_red.Location = New System.Drawing.Point(83, 3)
        Me.pnl_red.Name = "pnl_red"
        Me.pnl_red.Size = New System.Drawing.Size(17, 17)
        Me.pnl_red.TabIndex = 1
        '
        'rbtn_color_blue
        '
        Me.rbtn_color_blue.AutoSize = True
        Me.rbtn_color_blue.Location = New System.Drawing.Point(179, 5)
        Me.rbtn_color_blue.Name = "rbtn_color_blue"
        Me.rbtn_color_blue.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_blue.TabIndex = 3
        Me.rbtn_color_blue.TabStop = True
        Me.rbtn_color_blue.UseVisualStyleBackColor = True
        '
        'rbtn_color_yellow
        '
        Me.rbtn_color_yellow.AutoSize = True
        Me.rbtn_color_yellow.Location = New System.Drawing.Point(122, 5)
        Me.rbtn_color_yellow.Name = "rbtn_color_yellow"
        Me.rbtn_color_yellow.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_yellow.TabIndex = 2
        Me.rbtn_color_yellow.TabStop = True
        Me.rbtn_color_yellow.UseVisualStyleBackColor = True
        '
        'rbtn_color_red
        '
        Me.rbtn_color_red.AutoSize = True
        Me.rbtn_color_red.Location = New System.Drawing.Point(65, 5)
        Me.rbtn_color_red.Name = "rbtn_color_red"
        Me.rbtn_color_red.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_red.TabIndex = 1
        Me.rbtn_color_red.TabStop = True
        Me.rbtn_color_red.UseVisualStyleBackColor = True
        '
        'rbtn_color_none
        '
        Me.rbtn_color_none.AutoSize = True
        Me.rbtn_color_none.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtn_color_none.Location = New System.Drawing.Point(6, 1)
        Me.rbtn_color_none.Name = "rbtn_color_none"
        Me.rbtn_color_none.Size = New System.Drawing.Size(52, 22)
        Me.rbtn_color_none.TabIndex = 0
        Me.rbtn_color_none.TabStop = True
        Me.rbtn_color_none.Text = resources.GetString("rbtn_color_none.Text")
        Me.rbtn_color_none.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 15)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'tbx_low_val
        '
        Me.tbx_low_val.Location = New System.Drawing.Point(0, 3)
        Me.tbx_low_val.MaxLength = 4
        Me.tbx_low_val.Name = "tbx_low_val"
        Me.tbx_low_val.Size = New System.Drawing.Size(34, 23)
        Me.tbx_low_val.TabIndex = 23
        Me.tbx_low_val.Text = resources.GetString("tbx_low_val.Text")
        Me.tbx_low_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnl_low
        '
        Me.pnl_low.Controls.Add(Me.rbtn_orunder)
        Me.pnl_low.Controls.Add(Me.rbtn_under)
        Me.pnl_low.Controls.Add(Me.tbx_low_val)
        Me.pnl_low.Controls.Add(Me.Label10)
        Me.pnl_low.Location = New System.Drawing.Point(77, 92)
        Me.pnl_low.Name = "pnl_low"
        Me.pnl_low.Size = New System.Drawing.Size(170, 29)
        Me.pnl_low.TabIndex = 24
        Me.pnl_low.Visible = False
        '
        'rbtn_orunder
        '
        Me.rbtn_orunder.AutoSize = True
        Me.rbtn_orunder.Location = New System.Drawing.Point(117, 5)
        Me.rbtn_orunder.Name = "rbtn_orunder"
        Me.rbtn_orunder.Size = New System.Drawing.Size(49, 19)
        Me.rbtn_orunder.TabIndex = 24
        Me.rbtn_orunder.TabStop = True
        Me.rbtn_orunder.Text = resources.GetString("rbtn_orunder.Text")
        Me.rbtn_orunder.UseVisualStyleBackColor = True
        '
        'rbtn_under
        '
        Me.rbtn_under.AutoSize = True
        Me.rbtn_under.Location = New System.Drawing.Point(65, 5)
        Me.rbtn_under.Name = "rbtn_under"
        Me.rbtn_under.Size = New System.Drawing.Size(49, 19)
        Me.rbtn_under.TabIndex = 24
        Me.rbtn_under.TabStop = True
        Me.rbtn_under.Text = resources.GetString("rbtn_under.Text")
        Me.rbtn_under.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 15)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'pnl_mid
        '
        Me.pnl_mid.Controls.Add(Me.tbx_mid_highlim_val)
        Me.pnl_mid.Controls.Add(Me.tbx_mid_lowlim_val)
        Me.pnl_mid.Controls.Add(Me.Label8)
        Me.pnl_mid.Controls.Add(Me.Label7)
        Me.pnl_mid.Controls.Add(Me.Label9)
        Me.pnl_mid.Location = New System.Drawing.Point(230, 92)
        Me.pnl_mid.Name = "pnl_mid"
        Me.pnl_mid.Size = New System.Drawing.Size(170, 29)
        Me.pnl_mid.TabIndex = 24
        Me.pnl_mid.Visible = False
        '
        'tbx_mid_highlim_val
        '
        Me.tbx_mid_highlim_val.Location = New System.Drawing.Point(80, 3)
        Me.tbx_mid_highlim_val.MaxLength = 4
        Me.tbx_mid_highlim_val.Name = "tbx_mid_highlim_val"
        Me.tbx_mid_highlim_val.Size = New System.Drawing.Size(37, 23)
        Me.tbx_mid_highlim_val.TabIndex = 24
        Me.tbx_mid_highlim_val.Text = resources.GetString("tbx_mid_highlim_val.Text")
        Me.tbx_mid_highlim_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_mid_lowlim_val
        '
        Me.tbx_mid_lowlim_val.Location = New System.Drawing.Point(0, 3)
        Me.tbx_mid_lowlim_val.MaxLength = 4
        Me.tbx_mid_lowlim_val.Name = "tbx_mid_lowlim_val"
        Me.tbx_mid_lowlim_val.Size = New System.Drawing.Size(34, 23)
        Me.tbx_mid_lowlim_val.TabIndex = 23
        Me.tbx_mid_lowlim_val.Text = resources.GetString("tbx_mid_lowlim_val.Text")
        Me.tbx_mid_lowlim_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(34, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 15)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(55, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 15)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(117, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'pnl_high
        '
        Me.pnl_high.Controls.Add(Me.Label11)
        Me.pnl_high.Controls.Add(Me.tbx_hith_val)
        Me.pnl_high.Controls.Add(Me.Label12)
        Me.pnl_high.Location = New System.Drawing.Point(380, 92)
        Me.pnl_high.Name = "pnl_high"
        Me.pnl_high.Size = New System.Drawing.Size(170, 29)
        Me.pnl_high.TabIndex = 24
        Me.pnl_high.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 15)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'tbx_hith_val
        '
        Me.tbx_hith_val.Location = New System.Drawing.Point(0, 3)
        Me.tbx_hith_val.MaxLength = 4
        Me.tbx_hith_val.Name = "tbx_hith_val"
        Me.tbx_hith_val.Size = New System.Drawing.Size(34, 23)
        Me.tbx_hith_val.TabIndex = 23
        Me.tbx_hith_val.Text = resources.GetString("tbx_hith_val.Text")
        Me.tbx_hith_val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 15)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'DialogPvntAntibodyEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(476, 294)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_high)
        Me.Controls.Add(Me.pnl_mid)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.tbx_abt_name)
        Me.Controls.Add(Me.pnl_low)
        Me.Controls.Add(Me.tbx_comment)
        Me.Controls.Add(Me.pnl_color)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_abt_result)
        Me.Controls.Add(Me.lbl_abt_name)
        Me.Controls.Add(Me.btn_abt_result_edit)
        Me.Controls.Add(Me.c1fg_abt_result)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntAntibodyEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_abt_result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_color.ResumeLayout(False)
        Me.pnl_color.PerformLayout()
        Me.pnl_low.ResumeLayout(False)
        Me.pnl_low.PerformLayout()
        Me.pnl_mid.ResumeLayout(False)
        Me.pnl_mid.PerformLayout()
        Me.pnl_high.ResumeLayout(False)
        Me.pnl_high.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_abt_result As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbx_abt_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_abt_result_edit As System.Windows.Forms.Button
    Friend WithEvents lbl_abt_name As System.Windows.Forms.Label
    Friend WithEvents lbl_abt_result As System.Windows.Forms.Label
    Friend WithEvents tbx_comment As System.Windows.Forms.TextBox
    Friend WithEvents pnl_color As System.Windows.Forms.Panel
    Friend WithEvents pnl_blue As System.Windows.Forms.Panel
    Friend WithEvents pnl_yellow As System.Windows.Forms.Panel
    Friend WithEvents pnl_red As System.Windows.Forms.Panel
    Friend WithEvents rbtn_color_blue As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_yellow As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_red As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_none As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbx_low_val As System.Windows.Forms.TextBox
    Friend WithEvents pnl_low As System.Windows.Forms.Panel
    Friend WithEvents rbtn_orunder As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_under As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_mid As System.Windows.Forms.Panel
    Friend WithEvents tbx_mid_highlim_val As System.Windows.Forms.TextBox
    Friend WithEvents tbx_mid_lowlim_val As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnl_high As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbx_hith_val As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
