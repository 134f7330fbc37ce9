<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSelectExcelSheet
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.pbx_icon = New System.Windows.Forms.PictureBox
        Me.lbl_msg = New System.Windows.Forms.Label
        Me.cbbx_sheetname = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Controls.Add(Me.btn_ok)
        Me.Panel1.Location = New System.Drawing.Point(-1, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 60)
        Me.Panel1.TabIndex = 48
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_cancel.Font = New System.Drawing.Font(Global.W.ap.bdz(), 8.25!)
        Me.btn_cancel.Location = New System.Drawing.Point(235, 12)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 37)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = Global.W.ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ok.Font = New System.Drawing.Font(Global.W.ap.bdz(), 8.25!)
        Me.btn_ok.Location = New System.Drawing.Point(138, 12)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 37)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = Global.W.ap.eqn()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'pbx_icon
        '
        Me.pbx_icon.Location = New System.Drawing.Point(14, 17)
        Me.pbx_icon.Name = "pbx_icon"
        Me.pbx_icon.Size = New System.Drawing.Size(32, 32)
        Me.pbx_icon.TabIndex = 55
        Me.pbx_icon.TabStop = False
        '
        'lbl_msg
        '
        Me.lbl_msg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_msg.Font = New System.Drawing.Font(Global.W.ap.bdz(), 8.25!)
        Me.lbl_msg.Location = New System.Drawing.Point(55, 13)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(256, 40)
        Me.lbl_msg.TabIndex = 56
        Me.lbl_msg.Text = Global.W.ap.eqo()
        Me.lbl_msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbbx_sheetname
        '
        Me.cbbx_sheetname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_sheetname.FormattingEnabled = True
        Me.cbbx_sheetname.Location = New System.Drawing.Point(75, 80)
        Me.cbbx_sheetname.Name = "cbbx_sheetname"
        Me.cbbx_sheetname.Size = New System.Drawing.Size(208, 23)
        Me.cbbx_sheetname.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = Global.W.ap.eqq()
        '
        'DialogSelectExcelSheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(334, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbbx_sheetname)
        Me.Controls.Add(Me.lbl_msg)
        Me.Controls.Add(Me.pbx_icon)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font(Global.W.ap.bdg(), 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.W.ap.eqr()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.W.ap.eqs()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbx_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents pbx_icon As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
    Friend WithEvents cbbx_sheetname As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
