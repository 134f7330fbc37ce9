<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPvntVaccine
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
        Me.btn_vac_pvnt = New System.Windows.Forms.Button()
        Me.btn_vac_check = New System.Windows.Forms.Button()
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
        Me.pnl_btns.Location = New System.Drawing.Point(0, 131)
        Me.pnl_btns.Name = W.ap.bdy()
        Me.pnl_btns.Size = New System.Drawing.Size(214, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font(W.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(113, 11)
        Me.btn_close.Name = W.ap.bvc()
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = W.ap.bvd()
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_vac_pvnt
        '
        Me.btn_vac_pvnt.Location = New System.Drawing.Point(27, 22)
        Me.btn_vac_pvnt.Name = W.ap.fwc()
        Me.btn_vac_pvnt.Size = New System.Drawing.Size(160, 36)
        Me.btn_vac_pvnt.TabIndex = 0
        Me.btn_vac_pvnt.Text = W.ap.fwd()
        Me.btn_vac_pvnt.UseVisualStyleBackColor = True
        '
        'btn_vac_check
        '
        Me.btn_vac_check.Location = New System.Drawing.Point(27, 75)
        Me.btn_vac_check.Name = W.ap.fwe()
        Me.btn_vac_check.Size = New System.Drawing.Size(160, 36)
        Me.btn_vac_check.TabIndex = 1
        Me.btn_vac_check.Text = W.ap.fwf()
        Me.btn_vac_check.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = W.ap.bdd()
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormPvntVaccine
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(214, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_vac_check)
        Me.Controls.Add(Me.btn_vac_pvnt)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.fwg()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.dou()
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_vac_pvnt As System.Windows.Forms.Button
    Friend WithEvents btn_vac_check As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

End Class
