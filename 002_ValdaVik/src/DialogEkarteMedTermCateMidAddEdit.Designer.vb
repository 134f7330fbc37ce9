<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogEkarteMedTermCateMidAddEdit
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
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.lbl_cate_large_name = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 95)
        Me.pnl_btns.Name = Resources.Res.コントロール名_pnl_btns
        Me.pnl_btns.Size = New System.Drawing.Size(294, 46)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Resources.Res.フォント名_ボタン, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(106, 10)
        Me.btn_ok.Name = Resources.Res.コントロール名_btn_ok
        Me.btn_ok.Size = New System.Drawing.Size(85, 26)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Resources.Res.テキスト_btn_ok
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Resources.Res.フォント名_ボタン, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(198, 10)
        Me.btn_cancel.Name = Resources.Res.コントロール名_btn_cancel
        Me.btn_cancel.Size = New System.Drawing.Size(85, 26)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Resources.Res.テキスト_btn_cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'lbl_cate_large_name
        '
        Me.lbl_cate_large_name.AutoSize = True
        Me.lbl_cate_large_name.Location = New System.Drawing.Point(65, 17)
        Me.lbl_cate_large_name.Name = Resources.Res.コントロール名_lbl_cate_large_name
        Me.lbl_cate_large_name.Size = New System.Drawing.Size(0, 15)
        Me.lbl_cate_large_name.TabIndex = 62
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 17)
        Me.Label1.Name = Resources.Res.コントロール名_Label1
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = Resources.Res.テキスト_Label1
        '
        'tbx_name
        '
        Me.tbx_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbx_name.Font = New System.Drawing.Font(Resources.Res.フォント名_標準, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_name.Location = New System.Drawing.Point(68, 43)
        Me.tbx_name.MaxLength = 20
        Me.tbx_name.Name = Resources.Res.コントロール名_tbx_name
        Me.tbx_name.Size = New System.Drawing.Size(205, 23)
        Me.tbx_name.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Resources.Res.フォント名_標準, 9.75!)
        Me.Label3.Location = New System.Drawing.Point(13, 43)
        Me.Label3.Name = Resources.Res.コントロール名_Label3
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = Resources.Res.ボタン_中分類名
        '
        'DialogEkarteMedTermCateMidAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(294, 141)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_cate_large_name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbx_name)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Resources.Res.フォント名_標準, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Resources.Res.フォーム名_DialogEkarteMedTermCateMidAddEdit
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Resources.Res.タイトル_中分類
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_cate_large_name As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
