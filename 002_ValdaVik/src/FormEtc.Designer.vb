<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEtc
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
        Me.btn_dead_disp = New System.Windows.Forms.Button()
        Me.btn_option = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.btn_era = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 121)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(194, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(93, 11)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_dead_disp
        '
        Me.btn_dead_disp.Location = New System.Drawing.Point(31, 19)
        Me.btn_dead_disp.Name = "btn_dead_disp"
        Me.btn_dead_disp.Size = New System.Drawing.Size(133, 35)
        Me.btn_dead_disp.TabIndex = 0
        Me.btn_dead_disp.Text = "判定失格設定"
        Me.btn_dead_disp.UseVisualStyleBackColor = True
        '
        'btn_option
        '
        Me.btn_option.Location = New System.Drawing.Point(31, 69)
        Me.btn_option.Name = "btn_option"
        Me.btn_option.Size = New System.Drawing.Size(133, 35)
        Me.btn_option.TabIndex = 1
        Me.btn_option.Text = "オプション(ステータス)設定"
        Me.btn_option.UseVisualStyleBackColor = True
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
        'btn_era
        '
        Me.btn_era.Location = New System.Drawing.Point(31, 119)
        Me.btn_era.Name = "btn_era"
        Me.btn_era.Size = New System.Drawing.Size(133, 35)
        Me.btn_era.TabIndex = 1000
        Me.btn_era.Text = "元号設定"
        Me.btn_era.UseVisualStyleBackColor = True
        Me.btn_era.Visible = False
        '
        'FormEtc
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(194, 171)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_dead_disp)
        Me.Controls.Add(Me.btn_option)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_era)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEtc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "その他の設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_dead_disp As System.Windows.Forms.Button
    Friend WithEvents btn_option As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_era As System.Windows.Forms.Button
End Class
