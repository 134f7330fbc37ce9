<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogEkarteMedTermAddEdit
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
        Me.lbl_cate_mid_name = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbx_frequency = New System.Windows.Forms.CheckBox()
        Me.pnl_ryokin = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbx_ryokin_no = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_price = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_name = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.pnl_ryokin.SuspendLayout()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 395)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(614, 46)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(446, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 26)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "確定"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(528, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 26)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'lbl_cate_mid_name
        '
        Me.lbl_cate_mid_name.AutoSize = True
        Me.lbl_cate_mid_name.Location = New System.Drawing.Point(70, 13)
        Me.lbl_cate_mid_name.Name = "lbl_cate_mid_name"
        Me.lbl_cate_mid_name.Size = New System.Drawing.Size(0, 15)
        Me.lbl_cate_mid_name.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "小分類"
        '
        'tbx_name
        '
        Me.tbx_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbx_name.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_name.Location = New System.Drawing.Point(70, 41)
        Me.tbx_name.MaxLength = 1000
        Me.tbx_name.Multiline = True
        Me.tbx_name.Name = "tbx_name"
        Me.tbx_name.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_name.Size = New System.Drawing.Size(520, 158)
        Me.tbx_name.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(13, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 15)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "作業名"
        '
        'cbx_frequency
        '
        Me.cbx_frequency.AutoSize = True
        Me.cbx_frequency.Location = New System.Drawing.Point(71, 209)
        Me.cbx_frequency.Name = "cbx_frequency"
        Me.cbx_frequency.Size = New System.Drawing.Size(73, 19)
        Me.cbx_frequency.TabIndex = 1
        Me.cbx_frequency.Text = "同日合算"
        Me.cbx_frequency.UseVisualStyleBackColor = True
        '
        'pnl_ryokin
        '
        Me.pnl_ryokin.Controls.Add(Me.GroupBox1)
        Me.pnl_ryokin.Location = New System.Drawing.Point(0, 235)
        Me.pnl_ryokin.Name = "pnl_ryokin"
        Me.pnl_ryokin.Size = New System.Drawing.Size(614, 160)
        Me.pnl_ryokin.TabIndex = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.tbx_ryokin_no)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_price)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_name)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(588, 135)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(12, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(367, 14)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "※ 料金番号等は、コードマスタメンテナンス(8310)で登録必須項目があります"
        '
        'tbx_ryokin_no
        '
        Me.tbx_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_ryokin_no.MaxLength = 5
        Me.tbx_ryokin_no.Name = "tbx_ryokin_no"
        Me.tbx_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_ryokin_no.TabIndex = 4
        Me.tbx_ryokin_no.Text = "99999"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "点数"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "料金番号等"
        '
        'lbl_ryokin_price
        '
        Me.lbl_ryokin_price.AutoSize = True
        Me.lbl_ryokin_price.Location = New System.Drawing.Point(97, 77)
        Me.lbl_ryokin_price.Name = "lbl_ryokin_price"
        Me.lbl_ryokin_price.Size = New System.Drawing.Size(98, 15)
        Me.lbl_ryokin_price.TabIndex = 7
        Me.lbl_ryokin_price.Text = "lbl_ryokin_price"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "コード名"
        '
        'lbl_ryokin_name
        '
        Me.lbl_ryokin_name.AutoSize = True
        Me.lbl_ryokin_name.Location = New System.Drawing.Point(97, 51)
        Me.lbl_ryokin_name.Name = "lbl_ryokin_name"
        Me.lbl_ryokin_name.Size = New System.Drawing.Size(103, 15)
        Me.lbl_ryokin_name.TabIndex = 7
        Me.lbl_ryokin_name.Text = "lbl_ryokin_name"
        '
        'DialogEkarteMedTermAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(614, 441)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbx_frequency)
        Me.Controls.Add(Me.lbl_cate_mid_name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pnl_ryokin)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogEkarteMedTermAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "小分類の追加"
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_ryokin.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_cate_mid_name As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbx_frequency As System.Windows.Forms.CheckBox
    Friend WithEvents pnl_ryokin As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbx_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_name As System.Windows.Forms.Label
End Class
