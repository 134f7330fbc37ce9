<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSpecEtcCreditCard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogSpecEtcCreditCard))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_delete_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.c1fg_creditcard = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnl_creditcard = New System.Windows.Forms.Panel()
        Me.cbx_is_use_creditcard = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_creditcard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_creditcard.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 552)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(318, 50)
        Me.Panel2.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(120, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "ＯＫ"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(217, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_item.Location = New System.Drawing.Point(174, 426)
        Me.btn_delete_item.Name = "btn_delete_item"
        Me.btn_delete_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_item.TabIndex = 3
        Me.btn_delete_item.Text = "削除"
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_item.Location = New System.Drawing.Point(108, 426)
        Me.btn_edit_item.Name = "btn_edit_item"
        Me.btn_edit_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_item.TabIndex = 2
        Me.btn_edit_item.Text = "編集"
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_item.Location = New System.Drawing.Point(42, 426)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_item.TabIndex = 1
        Me.btn_add_item.Text = "追加"
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'c1fg_creditcard
        '
        Me.c1fg_creditcard.ColumnInfo = resources.GetString("c1fg_creditcard.ColumnInfo")
        Me.c1fg_creditcard.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.c1fg_creditcard.Location = New System.Drawing.Point(0, 0)
        Me.c1fg_creditcard.Name = "c1fg_creditcard"
        Me.c1fg_creditcard.Rows.Count = 19
        Me.c1fg_creditcard.Rows.DefaultSize = 22
        Me.c1fg_creditcard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_creditcard.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_creditcard.Size = New System.Drawing.Size(238, 422)
        Me.c1fg_creditcard.StyleInfo = resources.GetString("c1fg_creditcard.StyleInfo")
        Me.c1fg_creditcard.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnl_creditcard)
        Me.GroupBox1.Controls.Add(Me.cbx_is_use_creditcard)
        Me.GroupBox1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 520)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "クレジットカード"
        '
        'pnl_creditcard
        '
        Me.pnl_creditcard.Controls.Add(Me.c1fg_creditcard)
        Me.pnl_creditcard.Controls.Add(Me.btn_delete_item)
        Me.pnl_creditcard.Controls.Add(Me.btn_edit_item)
        Me.pnl_creditcard.Controls.Add(Me.btn_add_item)
        Me.pnl_creditcard.Location = New System.Drawing.Point(20, 57)
        Me.pnl_creditcard.Name = "pnl_creditcard"
        Me.pnl_creditcard.Size = New System.Drawing.Size(238, 460)
        Me.pnl_creditcard.TabIndex = 1
        '
        'cbx_is_use_creditcard
        '
        Me.cbx_is_use_creditcard.AutoSize = True
        Me.cbx_is_use_creditcard.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_is_use_creditcard.Location = New System.Drawing.Point(23, 28)
        Me.cbx_is_use_creditcard.Name = "cbx_is_use_creditcard"
        Me.cbx_is_use_creditcard.Size = New System.Drawing.Size(200, 19)
        Me.cbx_is_use_creditcard.TabIndex = 0
        Me.cbx_is_use_creditcard.Text = "クレジットカードの情報を記録・表示する"
        Me.cbx_is_use_creditcard.UseVisualStyleBackColor = True
        '
        'DialogSpecEtcCreditCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(318, 602)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSpecEtcCreditCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "クレジットカード"
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_creditcard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_creditcard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents c1fg_creditcard As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbx_is_use_creditcard As System.Windows.Forms.CheckBox
    Friend WithEvents pnl_creditcard As System.Windows.Forms.Panel
End Class
