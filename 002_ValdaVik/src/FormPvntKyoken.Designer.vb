<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPvntKyoken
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_postpone_reason = New System.Windows.Forms.Button()
        Me.btn_hc = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.btn_product_name = New System.Windows.Forms.Button()
        Me.btn_manufacturer = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_close)
        Me.Panel1.Location = New System.Drawing.Point(0, 231)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(198, 45)
        Me.Panel1.TabIndex = 5
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(111, 10)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 25)
        Me.btn_close.TabIndex = 1
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_postpone_reason
        '
        Me.btn_postpone_reason.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.btn_postpone_reason.Location = New System.Drawing.Point(27, 172)
        Me.btn_postpone_reason.Name = "btn_postpone_reason"
        Me.btn_postpone_reason.Size = New System.Drawing.Size(144, 35)
        Me.btn_postpone_reason.TabIndex = 4
        Me.btn_postpone_reason.Text = "延期理由　登録"
        Me.btn_postpone_reason.UseVisualStyleBackColor = True
        '
        'btn_hc
        '
        Me.btn_hc.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_hc.Location = New System.Drawing.Point(27, 22)
        Me.btn_hc.Name = "btn_hc"
        Me.btn_hc.Size = New System.Drawing.Size(144, 35)
        Me.btn_hc.TabIndex = 1
        Me.btn_hc.Text = "保険者名　登録"
        Me.btn_hc.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'btn_product_name
        '
        Me.btn_product_name.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.btn_product_name.Location = New System.Drawing.Point(27, 72)
        Me.btn_product_name.Name = "btn_product_name"
        Me.btn_product_name.Size = New System.Drawing.Size(144, 35)
        Me.btn_product_name.TabIndex = 2
        Me.btn_product_name.Text = "商品名　登録"
        Me.btn_product_name.UseVisualStyleBackColor = True
        '
        'btn_manufacturer
        '
        Me.btn_manufacturer.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.btn_manufacturer.Location = New System.Drawing.Point(27, 122)
        Me.btn_manufacturer.Name = "btn_manufacturer"
        Me.btn_manufacturer.Size = New System.Drawing.Size(144, 35)
        Me.btn_manufacturer.TabIndex = 3
        Me.btn_manufacturer.Text = "製造会社　登録"
        Me.btn_manufacturer.UseVisualStyleBackColor = True
        '
        'Form_PvntKyoken
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(198, 276)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_manufacturer)
        Me.Controls.Add(Me.btn_product_name)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_postpone_reason)
        Me.Controls.Add(Me.btn_hc)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form_PvntKyoken"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_KihonsyuAdd"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_postpone_reason As System.Windows.Forms.Button
    Friend WithEvents btn_hc As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents btn_product_name As System.Windows.Forms.Button
    Friend WithEvents btn_manufacturer As System.Windows.Forms.Button

End Class
