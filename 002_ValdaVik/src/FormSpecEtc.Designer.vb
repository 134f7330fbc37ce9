<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSpecEtc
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
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_close = New System.Windows.Forms.Button
        Me.btn_creditcard = New System.Windows.Forms.Button
        Me.btn_tax = New System.Windows.Forms.Button
        Me.btn_spec_attending = New System.Windows.Forms.Button
        Me.btn_pt = New System.Windows.Forms.Button
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.btn_log = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 285)
        Me.pnl_btns.Name = W.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(214, 46)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(121, 10)
        Me.btn_close.Name = W.ap.bvc
        Me.btn_close.Size = New System.Drawing.Size(80, 26)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = W.ap.bvd
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_creditcard
        '
        Me.btn_creditcard.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_creditcard.Location = New System.Drawing.Point(34, 25)
        Me.btn_creditcard.Name = W.ap.eqb
        Me.btn_creditcard.Size = New System.Drawing.Size(147, 35)
        Me.btn_creditcard.TabIndex = 0
        Me.btn_creditcard.Text = W.ap.eqc
        Me.btn_creditcard.UseVisualStyleBackColor = True
        '
        'btn_tax
        '
        Me.btn_tax.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_tax.Location = New System.Drawing.Point(34, 75)
        Me.btn_tax.Name = W.ap.eqd
        Me.btn_tax.Size = New System.Drawing.Size(147, 35)
        Me.btn_tax.TabIndex = 1
        Me.btn_tax.Text = W.ap.eqe
        Me.btn_tax.UseVisualStyleBackColor = True
        '
        'btn_spec_attending
        '
        Me.btn_spec_attending.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_spec_attending.Location = New System.Drawing.Point(34, 125)
        Me.btn_spec_attending.Name = W.ap.eqf
        Me.btn_spec_attending.Size = New System.Drawing.Size(147, 35)
        Me.btn_spec_attending.TabIndex = 2
        Me.btn_spec_attending.Text = W.ap.eqg
        Me.btn_spec_attending.UseVisualStyleBackColor = True
        '
        'btn_pt
        '
        Me.btn_pt.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_pt.Location = New System.Drawing.Point(34, 175)
        Me.btn_pt.Name = W.ap.eqh
        Me.btn_pt.Size = New System.Drawing.Size(147, 35)
        Me.btn_pt.TabIndex = 3
        Me.btn_pt.Text = W.ap.eqi
        Me.btn_pt.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = W.ap.bdd
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'btn_log
        '
        Me.btn_log.Location = New System.Drawing.Point(34, 225)
        Me.btn_log.Name = W.ap.eqj
        Me.btn_log.Size = New System.Drawing.Size(147, 35)
        Me.btn_log.TabIndex = 1000
        Me.btn_log.Text = W.ap.eqk
        Me.btn_log.UseVisualStyleBackColor = True
        '
        'FormSpecEtc
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(214, 331)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_log)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_pt)
        Me.Controls.Add(Me.btn_creditcard)
        Me.Controls.Add(Me.btn_spec_attending)
        Me.Controls.Add(Me.btn_tax)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.eql
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.eqm
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_creditcard As System.Windows.Forms.Button
    Friend WithEvents btn_tax As System.Windows.Forms.Button
    Friend WithEvents btn_spec_attending As System.Windows.Forms.Button
    Friend WithEvents btn_pt As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_log As System.Windows.Forms.Button
End Class
