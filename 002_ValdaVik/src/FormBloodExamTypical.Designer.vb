<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloodExamTypical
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
        Me.btn_format = New System.Windows.Forms.Button()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_item = New System.Windows.Forms.Button()
        Me.btn_age = New System.Windows.Forms.Button()
        Me.btn_user = New System.Windows.Forms.Button()
        Me.lbl_is_exist_kensa_item = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_format
        '
        Me.btn_format.Location = New System.Drawing.Point(37, 69)
        Me.btn_format.Name = "btn_format"
        Me.btn_format.Size = New System.Drawing.Size(130, 35)
        Me.btn_format.TabIndex = 1
        Me.btn_format.Text = "印刷表示設定(&P)..."
        Me.btn_format.UseVisualStyleBackColor = True
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 222)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(204, 50)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(103, 11)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = "閉じる(&C)"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_item
        '
        Me.btn_item.Location = New System.Drawing.Point(37, 19)
        Me.btn_item.Name = "btn_item"
        Me.btn_item.Size = New System.Drawing.Size(130, 35)
        Me.btn_item.TabIndex = 0
        Me.btn_item.Text = "検査項目設定(&I)..."
        Me.btn_item.UseVisualStyleBackColor = True
        '
        'btn_age
        '
        Me.btn_age.Location = New System.Drawing.Point(37, 119)
        Me.btn_age.Name = "btn_age"
        Me.btn_age.Size = New System.Drawing.Size(130, 35)
        Me.btn_age.TabIndex = 2
        Me.btn_age.Text = "年齢区分設定(&A)..."
        Me.btn_age.UseVisualStyleBackColor = True
        '
        'btn_user
        '
        Me.btn_user.Location = New System.Drawing.Point(37, 169)
        Me.btn_user.Name = "btn_user"
        Me.btn_user.Size = New System.Drawing.Size(130, 35)
        Me.btn_user.TabIndex = 3
        Me.btn_user.Text = "使用者設定(&U)..."
        Me.btn_user.UseVisualStyleBackColor = True
        '
        'lbl_is_exist_kensa_item
        '
        Me.lbl_is_exist_kensa_item.Font = New System.Drawing.Font("ＭＳ 明朝", 8.0!)
        Me.lbl_is_exist_kensa_item.ForeColor = System.Drawing.Color.Red
        Me.lbl_is_exist_kensa_item.Location = New System.Drawing.Point(37, 51)
        Me.lbl_is_exist_kensa_item.Name = "lbl_is_exist_kensa_item"
        Me.lbl_is_exist_kensa_item.Size = New System.Drawing.Size(130, 15)
        Me.lbl_is_exist_kensa_item.TabIndex = 24
        Me.lbl_is_exist_kensa_item.Text = "（一時修正データあり）"
        Me.lbl_is_exist_kensa_item.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'FormBloodExamTypical
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(204, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_user)
        Me.Controls.Add(Me.btn_age)
        Me.Controls.Add(Me.btn_item)
        Me.Controls.Add(Me.btn_format)
        Me.Controls.Add(Me.lbl_is_exist_kensa_item)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBloodExamTypical"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "項目設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_format As System.Windows.Forms.Button
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_item As System.Windows.Forms.Button
    Friend WithEvents btn_age As System.Windows.Forms.Button
    Friend WithEvents btn_user As System.Windows.Forms.Button
    Friend WithEvents lbl_is_exist_kensa_item As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
