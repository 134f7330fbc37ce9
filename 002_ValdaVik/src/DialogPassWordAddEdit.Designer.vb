<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPassWordAddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_set = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.lbl_title = New System.Windows.Forms.Label()
        Me.gbx_pw_set = New System.Windows.Forms.GroupBox()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.tbx_pw_again = New System.Windows.Forms.TextBox()
        Me.tbx_pw = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnl_new = New System.Windows.Forms.Panel()
        Me.pnl_input = New System.Windows.Forms.Panel()
        Me.gbx_pw_admin_cirti = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_input = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_pw_set.SuspendLayout()
        Me.pnl_new.SuspendLayout()
        Me.pnl_input.SuspendLayout()
        Me.gbx_pw_admin_cirti.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_set)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 166)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(640, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(443, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "ＯＫ"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_set
        '
        Me.btn_set.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_set.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_set.Location = New System.Drawing.Point(443, 11)
        Me.btn_set.Name = "btn_set"
        Me.btn_set.Size = New System.Drawing.Size(90, 28)
        Me.btn_set.TabIndex = 0
        Me.btn_set.Text = "設  定"
        Me.btn_set.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(539, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'lbl_title
        '
        Me.lbl_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_title.BackColor = System.Drawing.Color.Blue
        Me.lbl_title.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_title.Location = New System.Drawing.Point(0, 0)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(640, 22)
        Me.lbl_title.TabIndex = 0
        Me.lbl_title.Text = "パスワード設定"
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbx_pw_set
        '
        Me.gbx_pw_set.Controls.Add(Me.lbl_msg)
        Me.gbx_pw_set.Controls.Add(Me.tbx_pw_again)
        Me.gbx_pw_set.Controls.Add(Me.tbx_pw)
        Me.gbx_pw_set.Controls.Add(Me.Label3)
        Me.gbx_pw_set.Controls.Add(Me.Label5)
        Me.gbx_pw_set.Controls.Add(Me.Label4)
        Me.gbx_pw_set.Location = New System.Drawing.Point(15, 9)
        Me.gbx_pw_set.Name = "gbx_pw_set"
        Me.gbx_pw_set.Size = New System.Drawing.Size(290, 120)
        Me.gbx_pw_set.TabIndex = 0
        Me.gbx_pw_set.TabStop = False
        Me.gbx_pw_set.Text = "パスワード設定"
        '
        'lbl_msg
        '
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.Location = New System.Drawing.Point(14, 22)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(204, 15)
        Me.lbl_msg.TabIndex = 0
        Me.lbl_msg.Text = "※英数字  ４～１２文字で入力"
        '
        'tbx_pw_again
        '
        Me.tbx_pw_again.Location = New System.Drawing.Point(164, 87)
        Me.tbx_pw_again.MaxLength = 12
        Me.tbx_pw_again.Name = "tbx_pw_again"
        Me.tbx_pw_again.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbx_pw_again.Size = New System.Drawing.Size(96, 23)
        Me.tbx_pw_again.TabIndex = 1
        '
        'tbx_pw
        '
        Me.tbx_pw.Location = New System.Drawing.Point(164, 59)
        Me.tbx_pw.MaxLength = 12
        Me.tbx_pw.Name = "tbx_pw"
        Me.tbx_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbx_pw.Size = New System.Drawing.Size(96, 23)
        Me.tbx_pw.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "変更するパスワードを入力して下さい。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "パスワードの再入力してください"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "新パスワードを入力："
        '
        'pnl_new
        '
        Me.pnl_new.Controls.Add(Me.gbx_pw_set)
        Me.pnl_new.Location = New System.Drawing.Point(0, 22)
        Me.pnl_new.Name = "pnl_new"
        Me.pnl_new.Size = New System.Drawing.Size(320, 144)
        Me.pnl_new.TabIndex = 0
        '
        'pnl_input
        '
        Me.pnl_input.Controls.Add(Me.gbx_pw_admin_cirti)
        Me.pnl_input.Location = New System.Drawing.Point(320, 22)
        Me.pnl_input.Name = "pnl_input"
        Me.pnl_input.Size = New System.Drawing.Size(320, 114)
        Me.pnl_input.TabIndex = 0
        '
        'gbx_pw_admin_cirti
        '
        Me.gbx_pw_admin_cirti.Controls.Add(Me.Label1)
        Me.gbx_pw_admin_cirti.Controls.Add(Me.tbx_input)
        Me.gbx_pw_admin_cirti.Controls.Add(Me.Label6)
        Me.gbx_pw_admin_cirti.Controls.Add(Me.Label8)
        Me.gbx_pw_admin_cirti.Location = New System.Drawing.Point(15, 9)
        Me.gbx_pw_admin_cirti.Name = "gbx_pw_admin_cirti"
        Me.gbx_pw_admin_cirti.Size = New System.Drawing.Size(282, 92)
        Me.gbx_pw_admin_cirti.TabIndex = 0
        Me.gbx_pw_admin_cirti.TabStop = False
        Me.gbx_pw_admin_cirti.Text = "管理者パスワード確認"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "※英数字  ４～１２文字で入力"
        '
        'tbx_input
        '
        Me.tbx_input.Location = New System.Drawing.Point(164, 59)
        Me.tbx_input.MaxLength = 12
        Me.tbx_input.Name = "tbx_input"
        Me.tbx_input.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbx_input.Size = New System.Drawing.Size(96, 23)
        Me.tbx_input.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "変更するパスワードを入力して下さい。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "旧パスワードを入力："
        '
        'DialogPassWordAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_input)
        Me.Controls.Add(Me.lbl_title)
        Me.Controls.Add(Me.pnl_new)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPassWordAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "パスワード設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_pw_set.ResumeLayout(False)
        Me.gbx_pw_set.PerformLayout()
        Me.pnl_new.ResumeLayout(False)
        Me.pnl_input.ResumeLayout(False)
        Me.gbx_pw_admin_cirti.ResumeLayout(False)
        Me.gbx_pw_admin_cirti.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_set As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_title As System.Windows.Forms.Label
    Friend WithEvents gbx_pw_set As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_pw_again As System.Windows.Forms.TextBox
    Friend WithEvents tbx_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
    Friend WithEvents pnl_new As System.Windows.Forms.Panel
    Friend WithEvents pnl_input As System.Windows.Forms.Panel
    Friend WithEvents gbx_pw_admin_cirti As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_input As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_ok As System.Windows.Forms.Button
End Class
