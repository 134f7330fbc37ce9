<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSpecPrtSetting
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
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_spec_co = New System.Windows.Forms.Button()
        Me.btn_receipt_proviso = New System.Windows.Forms.Button()
        Me.btn_prt_setting = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 186)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(214, 50)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(113, 11)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = "閉じる(&Q)"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_spec_co
        '
        Me.btn_spec_co.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_co.Location = New System.Drawing.Point(32, 75)
        Me.btn_spec_co.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_spec_co.Name = "btn_spec_co"
        Me.btn_spec_co.Size = New System.Drawing.Size(150, 35)
        Me.btn_spec_co.TabIndex = 1
        Me.btn_spec_co.Text = "会社情報設定"
        Me.btn_spec_co.UseVisualStyleBackColor = True
        '
        'btn_receipt_proviso
        '
        Me.btn_receipt_proviso.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_receipt_proviso.Location = New System.Drawing.Point(32, 125)
        Me.btn_receipt_proviso.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_receipt_proviso.Name = "btn_receipt_proviso"
        Me.btn_receipt_proviso.Size = New System.Drawing.Size(150, 35)
        Me.btn_receipt_proviso.TabIndex = 2
        Me.btn_receipt_proviso.Text = "領収書但し書き"
        Me.btn_receipt_proviso.UseVisualStyleBackColor = True
        '
        'btn_prt_setting
        '
        Me.btn_prt_setting.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_prt_setting.Location = New System.Drawing.Point(32, 25)
        Me.btn_prt_setting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_prt_setting.Name = "btn_prt_setting"
        Me.btn_prt_setting.Size = New System.Drawing.Size(150, 35)
        Me.btn_prt_setting.TabIndex = 0
        Me.btn_prt_setting.Text = "印刷設定"
        Me.btn_prt_setting.UseVisualStyleBackColor = True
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
        'FormSpecPrtSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(214, 236)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_spec_co)
        Me.Controls.Add(Me.btn_receipt_proviso)
        Me.Controls.Add(Me.btn_prt_setting)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSpecPrtSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "特殊印刷設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_spec_co As System.Windows.Forms.Button
    Friend WithEvents btn_receipt_proviso As System.Windows.Forms.Button
    Friend WithEvents btn_prt_setting As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
