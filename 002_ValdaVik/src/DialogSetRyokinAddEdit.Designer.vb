<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSetRyokinAddEdit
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
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_set_id = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbx_set_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.c1fg_ryokin = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbx_price = New System.Windows.Forms.TextBox()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.c1fg_detail = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_del_item = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_ryokin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_detail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 430)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(900, 50)
        Me.pnl_btns.TabIndex = 9
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(702, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "登録"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(799, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "セットNo"
        '
        'tbx_set_id
        '
        Me.tbx_set_id.Location = New System.Drawing.Point(88, 12)
        Me.tbx_set_id.MaxLength = 4
        Me.tbx_set_id.Name = "tbx_set_id"
        Me.tbx_set_id.Size = New System.Drawing.Size(60, 23)
        Me.tbx_set_id.TabIndex = 0
        Me.tbx_set_id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(170, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 18)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "セット名"
        '
        'tbx_set_name
        '
        Me.tbx_set_name.Location = New System.Drawing.Point(240, 12)
        Me.tbx_set_name.MaxLength = 40
        Me.tbx_set_name.Name = "tbx_set_name"
        Me.tbx_set_name.Size = New System.Drawing.Size(300, 23)
        Me.tbx_set_name.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "料金項目"
        '
        'c1fg_ryokin
        '
        Me.c1fg_ryokin.AllowEditing = False
        Me.c1fg_ryokin.Location = New System.Drawing.Point(12, 70)
        Me.c1fg_ryokin.Name = "c1fg_ryokin"
        Me.c1fg_ryokin.Rows.Count = 1
        Me.c1fg_ryokin.Size = New System.Drawing.Size(420, 350)
        Me.c1fg_ryokin.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(440, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 18)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "単価"
        '
        'tbx_price
        '
        Me.tbx_price.Location = New System.Drawing.Point(440, 200)
        Me.tbx_price.MaxLength = 9
        Me.tbx_price.Name = "tbx_price"
        Me.tbx_price.Size = New System.Drawing.Size(80, 23)
        Me.tbx_price.TabIndex = 3
        Me.tbx_price.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn_add_item
        '
        Me.btn_add_item.Location = New System.Drawing.Point(440, 230)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(80, 28)
        Me.btn_add_item.TabIndex = 4
        Me.btn_add_item.Text = "追加 →"
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(530, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 18)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "セット内容"
        '
        'c1fg_detail
        '
        Me.c1fg_detail.AllowEditing = False
        Me.c1fg_detail.Location = New System.Drawing.Point(530, 70)
        Me.c1fg_detail.Name = "c1fg_detail"
        Me.c1fg_detail.Rows.Count = 1
        Me.c1fg_detail.Size = New System.Drawing.Size(358, 316)
        Me.c1fg_detail.TabIndex = 5
        '
        'btn_del_item
        '
        Me.btn_del_item.Location = New System.Drawing.Point(808, 392)
        Me.btn_del_item.Name = "btn_del_item"
        Me.btn_del_item.Size = New System.Drawing.Size(80, 28)
        Me.btn_del_item.TabIndex = 6
        Me.btn_del_item.Text = "削除"
        Me.btn_del_item.UseVisualStyleBackColor = True
        '
        'DialogSetRyokinAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_del_item)
        Me.Controls.Add(Me.c1fg_detail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.tbx_price)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.c1fg_ryokin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbx_set_name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbx_set_id)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSetRyokinAddEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "セット料金の新規と編集"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_ryokin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_detail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_set_id As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbx_set_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents c1fg_ryokin As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbx_price As System.Windows.Forms.TextBox
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents c1fg_detail As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_del_item As System.Windows.Forms.Button
End Class
