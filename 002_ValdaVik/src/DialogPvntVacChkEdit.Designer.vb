<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntVacChkEdit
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
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnl_color = New System.Windows.Forms.Panel()
        Me.pnl_blue = New System.Windows.Forms.Panel()
        Me.pnl_yellow = New System.Windows.Forms.Panel()
        Me.pnl_red = New System.Windows.Forms.Panel()
        Me.rbtn_color_blue = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_yellow = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_red = New System.Windows.Forms.RadioButton()
        Me.rbtn_color_none = New System.Windows.Forms.RadioButton()
        Me.tbx_comment = New System.Windows.Forms.TextBox()
        Me.tbx_result = New System.Windows.Forms.TextBox()
        Me.lbl_score = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.pnl_color.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_edit)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 191)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(474, 50)
        Me.pnl_btns.TabIndex = 3
        '
        'btn_edit
        '
        Me.btn_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit.Location = New System.Drawing.Point(277, 11)
        Me.btn_edit.Name = "btn_edit"
        Me.btn_edit.Size = New System.Drawing.Size(90, 28)
        Me.btn_edit.TabIndex = 0
        Me.btn_edit.Text = "報告"
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(373, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "結果"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "処置内容"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "色等"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "備考①"
        '
        'pnl_color
        '
        Me.pnl_color.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_color.Controls.Add(Me.pnl_blue)
        Me.pnl_color.Controls.Add(Me.pnl_yellow)
        Me.pnl_color.Controls.Add(Me.pnl_red)
        Me.pnl_color.Controls.Add(Me.rbtn_color_blue)
        Me.pnl_color.Controls.Add(Me.rbtn_color_yellow)
        Me.pnl_color.Controls.Add(Me.rbtn_color_red)
        Me.pnl_color.Controls.Add(Me.rbtn_color_none)
        Me.pnl_color.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_color.Location = New System.Drawing.Point(86, 77)
        Me.pnl_color.Name = "pnl_color"
        Me.pnl_color.Size = New System.Drawing.Size(226, 25)
        Me.pnl_color.TabIndex = 1
        '
        'pnl_blue
        '
        Me.pnl_blue.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnl_blue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_blue.Location = New System.Drawing.Point(197, 3)
        Me.pnl_blue.Name = "pnl_blue"
        Me.pnl_blue.Size = New System.Drawing.Size(17, 17)
        Me.pnl_blue.TabIndex = 1
        '
        'pnl_yellow
        '
        Me.pnl_yellow.BackColor = System.Drawing.Color.Yellow
        Me.pnl_yellow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_yellow.Location = New System.Drawing.Point(140, 3)
        Me.pnl_yellow.Name = "pnl_yellow"
        Me.pnl_yellow.Size = New System.Drawing.Size(17, 17)
        Me.pnl_yellow.TabIndex = 1
        '
        'pnl_red
        '
        Me.pnl_red.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.pnl_red.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_red.Location = New System.Drawing.Point(83, 3)
        Me.pnl_red.Name = "pnl_red"
        Me.pnl_red.Size = New System.Drawing.Size(17, 17)
        Me.pnl_red.TabIndex = 1
        '
        'rbtn_color_blue
        '
        Me.rbtn_color_blue.AutoSize = True
        Me.rbtn_color_blue.Location = New System.Drawing.Point(179, 5)
        Me.rbtn_color_blue.Name = "rbtn_color_blue"
        Me.rbtn_color_blue.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_blue.TabIndex = 3
        Me.rbtn_color_blue.TabStop = True
        Me.rbtn_color_blue.UseVisualStyleBackColor = True
        '
        'rbtn_color_yellow
        '
        Me.rbtn_color_yellow.AutoSize = True
        Me.rbtn_color_yellow.Location = New System.Drawing.Point(122, 5)
        Me.rbtn_color_yellow.Name = "rbtn_color_yellow"
        Me.rbtn_color_yellow.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_yellow.TabIndex = 2
        Me.rbtn_color_yellow.TabStop = True
        Me.rbtn_color_yellow.UseVisualStyleBackColor = True
        '
        'rbtn_color_red
        '
        Me.rbtn_color_red.AutoSize = True
        Me.rbtn_color_red.Location = New System.Drawing.Point(65, 5)
        Me.rbtn_color_red.Name = "rbtn_color_red"
        Me.rbtn_color_red.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_color_red.TabIndex = 1
        Me.rbtn_color_red.TabStop = True
        Me.rbtn_color_red.UseVisualStyleBackColor = True
        '
        'rbtn_color_none
        '
        Me.rbtn_color_none.AutoSize = True
        Me.rbtn_color_none.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtn_color_none.Location = New System.Drawing.Point(6, 1)
        Me.rbtn_color_none.Name = "rbtn_color_none"
        Me.rbtn_color_none.Size = New System.Drawing.Size(52, 22)
        Me.rbtn_color_none.TabIndex = 0
        Me.rbtn_color_none.TabStop = True
        Me.rbtn_color_none.Text = "なし"
        Me.rbtn_color_none.UseVisualStyleBackColor = True
        '
        'tbx_comment
        '
        Me.tbx_comment.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_comment.Location = New System.Drawing.Point(86, 116)
        Me.tbx_comment.MaxLength = 150
        Me.tbx_comment.Multiline = True
        Me.tbx_comment.Name = "tbx_comment"
        Me.tbx_comment.Size = New System.Drawing.Size(363, 45)
        Me.tbx_comment.TabIndex = 2
        Me.tbx_comment.Text = ""
        '
        'tbx_result
        '
        Me.tbx_result.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_result.Location = New System.Drawing.Point(86, 45)
        Me.tbx_result.MaxLength = 8
        Me.tbx_result.Name = "tbx_result"
        Me.tbx_result.Size = New System.Drawing.Size(64, 20)
        Me.tbx_result.TabIndex = 0
        Me.tbx_result.Text = ""
        '
        'lbl_score
        '
        Me.lbl_score.Location = New System.Drawing.Point(86, 18)
        Me.lbl_score.Name = "lbl_score"
        Me.lbl_score.Size = New System.Drawing.Size(64, 15)
        Me.lbl_score.TabIndex = 12
        Me.lbl_score.Text = "0"
        Me.lbl_score.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DialogPvntVacChkEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(474, 241)
        Me.Controls.Add(Me.lbl_score)
        Me.Controls.Add(Me.tbx_result)
        Me.Controls.Add(Me.tbx_comment)
        Me.Controls.Add(Me.pnl_color)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntVacChkEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "詳細内容一覧"
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_color.ResumeLayout(False)
        Me.pnl_color.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnl_color As System.Windows.Forms.Panel
    Friend WithEvents tbx_comment As System.Windows.Forms.TextBox
    Friend WithEvents pnl_blue As System.Windows.Forms.Panel
    Friend WithEvents pnl_yellow As System.Windows.Forms.Panel
    Friend WithEvents pnl_red As System.Windows.Forms.Panel
    Friend WithEvents rbtn_color_blue As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_yellow As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_red As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_color_none As System.Windows.Forms.RadioButton
    Friend WithEvents tbx_result As System.Windows.Forms.TextBox
    Friend WithEvents lbl_score As System.Windows.Forms.Label
End Class
