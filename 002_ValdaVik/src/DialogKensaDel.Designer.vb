<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaDel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogKensaDel))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.pbx_icon = New System.Windows.Forms.PictureBox
        Me.lbl_msg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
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
        Me.Panel1.Location = New System.Drawing.Point(0, 132)
        Me.Panel1.Name = CType(resources.GetObject("Panel1.Name"), String)
        Me.Panel1.Size = New System.Drawing.Size(364, 60)
        Me.Panel1.TabIndex = 0
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!)
        Me.btn_cancel.Location = New System.Drawing.Point(263, 12)
        Me.btn_cancel.Name = CType(resources.GetObject("btn_cancel.Name"), String)
        Me.btn_cancel.Size = New System.Drawing.Size(90, 37)
        Me.btn_cancel.TabIndex = 0
        Me.btn_cancel.Text = resources.GetString("btn_cancel.Text")
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!)
        Me.btn_ok.Location = New System.Drawing.Point(166, 12)
        Me.btn_ok.Name = CType(resources.GetObject("btn_ok.Name"), String)
        Me.btn_ok.Size = New System.Drawing.Size(90, 37)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = resources.GetString("btn_ok.Text")
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'pbx_icon
        '
        Me.pbx_icon.Location = New System.Drawing.Point(14, 17)
        Me.pbx_icon.Name = CType(resources.GetObject("pbx_icon.Name"), String)
        Me.pbx_icon.Size = New System.Drawing.Size(32, 32)
        Me.pbx_icon.TabIndex = 53
        Me.pbx_icon.TabStop = False
        '
        'lbl_msg
        '
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg.Location = New System.Drawing.Point(59, 17)
        Me.lbl_msg.Name = CType(resources.GetObject("lbl_msg.Name"), String)
        Me.lbl_msg.Size = New System.Drawing.Size(174, 36)
        Me.lbl_msg.TabIndex = 54
        Me.lbl_msg.Text = resources.GetString("lbl_msg.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(CType(resources.GetObject("btn_cancel.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(20, 66)
        Me.Label1.Name = CType(resources.GetObject("Label1.Name"), String)
        Me.Label1.Size = New System.Drawing.Size(20, 18)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font(CType(resources.GetObject("$this.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Tomato
        Me.Label2.Location = New System.Drawing.Point(37, 67)
        Me.Label2.Name = CType(resources.GetObject("Label2.Name"), String)
        Me.Label2.Size = New System.Drawing.Size(313, 65)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'DialogKensaDel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(364, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_msg)
        Me.Controls.Add(Me.pbx_icon)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font(CType(resources.GetObject("$this.Font"), String), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CType(resources.GetObject("$this.Name"), String)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
