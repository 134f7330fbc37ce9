<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogDmPrtSetting
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_typical = New System.Windows.Forms.GroupBox()
        Me.cbx_caption = New System.Windows.Forms.CheckBox()
        Me.cbx_date = New System.Windows.Forms.CheckBox()
        Me.cbx_petname = New System.Windows.Forms.CheckBox()
        Me.cbx_barcode = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_typical.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_next)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 342)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(502, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_next
        '
        Me.btn_next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_next.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_next.Location = New System.Drawing.Point(304, 11)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(90, 28)
        Me.btn_next.TabIndex = 0
        Me.btn_next.Text = "次へ(&N)"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(401, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル(&C)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_typical
        '
        Me.gbx_typical.Controls.Add(Me.cbx_caption)
        Me.gbx_typical.Controls.Add(Me.cbx_date)
        Me.gbx_typical.Controls.Add(Me.cbx_petname)
        Me.gbx_typical.Controls.Add(Me.cbx_barcode)
        Me.gbx_typical.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_typical.Location = New System.Drawing.Point(20, 51)
        Me.gbx_typical.Name = "gbx_typical"
        Me.gbx_typical.Size = New System.Drawing.Size(286, 136)
        Me.gbx_typical.TabIndex = 0
        Me.gbx_typical.TabStop = False
        Me.gbx_typical.Text = "設定項目"
        '
        'cbx_caption
        '
        Me.cbx_caption.AutoSize = True
        Me.cbx_caption.Checked = True
        Me.cbx_caption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_caption.Location = New System.Drawing.Point(15, 102)
        Me.cbx_caption.Name = "cbx_caption"
        Me.cbx_caption.Size = New System.Drawing.Size(123, 22)
        Me.cbx_caption.TabIndex = 3
        Me.cbx_caption.Text = "キャプション"
        Me.cbx_caption.UseVisualStyleBackColor = True
        '
        'cbx_date
        '
        Me.cbx_date.AutoSize = True
        Me.cbx_date.Checked = True
        Me.cbx_date.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_date.Location = New System.Drawing.Point(15, 76)
        Me.cbx_date.Name = "cbx_date"
        Me.cbx_date.Size = New System.Drawing.Size(51, 22)
        Me.cbx_date.TabIndex = 2
        Me.cbx_date.Text = "日付"
        Me.cbx_date.UseVisualStyleBackColor = True
        '
        'cbx_petname
        '
        Me.cbx_petname.AutoSize = True
        Me.cbx_petname.Checked = True
        Me.cbx_petname.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_petname.Location = New System.Drawing.Point(15, 50)
        Me.cbx_petname.Name = "cbx_petname"
        Me.cbx_petname.Size = New System.Drawing.Size(75, 22)
        Me.cbx_petname.TabIndex = 1
        Me.cbx_petname.Text = "ペット名"
        Me.cbx_petname.UseVisualStyleBackColor = True
        '
        'cbx_barcode
        '
        Me.cbx_barcode.AutoSize = True
        Me.cbx_barcode.Checked = True
        Me.cbx_barcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_barcode.Location = New System.Drawing.Point(15, 24)
        Me.cbx_barcode.Name = "cbx_barcode"
        Me.cbx_barcode.Size = New System.Drawing.Size(159, 22)
        Me.cbx_barcode.TabIndex = 0
        Me.cbx_barcode.Text = "カルテIDバーコード"
        Me.cbx_barcode.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 18)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "ポストカードに印字する項目を選択してください"
        '
        'DialogDmPrtSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(502, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbx_typical)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogDmPrtSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印字項目"
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_typical.ResumeLayout(False)
        Me.gbx_typical.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_typical As System.Windows.Forms.GroupBox
    Friend WithEvents cbx_caption As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_date As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_petname As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_barcode As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
