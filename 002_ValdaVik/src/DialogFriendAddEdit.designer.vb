<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogFriendAddEdit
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.tbx_addr = New System.Windows.Forms.TextBox()
        Me.tbx_tel1 = New System.Windows.Forms.TextBox()
        Me.tbx_tel2 = New System.Windows.Forms.TextBox()
        Me.tbx_memo = New System.Windows.Forms.TextBox()
        Me.cbbx_friend_type = New System.Windows.Forms.ComboBox()
        Me.cbbx_tel2_type = New System.Windows.Forms.ComboBox()
        Me.cbbx_tel1_type = New System.Windows.Forms.ComboBox()
        Me.lbl_tel1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Controls.Add(Me.btn_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 212)
        Me.Panel1.Name = Global.W.ap.bcy
        Me.Panel1.Size = New System.Drawing.Size(474, 50)
        Me.Panel1.TabIndex = 8
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_cancel.Location = New System.Drawing.Point(373, 10)
        Me.btn_cancel.Name = Global.W.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.W.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(276, 10)
        Me.btn_ok.Name = Global.W.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.W.ap.bdm
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = Global.W.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = Global.W.ap.bpl
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 52)
        Me.Label2.Name = Global.W.ap.bee
        Me.Label2.Size = New System.Drawing.Size(31, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = Global.W.ap.kco
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 82)
        Me.Label3.Name = Global.W.ap.bec
        Me.Label3.Size = New System.Drawing.Size(38, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = Global.W.ap.kcp
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 112)
        Me.Label4.Name = Global.W.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(38, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = Global.W.ap.kcq
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 142)
        Me.Label5.Name = Global.W.ap.bka
        Me.Label5.Size = New System.Drawing.Size(24, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = Global.W.ap.kcr
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 172)
        Me.Label6.Name = Global.W.ap.bjr
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = Global.W.ap.bps
        '
        'tbx_name
        '
        Me.tbx_name.Location = New System.Drawing.Point(71, 18)
        Me.tbx_name.MaxLength = 30
        Me.tbx_name.Name = Global.W.ap.beg
        Me.tbx_name.Size = New System.Drawing.Size(220, 23)
        Me.tbx_name.TabIndex = 0
        '
        'tbx_addr
        '
        Me.tbx_addr.Location = New System.Drawing.Point(71, 48)
        Me.tbx_addr.MaxLength = 60
        Me.tbx_addr.Name = Global.W.ap.kcs
        Me.tbx_addr.Size = New System.Drawing.Size(360, 23)
        Me.tbx_addr.TabIndex = 1
        '
        'tbx_tel1
        '
        Me.tbx_tel1.Location = New System.Drawing.Point(71, 78)
        Me.tbx_tel1.MaxLength = 13
        Me.tbx_tel1.Name = Global.W.ap.kct
        Me.tbx_tel1.Size = New System.Drawing.Size(100, 23)
        Me.tbx_tel1.TabIndex = 2
        '
        'tbx_tel2
        '
        Me.tbx_tel2.Location = New System.Drawing.Point(71, 108)
        Me.tbx_tel2.MaxLength = 13
        Me.tbx_tel2.Name = Global.W.ap.kcu
        Me.tbx_tel2.Size = New System.Drawing.Size(100, 23)
        Me.tbx_tel2.TabIndex = 4
        '
        'tbx_memo
        '
        Me.tbx_memo.Location = New System.Drawing.Point(71, 138)
        Me.tbx_memo.MaxLength = 60
        Me.tbx_memo.Name = Global.W.ap.kcv
        Me.tbx_memo.Size = New System.Drawing.Size(360, 23)
        Me.tbx_memo.TabIndex = 6
        '
        'cbbx_friend_type
        '
        Me.cbbx_friend_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_friend_type.FormattingEnabled = True
        Me.cbbx_friend_type.Items.AddRange(New Object() {"", Global.W.ap.hxs, Global.W.ap.hxu, Global.W.ap.hxt, Global.W.ap.hxv})
        Me.cbbx_friend_type.Location = New System.Drawing.Point(71, 168)
        Me.cbbx_friend_type.Name = Global.W.ap.kcw
        Me.cbbx_friend_type.Size = New System.Drawing.Size(60, 23)
        Me.cbbx_friend_type.TabIndex = 7
        '
        'cbbx_tel2_type
        '
        Me.cbbx_tel2_type.BackColor = System.Drawing.SystemColors.Window
        Me.cbbx_tel2_type.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_tel2_type.FormattingEnabled = True
        Me.cbbx_tel2_type.Items.AddRange(New Object() {Global.W.ap.kcx, Global.W.ap.hxt, Global.W.ap.kcy, Global.W.ap.kcz, Global.W.ap.kda})
        Me.cbbx_tel2_type.Location = New System.Drawing.Point(177, 108)
        Me.cbbx_tel2_type.MaxLength = 3
        Me.cbbx_tel2_type.Name = Global.W.ap.kdb
        Me.cbbx_tel2_type.Size = New System.Drawing.Size(60, 23)
        Me.cbbx_tel2_type.TabIndex = 5
        '
        'cbbx_tel1_type
        '
        Me.cbbx_tel1_type.BackColor = System.Drawing.SystemColors.Window
        Me.cbbx_tel1_type.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_tel1_type.FormattingEnabled = True
        Me.cbbx_tel1_type.Items.AddRange(New Object() {Global.W.ap.kcx, Global.W.ap.hxt, Global.W.ap.kcy, Global.W.ap.kcz, Global.W.ap.kda})
        Me.cbbx_tel1_type.Location = New System.Drawing.Point(177, 78)
        Me.cbbx_tel1_type.MaxLength = 3
        Me.cbbx_tel1_type.Name = Global.W.ap.kdc
        Me.cbbx_tel1_type.Size = New System.Drawing.Size(60, 23)
        Me.cbbx_tel1_type.TabIndex = 3
        '
        'lbl_tel1
        '
        Me.lbl_tel1.AutoSize = True
        Me.lbl_tel1.Location = New System.Drawing.Point(70, 82)
        Me.lbl_tel1.Name = Global.W.ap.kdd
        Me.lbl_tel1.Size = New System.Drawing.Size(101, 15)
        Me.lbl_tel1.TabIndex = 9
        Me.lbl_tel1.Text = Global.W.ap.kde
        Me.lbl_tel1.Visible = False
        '
        'DialogFriendAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(474, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbbx_tel2_type)
        Me.Controls.Add(Me.cbbx_tel1_type)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbbx_friend_type)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbx_memo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbx_tel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbx_tel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbx_addr)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_tel1)
        Me.Font = New System.Drawing.Font(Global.W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.W.ap.kdf
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.W.ap.kdg
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents tbx_addr As System.Windows.Forms.TextBox
    Friend WithEvents tbx_tel1 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_tel2 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_memo As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_friend_type As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_tel2_type As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_tel1_type As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_tel1 As System.Windows.Forms.Label
End Class
