<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIns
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
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_anicom = New System.Windows.Forms.Button()
        Me.btn_pf = New System.Windows.Forms.Button()
        Me.btn_ipet = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.lbl_DEBUG = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.lbl_DEBUG)
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 185)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(214, 46)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(128, 11)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 25)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_anicom
        '
        Me.btn_anicom.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_anicom.Location = New System.Drawing.Point(34, 25)
        Me.btn_anicom.Name = "btn_anicom"
        Me.btn_anicom.Size = New System.Drawing.Size(147, 35)
        Me.btn_anicom.TabIndex = 0
        Me.btn_anicom.Text = "あにコム新規"
        Me.btn_anicom.UseVisualStyleBackColor = True
        '
        'btn_pf
        '
        Me.btn_pf.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pf.Location = New System.Drawing.Point(34, 125)
        Me.btn_pf.Name = "btn_pf"
        Me.btn_pf.Size = New System.Drawing.Size(147, 35)
        Me.btn_pf.TabIndex = 2
        Me.btn_pf.Text = "ペットと家族新規"
        Me.btn_pf.UseVisualStyleBackColor = True
        '
        'btn_ipet
        '
        Me.btn_ipet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ipet.Location = New System.Drawing.Point(34, 75)
        Me.btn_ipet.Name = "btn_ipet"
        Me.btn_ipet.Size = New System.Drawing.Size(147, 35)
        Me.btn_ipet.TabIndex = 1
        Me.btn_ipet.Text = "iPet新規"
        Me.btn_ipet.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'lbl_DEBUG
        '
        Me.lbl_DEBUG.AutoSize = True
        Me.lbl_DEBUG.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.lbl_DEBUG.ForeColor = System.Drawing.Color.Red
        Me.lbl_DEBUG.Location = New System.Drawing.Point(4, 8)
        Me.lbl_DEBUG.Name = "lbl_DEBUG"
        Me.lbl_DEBUG.Size = New System.Drawing.Size(40, 28)
        Me.lbl_DEBUG.TabIndex = 1
        Me.lbl_DEBUG.Text = "DEBUG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モード"
        Me.lbl_DEBUG.Visible = False
        '
        'FormIns
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(214, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_anicom)
        Me.Controls.Add(Me.btn_pf)
        Me.Controls.Add(Me.btn_ipet)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormIns"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "あにコム新規登録画面"
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_anicom As System.Windows.Forms.Button
    Friend WithEvents btn_pf As System.Windows.Forms.Button
    Friend WithEvents btn_ipet As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents lbl_DEBUG As System.Windows.Forms.Label
End Class
