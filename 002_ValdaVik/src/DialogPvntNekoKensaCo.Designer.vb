<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntNekoKensaCo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntNekoKensaCo))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_neko_kensa_co = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_delete_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_neko_kensa_co, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 442)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(804, 50)
        Me.Panel2.TabIndex = 4
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(606, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "更新"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(703, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "閉じる"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_neko_kensa_co
        '
        Me.c1fg_neko_kensa_co.AllowEditing = False
        Me.c1fg_neko_kensa_co.ColumnInfo = resources.GetString("c1fg_neko_kensa_co.ColumnInfo")
        Me.c1fg_neko_kensa_co.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.c1fg_neko_kensa_co.Location = New System.Drawing.Point(20, 20)
        Me.c1fg_neko_kensa_co.Name = "c1fg_neko_kensa_co"
        Me.c1fg_neko_kensa_co.Rows.Count = 1
        Me.c1fg_neko_kensa_co.Rows.DefaultSize = 22
        Me.c1fg_neko_kensa_co.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_neko_kensa_co.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_neko_kensa_co.Size = New System.Drawing.Size(764, 374)
        Me.c1fg_neko_kensa_co.StyleInfo = resources.GetString("c1fg_neko_kensa_co.StyleInfo")
        Me.c1fg_neko_kensa_co.TabIndex = 0
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_item.Location = New System.Drawing.Point(714, 397)
        Me.btn_delete_item.Name = "btn_delete_item"
        Me.btn_delete_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_delete_item.TabIndex = 3
        Me.btn_delete_item.Text = "削除"
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_item.Location = New System.Drawing.Point(641, 397)
        Me.btn_edit_item.Name = "btn_edit_item"
        Me.btn_edit_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_edit_item.TabIndex = 2
        Me.btn_edit_item.Text = "編集"
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_item.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_item.Location = New System.Drawing.Point(568, 397)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(70, 25)
        Me.btn_add_item.TabIndex = 1
        Me.btn_add_item.Text = "追加"
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'DialogPvntNekoKensaCo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_delete_item)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.c1fg_neko_kensa_co)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntNekoKensaCo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "一般名検査項目登録"
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_neko_kensa_co, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_neko_kensa_co As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
End Class
