<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaUser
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbx_name1 = New System.Windows.Forms.TextBox()
        Me.cbbx_kind1 = New System.Windows.Forms.ComboBox()
        Me.cbx_is_use1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbx_name2 = New System.Windows.Forms.TextBox()
        Me.cbbx_kind2 = New System.Windows.Forms.ComboBox()
        Me.cbx_is_use2 = New System.Windows.Forms.CheckBox()
        Me.tbx_name3 = New System.Windows.Forms.TextBox()
        Me.cbbx_kind3 = New System.Windows.Forms.ComboBox()
        Me.cbx_is_use3 = New System.Windows.Forms.CheckBox()
        Me.tbx_name4 = New System.Windows.Forms.TextBox()
        Me.cbbx_kind4 = New System.Windows.Forms.ComboBox()
        Me.cbx_is_use4 = New System.Windows.Forms.CheckBox()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 197)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(304, 50)
        Me.pnl_btns.TabIndex = 12
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(107, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "登録 F10"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(203, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "取消 Esc"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(284, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "採血担当者は4人まで登録可能です。"
        '
        'tbx_name1
        '
        Me.tbx_name1.Enabled = False
        Me.tbx_name1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_name1.Location = New System.Drawing.Point(45, 67)
        Me.tbx_name1.MaxLength = 10
        Me.tbx_name1.Name = "tbx_name1"
        Me.tbx_name1.Size = New System.Drawing.Size(90, 23)
        Me.tbx_name1.TabIndex = 1
        '
        'cbbx_kind1
        '
        Me.cbbx_kind1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kind1.Enabled = False
        Me.cbbx_kind1.FormattingEnabled = True
        Me.cbbx_kind1.Location = New System.Drawing.Point(148, 67)
        Me.cbbx_kind1.Name = "cbbx_kind1"
        Me.cbbx_kind1.Size = New System.Drawing.Size(125, 23)
        Me.cbbx_kind1.TabIndex = 2
        '
        'cbx_is_use1
        '
        Me.cbx_is_use1.AutoSize = True
        Me.cbx_is_use1.Location = New System.Drawing.Point(21, 72)
        Me.cbx_is_use1.Name = "cbx_is_use1"
        Me.cbx_is_use1.Size = New System.Drawing.Size(15, 14)
        Me.cbx_is_use1.TabIndex = 0
        Me.cbx_is_use1.TabStop = False
        Me.cbx_is_use1.Tag = "is_use1"
        Me.cbx_is_use1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "採血担当者"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(189, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "職種"
        '
        'tbx_name2
        '
        Me.tbx_name2.Enabled = False
        Me.tbx_name2.Location = New System.Drawing.Point(45, 96)
        Me.tbx_name2.MaxLength = 10
        Me.tbx_name2.Name = "tbx_name2"
        Me.tbx_name2.Size = New System.Drawing.Size(90, 23)
        Me.tbx_name2.TabIndex = 4
        '
        'cbbx_kind2
        '
        Me.cbbx_kind2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kind2.Enabled = False
        Me.cbbx_kind2.FormattingEnabled = True
        Me.cbbx_kind2.Location = New System.Drawing.Point(148, 96)
        Me.cbbx_kind2.Name = "cbbx_kind2"
        Me.cbbx_kind2.Size = New System.Drawing.Size(125, 23)
        Me.cbbx_kind2.TabIndex = 5
        '
        'cbx_is_use2
        '
        Me.cbx_is_use2.AutoSize = True
        Me.cbx_is_use2.Location = New System.Drawing.Point(21, 101)
        Me.cbx_is_use2.Name = "cbx_is_use2"
        Me.cbx_is_use2.Size = New System.Drawing.Size(15, 14)
        Me.cbx_is_use2.TabIndex = 3
        Me.cbx_is_use2.TabStop = False
        Me.cbx_is_use2.Tag = "is_use2"
        Me.cbx_is_use2.UseVisualStyleBackColor = True
        '
        'tbx_name3
        '
        Me.tbx_name3.Enabled = False
        Me.tbx_name3.Location = New System.Drawing.Point(45, 125)
        Me.tbx_name3.MaxLength = 10
        Me.tbx_name3.Name = "tbx_name3"
        Me.tbx_name3.Size = New System.Drawing.Size(90, 23)
        Me.tbx_name3.TabIndex = 7
        '
        'cbbx_kind3
        '
        Me.cbbx_kind3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kind3.Enabled = False
        Me.cbbx_kind3.FormattingEnabled = True
        Me.cbbx_kind3.Location = New System.Drawing.Point(148, 125)
        Me.cbbx_kind3.Name = "cbbx_kind3"
        Me.cbbx_kind3.Size = New System.Drawing.Size(125, 23)
        Me.cbbx_kind3.TabIndex = 8
        '
        'cbx_is_use3
        '
        Me.cbx_is_use3.AutoSize = True
        Me.cbx_is_use3.Location = New System.Drawing.Point(21, 130)
        Me.cbx_is_use3.Name = "cbx_is_use3"
        Me.cbx_is_use3.Size = New System.Drawing.Size(15, 14)
        Me.cbx_is_use3.TabIndex = 6
        Me.cbx_is_use3.TabStop = False
        Me.cbx_is_use3.Tag = "is_use3"
        Me.cbx_is_use3.UseVisualStyleBackColor = True
        '
        'tbx_name4
        '
        Me.tbx_name4.Enabled = False
        Me.tbx_name4.Location = New System.Drawing.Point(45, 154)
        Me.tbx_name4.MaxLength = 10
        Me.tbx_name4.Name = "tbx_name4"
        Me.tbx_name4.Size = New System.Drawing.Size(90, 23)
        Me.tbx_name4.TabIndex = 10
        '
        'cbbx_kind4
        '
        Me.cbbx_kind4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kind4.Enabled = False
        Me.cbbx_kind4.FormattingEnabled = True
        Me.cbbx_kind4.Location = New System.Drawing.Point(148, 154)
        Me.cbbx_kind4.Name = "cbbx_kind4"
        Me.cbbx_kind4.Size = New System.Drawing.Size(125, 23)
        Me.cbbx_kind4.TabIndex = 11
        '
        'cbx_is_use4
        '
        Me.cbx_is_use4.AutoSize = True
        Me.cbx_is_use4.Location = New System.Drawing.Point(21, 159)
        Me.cbx_is_use4.Name = "cbx_is_use4"
        Me.cbx_is_use4.Size = New System.Drawing.Size(15, 14)
        Me.cbx_is_use4.TabIndex = 9
        Me.cbx_is_use4.TabStop = False
        Me.cbx_is_use4.Tag = "is_use4"
        Me.cbx_is_use4.UseVisualStyleBackColor = True
        '
        'DialogKensaUser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(304, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbx_is_use4)
        Me.Controls.Add(Me.cbx_is_use3)
        Me.Controls.Add(Me.cbx_is_use2)
        Me.Controls.Add(Me.cbx_is_use1)
        Me.Controls.Add(Me.cbbx_kind4)
        Me.Controls.Add(Me.tbx_name4)
        Me.Controls.Add(Me.cbbx_kind3)
        Me.Controls.Add(Me.tbx_name3)
        Me.Controls.Add(Me.cbbx_kind2)
        Me.Controls.Add(Me.tbx_name2)
        Me.Controls.Add(Me.cbbx_kind1)
        Me.Controls.Add(Me.tbx_name1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogKensaUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "採血者設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbx_name1 As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_kind1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_is_use1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbx_name2 As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_kind2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_is_use2 As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_name3 As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_kind3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_is_use3 As System.Windows.Forms.CheckBox
    Friend WithEvents tbx_name4 As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_kind4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_is_use4 As System.Windows.Forms.CheckBox
End Class
