<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntFilaMonth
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbx_month_1 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_2 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_3 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_4 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_5 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_6 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_7 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_8 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_9 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_10 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_11 = New System.Windows.Forms.CheckBox()
        Me.cbx_month_12 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_next_date = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 142)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(604, 50)
        Me.Panel2.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(406, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = ""
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(503, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = ""
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 30)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = ""
        '
        'cbx_month_1
        '
        Me.cbx_month_1.AutoSize = True
        Me.cbx_month_1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_1.Location = New System.Drawing.Point(148, 24)
        Me.cbx_month_1.Name = "cbx_month_1"
        Me.cbx_month_1.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_1.TabIndex = 0
        Me.cbx_month_1.Text = ""
        Me.cbx_month_1.UseVisualStyleBackColor = True
        '
        'cbx_month_2
        '
        Me.cbx_month_2.AutoSize = True
        Me.cbx_month_2.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_2.Location = New System.Drawing.Point(181, 24)
        Me.cbx_month_2.Name = "cbx_month_2"
        Me.cbx_month_2.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_2.TabIndex = 1
        Me.cbx_month_2.Text = ""
        Me.cbx_month_2.UseVisualStyleBackColor = True
        '
        'cbx_month_3
        '
        Me.cbx_month_3.AutoSize = True
        Me.cbx_month_3.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_3.Location = New System.Drawing.Point(214, 24)
        Me.cbx_month_3.Name = "cbx_month_3"
        Me.cbx_month_3.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_3.TabIndex = 2
        Me.cbx_month_3.Text = ""
        Me.cbx_month_3.UseVisualStyleBackColor = True
        '
        'cbx_month_4
        '
        Me.cbx_month_4.AutoSize = True
        Me.cbx_month_4.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_4.Location = New System.Drawing.Point(247, 24)
        Me.cbx_month_4.Name = "cbx_month_4"
        Me.cbx_month_4.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_4.TabIndex = 3
        Me.cbx_month_4.Text = ""
        Me.cbx_month_4.UseVisualStyleBackColor = True
        '
        'cbx_month_5
        '
        Me.cbx_month_5.AutoSize = True
        Me.cbx_month_5.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_5.Location = New System.Drawing.Point(280, 24)
        Me.cbx_month_5.Name = "cbx_month_5"
        Me.cbx_month_5.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_5.TabIndex = 4
        Me.cbx_month_5.Text = ""
        Me.cbx_month_5.UseVisualStyleBackColor = True
        '
        'cbx_month_6
        '
        Me.cbx_month_6.AutoSize = True
        Me.cbx_month_6.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_6.Location = New System.Drawing.Point(313, 24)
        Me.cbx_month_6.Name = "cbx_month_6"
        Me.cbx_month_6.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_6.TabIndex = 5
        Me.cbx_month_6.Text = ""
        Me.cbx_month_6.UseVisualStyleBackColor = True
        '
        'cbx_month_7
        '
        Me.cbx_month_7.AutoSize = True
        Me.cbx_month_7.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_7.Location = New System.Drawing.Point(346, 24)
        Me.cbx_month_7.Name = "cbx_month_7"
        Me.cbx_month_7.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_7.TabIndex = 6
        Me.cbx_month_7.Text = ""
        Me.cbx_month_7.UseVisualStyleBackColor = True
        '
        'cbx_month_8
        '
        Me.cbx_month_8.AutoSize = True
        Me.cbx_month_8.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_8.Location = New System.Drawing.Point(379, 24)
        Me.cbx_month_8.Name = "cbx_month_8"
        Me.cbx_month_8.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_8.TabIndex = 7
        Me.cbx_month_8.Text = ""
        Me.cbx_month_8.UseVisualStyleBackColor = True
        '
        'cbx_month_9
        '
        Me.cbx_month_9.AutoSize = True
        Me.cbx_month_9.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_9.Location = New System.Drawing.Point(412, 24)
        Me.cbx_month_9.Name = "cbx_month_9"
        Me.cbx_month_9.Size = New System.Drawing.Size(30, 33)
        Me.cbx_month_9.TabIndex = 8
        Me.cbx_month_9.Text = ""
        Me.cbx_month_9.UseVisualStyleBackColor = True
        '
        'cbx_month_10
        '
        Me.cbx_month_10.AutoSize = True
        Me.cbx_month_10.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_10.Location = New System.Drawing.Point(445, 24)
        Me.cbx_month_10.Name = "cbx_month_10"
        Me.cbx_month_10.Size = New System.Drawing.Size(37, 33)
        Me.cbx_month_10.TabIndex = 9
        Me.cbx_month_10.Text = ""
        Me.cbx_month_10.UseVisualStyleBackColor = True
        '
        'cbx_month_11
        '
        Me.cbx_month_11.AutoSize = True
        Me.cbx_month_11.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_11.Location = New System.Drawing.Point(485, 24)
        Me.cbx_month_11.Name = "cbx_month_11"
        Me.cbx_month_11.Size = New System.Drawing.Size(37, 33)
        Me.cbx_month_11.TabIndex = 10
        Me.cbx_month_11.Text = ""
        Me.cbx_month_11.UseVisualStyleBackColor = True
        '
        'cbx_month_12
        '
        Me.cbx_month_12.AutoSize = True
        Me.cbx_month_12.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbx_month_12.Location = New System.Drawing.Point(525, 24)
        Me.cbx_month_12.Name = "cbx_month_12"
        Me.cbx_month_12.Size = New System.Drawing.Size(37, 33)
        Me.cbx_month_12.TabIndex = 11
        Me.cbx_month_12.Text = ""
        Me.cbx_month_12.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbx_month_12)
        Me.GroupBox1.Controls.Add(Me.cbx_month_6)
        Me.GroupBox1.Controls.Add(Me.cbx_month_11)
        Me.GroupBox1.Controls.Add(Me.cbx_month_10)
        Me.GroupBox1.Controls.Add(Me.cbx_month_5)
        Me.GroupBox1.Controls.Add(Me.cbx_month_9)
        Me.GroupBox1.Controls.Add(Me.cbx_month_4)
        Me.GroupBox1.Controls.Add(Me.cbx_month_8)
        Me.GroupBox1.Controls.Add(Me.cbx_month_3)
        Me.GroupBox1.Controls.Add(Me.cbx_month_7)
        Me.GroupBox1.Controls.Add(Me.cbx_month_2)
        Me.GroupBox1.Controls.Add(Me.cbx_month_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(575, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'lbl_next_date
        '
        Me.lbl_next_date.AutoSize = True
        Me.lbl_next_date.Location = New System.Drawing.Point(26, 117)
        Me.lbl_next_date.Name = "lbl_next_date"
        Me.lbl_next_date.Size = New System.Drawing.Size(202, 15)
        Me.lbl_next_date.TabIndex = 23
        Me.lbl_next_date.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 15)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = ""
        '
        'DialogPvntFilaMonth
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(604, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_next_date)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntFilaMonth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbx_month_1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_month_12 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_next_date As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
