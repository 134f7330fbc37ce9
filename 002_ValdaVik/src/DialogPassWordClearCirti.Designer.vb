<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPassWordClearCirti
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
        Me.btn_clear_pw = New System.Windows.Forms.Button()
        Me.btn_remain_pw = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbx_icon = New System.Windows.Forms.PictureBox()
        Me.pnl_btns.SuspendLayout()
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_clear_pw)
        Me.pnl_btns.Controls.Add(Me.btn_remain_pw)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 76)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(446, 50)
        Me.pnl_btns.TabIndex = 0
        '
        'btn_clear_pw
        '
        Me.btn_clear_pw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_clear_pw.AutoSize = True
        Me.btn_clear_pw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_clear_pw.Location = New System.Drawing.Point(30, 11)
        Me.btn_clear_pw.Name = "btn_clear_pw"
        Me.btn_clear_pw.Size = New System.Drawing.Size(162, 28)
        Me.btn_clear_pw.TabIndex = 1
        Me.btn_clear_pw.Text = "พิมพ์เอกสาร และล้างรหัสผ่าน"
        Me.btn_clear_pw.UseVisualStyleBackColor = True
        '
        'btn_remain_pw
        '
        Me.btn_remain_pw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_remain_pw.AutoSize = True
        Me.btn_remain_pw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_remain_pw.Location = New System.Drawing.Point(198, 11)
        Me.btn_remain_pw.Name = "btn_remain_pw"
        Me.btn_remain_pw.Size = New System.Drawing.Size(151, 28)
        Me.btn_remain_pw.TabIndex = 2
        Me.btn_remain_pw.Text = "พิมพ์เอกสารค้างรหัสผ่าน"
        Me.btn_remain_pw.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(355, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(80, 28)
        Me.btn_cancel.TabIndex = 0
        Me.btn_cancel.Text = "ยกเลิก"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 36)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "ถ้าต้องการ พิมพ์ ใบส่งของ ใบเสร็จ ใบกำกับภาษี ใบตัดหนี้ ตามปกติ และ ลบ Password " & _
    "ออกจาก Serius ให้คลิค ปุ่มสีแดงค่ะ"
        '
        'pbx_icon
        '
        Me.pbx_icon.Location = New System.Drawing.Point(14, 17)
        Me.pbx_icon.Name = "pbx_icon"
        Me.pbx_icon.Size = New System.Drawing.Size(32, 32)
        Me.pbx_icon.TabIndex = 37
        Me.pbx_icon.TabStop = False
        '
        'DialogPassWordClearCirti
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(446, 126)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.pbx_icon)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPassWordClearCirti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "เคลียร์รหัสผ่าน"
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbx_icon As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_remain_pw As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_clear_pw As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
