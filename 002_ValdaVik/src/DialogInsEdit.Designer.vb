<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogInsEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_ins_info = New System.Windows.Forms.Label()
        Me.pnl_is_use = New System.Windows.Forms.Panel()
        Me.rbtn_notuse_ins = New System.Windows.Forms.RadioButton()
        Me.rbtn_use_ins = New System.Windows.Forms.RadioButton()
        Me.lbl_ins_corp = New System.Windows.Forms.Label()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.pnl_ins_data = New System.Windows.Forms.Panel()
        Me.gbx_ins = New System.Windows.Forms.GroupBox()
        Me.pnl_email = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_email_addr = New System.Windows.Forms.TextBox()
        Me.pnl_is_use_web = New System.Windows.Forms.Panel()
        Me.lbl_web_info = New System.Windows.Forms.Label()
        Me.pnl_web = New System.Windows.Forms.Panel()
        Me.btn_test_web = New System.Windows.Forms.Button()
        Me.tbx_url = New System.Windows.Forms.TextBox()
        Me.cbx_is_use_web = New System.Windows.Forms.CheckBox()
        Me.tbx_clinic_attending = New System.Windows.Forms.TextBox()
        Me.tbx_clinic_code = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gbx_email = New System.Windows.Forms.GroupBox()
        Me.cbx_sig = New System.Windows.Forms.CheckBox()
        Me.tbx_email_body = New System.Windows.Forms.TextBox()
        Me.tbx_email_subject = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.pnl_is_use.SuspendLayout()
        Me.pnl_btns.SuspendLayout()
        Me.pnl_ins_data.SuspendLayout()
        Me.gbx_ins.SuspendLayout()
        Me.pnl_email.SuspendLayout()
        Me.pnl_is_use_web.SuspendLayout()
        Me.pnl_web.SuspendLayout()
        Me.gbx_email.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lbl_ins_info)
        Me.Panel1.Controls.Add(Me.pnl_is_use)
        Me.Panel1.Controls.Add(Me.lbl_ins_corp)
        Me.Panel1.Location = New System.Drawing.Point(13, 14)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 21)
        Me.Panel1.TabIndex = 0
        '
        'lbl_ins_info
        '
        Me.lbl_ins_info.AutoSize = True
        Me.lbl_ins_info.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_ins_info.Location = New System.Drawing.Point(292, 3)
        Me.lbl_ins_info.Name = "lbl_ins_info"
        Me.lbl_ins_info.Size = New System.Drawing.Size(297, 15)
        Me.lbl_ins_info.TabIndex = 4
        Me.lbl_ins_info.Text = "保険を使用する場合は以下を入力してください。"
        Me.lbl_ins_info.Visible = False
        '
        'pnl_is_use
        '
        Me.pnl_is_use.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_is_use.Controls.Add(Me.rbtn_notuse_ins)
        Me.pnl_is_use.Controls.Add(Me.rbtn_use_ins)
        Me.pnl_is_use.Location = New System.Drawing.Point(130, 0)
        Me.pnl_is_use.Name = "pnl_is_use"
        Me.pnl_is_use.Size = New System.Drawing.Size(156, 21)
        Me.pnl_is_use.TabIndex = 42
        '
        'rbtn_notuse_ins
        '
        Me.rbtn_notuse_ins.AutoSize = True
        Me.rbtn_notuse_ins.Location = New System.Drawing.Point(73, 0)
        Me.rbtn_notuse_ins.Name = "rbtn_notuse_ins"
        Me.rbtn_notuse_ins.Size = New System.Drawing.Size(78, 19)
        Me.rbtn_notuse_ins.TabIndex = 1
        Me.rbtn_notuse_ins.TabStop = True
        Me.rbtn_notuse_ins.Text = "使用しない"
        Me.rbtn_notuse_ins.UseVisualStyleBackColor = True
        '
        'rbtn_use_ins
        '
        Me.rbtn_use_ins.AutoSize = True
        Me.rbtn_use_ins.Location = New System.Drawing.Point(4, 0)
        Me.rbtn_use_ins.Name = "rbtn_use_ins"
        Me.rbtn_use_ins.Size = New System.Drawing.Size(68, 19)
        Me.rbtn_use_ins.TabIndex = 0
        Me.rbtn_use_ins.TabStop = True
        Me.rbtn_use_ins.Text = "使用する"
        Me.rbtn_use_ins.UseVisualStyleBackColor = True
        '
        'lbl_ins_corp
        '
        Me.lbl_ins_corp.AutoSize = True
        Me.lbl_ins_corp.Location = New System.Drawing.Point(0, 3)
        Me.lbl_ins_corp.Name = "lbl_ins_corp"
        Me.lbl_ins_corp.Size = New System.Drawing.Size(131, 15)
        Me.lbl_ins_corp.TabIndex = 43
        Me.lbl_ins_corp.Text = "日新火災"
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 512)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(674, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(476, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "確定"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(573, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'pnl_ins_data
        '
        Me.pnl_ins_data.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_ins_data.Controls.Add(Me.gbx_ins)
        Me.pnl_ins_data.Controls.Add(Me.gbx_email)
        Me.pnl_ins_data.Location = New System.Drawing.Point(13, 35)
        Me.pnl_ins_data.Name = "pnl_ins_data"
        Me.pnl_ins_data.Size = New System.Drawing.Size(650, 476)
        Me.pnl_ins_data.TabIndex = 1
        '
        'gbx_ins
        '
        Me.gbx_ins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_ins.Controls.Add(Me.pnl_email)
        Me.gbx_ins.Controls.Add(Me.pnl_is_use_web)
        Me.gbx_ins.Controls.Add(Me.tbx_clinic_attending)
        Me.gbx_ins.Controls.Add(Me.tbx_clinic_code)
        Me.gbx_ins.Controls.Add(Me.Label3)
        Me.gbx_ins.Controls.Add(Me.Label2)
        Me.gbx_ins.Controls.Add(Me.Label4)
        Me.gbx_ins.Location = New System.Drawing.Point(6, 3)
        Me.gbx_ins.Name = "gbx_ins"
        Me.gbx_ins.Size = New System.Drawing.Size(638, 180)
        Me.gbx_ins.TabIndex = 0
        Me.gbx_ins.TabStop = False
        '
        'pnl_email
        '
        Me.pnl_email.Controls.Add(Me.Label1)
        Me.pnl_email.Controls.Add(Me.tbx_email_addr)
        Me.pnl_email.Location = New System.Drawing.Point(1, 147)
        Me.pnl_email.Name = "pnl_email"
        Me.pnl_email.Size = New System.Drawing.Size(632, 25)
        Me.pnl_email.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "宛先"
        '
        'tbx_email_addr
        '
        Me.tbx_email_addr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbx_email_addr.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_email_addr.Location = New System.Drawing.Point(83, 1)
        Me.tbx_email_addr.MaxLength = 100
        Me.tbx_email_addr.Name = "tbx_email_addr"
        Me.tbx_email_addr.Size = New System.Drawing.Size(430, 23)
        Me.tbx_email_addr.TabIndex = 3
        '
        'pnl_is_use_web
        '
        Me.pnl_is_use_web.Controls.Add(Me.lbl_web_info)
        Me.pnl_is_use_web.Controls.Add(Me.pnl_web)
        Me.pnl_is_use_web.Controls.Add(Me.cbx_is_use_web)
        Me.pnl_is_use_web.Location = New System.Drawing.Point(1, 77)
        Me.pnl_is_use_web.Name = "pnl_is_use_web"
        Me.pnl_is_use_web.Size = New System.Drawing.Size(632, 70)
        Me.pnl_is_use_web.TabIndex = 2
        '
        'lbl_web_info
        '
        Me.lbl_web_info.AutoSize = True
        Me.lbl_web_info.ForeColor = System.Drawing.Color.Tomato
        Me.lbl_web_info.Location = New System.Drawing.Point(83, 51)
        Me.lbl_web_info.Name = "lbl_web_info"
        Me.lbl_web_info.Size = New System.Drawing.Size(485, 15)
        Me.lbl_web_info.TabIndex = 4
        Me.lbl_web_info.Text = "日新火災のサイト（http://anshin.nisshinfire.biglobe.ne.jp/security/log_sub.php?m_no=861000）に登録しているURLを登録してください。"
        '
        'pnl_web
        '
        Me.pnl_web.Controls.Add(Me.btn_test_web)
        Me.pnl_web.Controls.Add(Me.tbx_url)
        Me.pnl_web.Enabled = False
        Me.pnl_web.Location = New System.Drawing.Point(83, 24)
        Me.pnl_web.Name = "pnl_web"
        Me.pnl_web.Size = New System.Drawing.Size(540, 25)
        Me.pnl_web.TabIndex = 1
        '
        'btn_test_web
        '
        Me.btn_test_web.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_test_web.AutoSize = True
        Me.btn_test_web.Location = New System.Drawing.Point(457, 0)
        Me.btn_test_web.Name = "btn_test_web"
        Me.btn_test_web.Size = New System.Drawing.Size(68, 25)
        Me.btn_test_web.TabIndex = 1
        Me.btn_test_web.Text = "テスト"
        Me.btn_test_web.UseVisualStyleBackColor = True
        '
        'tbx_url
        '
        Me.tbx_url.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbx_url.Location = New System.Drawing.Point(0, 1)
        Me.tbx_url.Name = "tbx_url"
        Me.tbx_url.Size = New System.Drawing.Size(450, 23)
        Me.tbx_url.TabIndex = 0
        '
        'cbx_is_use_web
        '
        Me.cbx_is_use_web.AutoSize = True
        Me.cbx_is_use_web.Location = New System.Drawing.Point(83, 4)
        Me.cbx_is_use_web.Name = "cbx_is_use_web"
        Me.cbx_is_use_web.Size = New System.Drawing.Size(190, 19)
        Me.cbx_is_use_web.TabIndex = 0
        Me.cbx_is_use_web.Text = "Webを使用する"
        Me.cbx_is_use_web.UseVisualStyleBackColor = True
        '
        'tbx_clinic_attending
        '
        Me.tbx_clinic_attending.Location = New System.Drawing.Point(83, 47)
        Me.tbx_clinic_attending.MaxLength = 15
        Me.tbx_clinic_attending.Name = "tbx_clinic_attending"
        Me.tbx_clinic_attending.Size = New System.Drawing.Size(264, 23)
        Me.tbx_clinic_attending.TabIndex = 1
        '
        'tbx_clinic_code
        '
        Me.tbx_clinic_code.Location = New System.Drawing.Point(83, 17)
        Me.tbx_clinic_code.MaxLength = 10
        Me.tbx_clinic_code.Name = "tbx_clinic_code"
        Me.tbx_clinic_code.Size = New System.Drawing.Size(100, 23)
        Me.tbx_clinic_code.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "当番Dr"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "病院ID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(178, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "(半角数字)"
        '
        'gbx_email
        '
        Me.gbx_email.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_email.Controls.Add(Me.cbx_sig)
        Me.gbx_email.Controls.Add(Me.tbx_email_body)
        Me.gbx_email.Controls.Add(Me.tbx_email_subject)
        Me.gbx_email.Controls.Add(Me.Label6)
        Me.gbx_email.Controls.Add(Me.Label5)
        Me.gbx_email.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_email.Location = New System.Drawing.Point(6, 198)
        Me.gbx_email.Name = "gbx_email"
        Me.gbx_email.Size = New System.Drawing.Size(638, 265)
        Me.gbx_email.TabIndex = 1
        Me.gbx_email.TabStop = False
        Me.gbx_email.Text = "メール"
        '
        'cbx_sig
        '
        Me.cbx_sig.AutoSize = True
        Me.cbx_sig.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_sig.Location = New System.Drawing.Point(84, 239)
        Me.cbx_sig.Name = "cbx_sig"
        Me.cbx_sig.Size = New System.Drawing.Size(219, 19)
        Me.cbx_sig.TabIndex = 2
        Me.cbx_sig.Text = "署名を付ける"
        Me.cbx_sig.UseVisualStyleBackColor = True
        '
        'tbx_email_body
        '
        Me.tbx_email_body.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_email_body.Location = New System.Drawing.Point(83, 59)
        Me.tbx_email_body.MaxLength = 1000
        Me.tbx_email_body.Multiline = True
        Me.tbx_email_body.Name = "tbx_email_body"
        Me.tbx_email_body.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_email_body.Size = New System.Drawing.Size(510, 172)
        Me.tbx_email_body.TabIndex = 1
        '
        'tbx_email_subject
        '
        Me.tbx_email_subject.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_email_subject.Location = New System.Drawing.Point(83, 29)
        Me.tbx_email_subject.MaxLength = 100
        Me.tbx_email_subject.Name = "tbx_email_subject"
        Me.tbx_email_subject.Size = New System.Drawing.Size(430, 23)
        Me.tbx_email_subject.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "本文"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "件名"
        '
        'DialogInsEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(674, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl_ins_data)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogInsEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "編集"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnl_is_use.ResumeLayout(False)
        Me.pnl_is_use.PerformLayout()
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_ins_data.ResumeLayout(False)
        Me.gbx_ins.ResumeLayout(False)
        Me.gbx_ins.PerformLayout()
        Me.pnl_email.ResumeLayout(False)
        Me.pnl_email.PerformLayout()
        Me.pnl_is_use_web.ResumeLayout(False)
        Me.pnl_is_use_web.PerformLayout()
        Me.pnl_web.ResumeLayout(False)
        Me.pnl_web.PerformLayout()
        Me.gbx_email.ResumeLayout(False)
        Me.gbx_email.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ins_corp As System.Windows.Forms.Label
    Friend WithEvents pnl_is_use As System.Windows.Forms.Panel
    Friend WithEvents rbtn_notuse_ins As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_use_ins As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_ins_info As System.Windows.Forms.Label
    Friend WithEvents pnl_ins_data As System.Windows.Forms.Panel
    Friend WithEvents tbx_clinic_attending As System.Windows.Forms.TextBox
    Friend WithEvents tbx_clinic_code As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbx_is_use_web As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_url As System.Windows.Forms.TextBox
    Friend WithEvents btn_test_web As System.Windows.Forms.Button
    Friend WithEvents lbl_web_info As System.Windows.Forms.Label
    Friend WithEvents gbx_ins As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_email_addr As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbx_email As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_email_body As System.Windows.Forms.TextBox
    Friend WithEvents tbx_email_subject As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnl_web As System.Windows.Forms.Panel
    Friend WithEvents pnl_is_use_web As System.Windows.Forms.Panel
    Friend WithEvents cbx_sig As System.Windows.Forms.CheckBox
    Friend WithEvents pnl_email As System.Windows.Forms.Panel
End Class
