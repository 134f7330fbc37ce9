<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogGeneralPwSetting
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
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl_pw_state_staff = New System.Windows.Forms.Label()
        Me.btn_pw_staff = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl_pw_state_admin = New System.Windows.Forms.Label()
        Me.btn_pw_admin = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_lock_state1 = New System.Windows.Forms.Label()
        Me.lbl_lock_state2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_lock_state3 = New System.Windows.Forms.Label()
        Me.lbl_lock_state4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_lock_menu = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 218)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(364, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(167, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(263, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 170)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "パスワード"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl_pw_state_staff)
        Me.GroupBox4.Controls.Add(Me.btn_pw_staff)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 105)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(280, 50)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'lbl_pw_state_staff
        '
        Me.lbl_pw_state_staff.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_pw_state_staff.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lbl_pw_state_staff.Location = New System.Drawing.Point(138, 21)
        Me.lbl_pw_state_staff.Name = "lbl_pw_state_staff"
        Me.lbl_pw_state_staff.Size = New System.Drawing.Size(62, 15)
        Me.lbl_pw_state_staff.TabIndex = 3
        Me.lbl_pw_state_staff.Text = "未設定"
        '
        'btn_pw_staff
        '
        Me.btn_pw_staff.AutoSize = True
        Me.btn_pw_staff.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pw_staff.Location = New System.Drawing.Point(200, 16)
        Me.btn_pw_staff.Name = "btn_pw_staff"
        Me.btn_pw_staff.Size = New System.Drawing.Size(65, 25)
        Me.btn_pw_staff.TabIndex = 2
        Me.btn_pw_staff.Text = "新規"
        Me.btn_pw_staff.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(118, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "："
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "登録処理担当者"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl_pw_state_admin)
        Me.GroupBox3.Controls.Add(Me.btn_pw_admin)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 55)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(280, 50)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'lbl_pw_state_admin
        '
        Me.lbl_pw_state_admin.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_pw_state_admin.ForeColor = System.Drawing.Color.Blue
        Me.lbl_pw_state_admin.Location = New System.Drawing.Point(139, 21)
        Me.lbl_pw_state_admin.Name = "lbl_pw_state_admin"
        Me.lbl_pw_state_admin.Size = New System.Drawing.Size(62, 15)
        Me.lbl_pw_state_admin.TabIndex = 3
        Me.lbl_pw_state_admin.Text = "未設定"
        '
        'btn_pw_admin
        '
        Me.btn_pw_admin.AutoSize = True
        Me.btn_pw_admin.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pw_admin.Location = New System.Drawing.Point(201, 16)
        Me.btn_pw_admin.Name = "btn_pw_admin"
        Me.btn_pw_admin.Size = New System.Drawing.Size(65, 25)
        Me.btn_pw_admin.TabIndex = 2
        Me.btn_pw_admin.Text = "新規"
        Me.btn_pw_admin.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(119, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "："
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ﾏｽﾀ登録者"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "システム管理ソフトへログインする際に入力するパスワードを設定する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コーナーです。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(210, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "システムアクセス"
        '
        'lbl_lock_state1
        '
        Me.lbl_lock_state1.AutoSize = True
        Me.lbl_lock_state1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_lock_state1.Location = New System.Drawing.Point(210, 45)
        Me.lbl_lock_state1.Name = "lbl_lock_state1"
        Me.lbl_lock_state1.Size = New System.Drawing.Size(64, 15)
        Me.lbl_lock_state1.TabIndex = 1
        Me.lbl_lock_state1.Text = "禁止中"
        '
        'lbl_lock_state2
        '
        Me.lbl_lock_state2.AutoSize = True
        Me.lbl_lock_state2.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_lock_state2.Location = New System.Drawing.Point(210, 68)
        Me.lbl_lock_state2.Name = "lbl_lock_state2"
        Me.lbl_lock_state2.Size = New System.Drawing.Size(107, 15)
        Me.lbl_lock_state2.TabIndex = 1
        Me.lbl_lock_state2.Text = "管理者のみ可能"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "管理者メニューへのアクセス"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(182, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "通常メニューへのアクセス"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "特殊処理メニューへのアクセス"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ログオン時ロック設定"
        '
        'lbl_lock_state3
        '
        Me.lbl_lock_state3.AutoSize = True
        Me.lbl_lock_state3.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_lock_state3.Location = New System.Drawing.Point(210, 91)
        Me.lbl_lock_state3.Name = "lbl_lock_state3"
        Me.lbl_lock_state3.Size = New System.Drawing.Size(64, 15)
        Me.lbl_lock_state3.TabIndex = 1
        Me.lbl_lock_state3.Text = "禁止中"
        '
        'lbl_lock_state4
        '
        Me.lbl_lock_state4.AutoSize = True
        Me.lbl_lock_state4.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_lock_state4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lbl_lock_state4.Location = New System.Drawing.Point(210, 114)
        Me.lbl_lock_state4.Name = "lbl_lock_state4"
        Me.lbl_lock_state4.Size = New System.Drawing.Size(27, 15)
        Me.lbl_lock_state4.TabIndex = 1
        Me.lbl_lock_state4.Text = "OFF"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_lock_menu)
        Me.GroupBox2.Controls.Add(Me.lbl_lock_state3)
        Me.GroupBox2.Controls.Add(Me.lbl_lock_state4)
        Me.GroupBox2.Controls.Add(Me.lbl_lock_state2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lbl_lock_state1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(17, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 180)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "アクセス規制状態"
        Me.GroupBox2.Visible = False
        '
        'btn_lock_menu
        '
        Me.btn_lock_menu.AutoSize = True
        Me.btn_lock_menu.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_lock_menu.Location = New System.Drawing.Point(230, 145)
        Me.btn_lock_menu.Name = "btn_lock_menu"
        Me.btn_lock_menu.Size = New System.Drawing.Size(170, 25)
        Me.btn_lock_menu.TabIndex = 2
        Me.btn_lock_menu.Text = "アクセス規制メニュー"
        Me.btn_lock_menu.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Tomato
        Me.Label5.Location = New System.Drawing.Point(18, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "規制機能については安定動作のためONとなっています。"
        '
        'DialogGeneralPwSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(364, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogGeneralPwSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "パスワード"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_pw_state_admin As System.Windows.Forms.Label
    Friend WithEvents btn_pw_staff As System.Windows.Forms.Button
    Friend WithEvents btn_pw_admin As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_lock_state1 As System.Windows.Forms.Label
    Friend WithEvents lbl_lock_state2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_lock_state3 As System.Windows.Forms.Label
    Friend WithEvents lbl_lock_state4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_pw_state_staff As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn_lock_menu As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
