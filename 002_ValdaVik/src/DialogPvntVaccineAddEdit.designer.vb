<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntVaccineAddEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.tbx_content = New System.Windows.Forms.TextBox()
        Me.cbbx_vac_type = New System.Windows.Forms.ComboBox()
        Me.cbbx_interval = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_petkind = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbx_ryokin_no = New System.Windows.Forms.TextBox()
        Me.lbl_ryokin_name = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_ryokin_price = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 366)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(644, 45)
        Me.pnl_btns.TabIndex = 5
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(477, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(558, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ワクチン名*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "備考欄"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "内容"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "間隔(月)*"
        '
        'tbx_name
        '
        Me.tbx_name.Location = New System.Drawing.Point(94, 114)
        Me.tbx_name.MaxLength = 30
        Me.tbx_name.Name = "tbx_name"
        Me.tbx_name.Size = New System.Drawing.Size(218, 23)
        Me.tbx_name.TabIndex = 2
        '
        'tbx_content
        '
        Me.tbx_content.Location = New System.Drawing.Point(94, 149)
        Me.tbx_content.MaxLength = 220
        Me.tbx_content.Multiline = True
        Me.tbx_content.Name = "tbx_content"
        Me.tbx_content.Size = New System.Drawing.Size(533, 51)
        Me.tbx_content.TabIndex = 3
        '
        'cbbx_vac_type
        '
        Me.cbbx_vac_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_vac_type.FormattingEnabled = True
        Me.cbbx_vac_type.Items.AddRange(New Object() {"ワクチン", "駆虫"})
        Me.cbbx_vac_type.Location = New System.Drawing.Point(94, 47)
        Me.cbbx_vac_type.Name = "cbbx_vac_type"
        Me.cbbx_vac_type.Size = New System.Drawing.Size(82, 23)
        Me.cbbx_vac_type.TabIndex = 0
        '
        'cbbx_interval
        '
        Me.cbbx_interval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_interval.FormattingEnabled = True
        Me.cbbx_interval.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7"})
        Me.cbbx_interval.Location = New System.Drawing.Point(94, 81)
        Me.cbbx_interval.Name = "cbbx_interval"
        Me.cbbx_interval.Size = New System.Drawing.Size(65, 23)
        Me.cbbx_interval.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "ワクチン*"
        '
        'lbl_petkind
        '
        Me.lbl_petkind.AutoSize = True
        Me.lbl_petkind.Location = New System.Drawing.Point(96, 18)
        Me.lbl_petkind.Name = "lbl_petkind"
        Me.lbl_petkind.Size = New System.Drawing.Size(39, 15)
        Me.lbl_petkind.TabIndex = 5
        Me.lbl_petkind.Text = "lbl_pet"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "レセプト入力*"
        '
        'tbx_ryokin_no
        '
        Me.tbx_ryokin_no.Location = New System.Drawing.Point(97, 20)
        Me.tbx_ryokin_no.MaxLength = 5
        Me.tbx_ryokin_no.Name = "tbx_ryokin_no"
        Me.tbx_ryokin_no.Size = New System.Drawing.Size(41, 23)
        Me.tbx_ryokin_no.TabIndex = 0
        Me.tbx_ryokin_no.Text = "lbl_pet"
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_price)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_ryokin_name)
        Me.GroupBox1.Controls.Add(Me.tbx_ryokin_no)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 213)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 135)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(12, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 14)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "レセプト入力の値を変えても、すでに入力した明細の値には反映されません。"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "金額"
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "料金名称"
        '
        'DialogPvntVaccineAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(644, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbbx_interval)
        Me.Controls.Add(Me.cbbx_vac_type)
        Me.Controls.Add(Me.tbx_content)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_petkind)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntVaccineAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "マスター新規追加"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents tbx_content As System.Windows.Forms.TextBox
    Friend WithEvents cbbx_vac_type As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_interval As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_petkind As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbx_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ryokin_name As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
