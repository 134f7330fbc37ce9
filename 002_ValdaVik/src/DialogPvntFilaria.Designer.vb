<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntFilaria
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntFilaria))
    Me.pnl_btns = New System.Windows.Forms.Panel()
    Me.btn_ok = New System.Windows.Forms.Button()
    Me.btn_cancel = New System.Windows.Forms.Button()
    Me.cbbx_kind = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.c1fg_fila = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.btn_delete_item = New System.Windows.Forms.Button()
    Me.btn_edit_item = New System.Windows.Forms.Button()
    Me.btn_add_item = New System.Windows.Forms.Button()
    Me.pnl_btns.SuspendLayout()
    CType(Me.c1fg_fila, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'pnl_btns
    '
    Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
    Me.pnl_btns.Controls.Add(Me.btn_ok)
    Me.pnl_btns.Controls.Add(Me.btn_cancel)
    Me.pnl_btns.Location = New System.Drawing.Point(0, 468)
    Me.pnl_btns.Name = "pnl_btns"
    Me.pnl_btns.Size = New System.Drawing.Size(494, 50)
    Me.pnl_btns.TabIndex = 5
    '
    'btn_ok
    '
    Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_ok.Font = New System.Drawing.Font("ｺﾞｼｯｸ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn_ok.Location = New System.Drawing.Point(297, 11)
    Me.btn_ok.Name = "btn_ok"
    Me.btn_ok.Size = New System.Drawing.Size(90, 28)
    Me.btn_ok.TabIndex = 0
    Me.btn_ok.Text = "ＯＫ"
    Me.btn_ok.UseVisualStyleBackColor = True
    '
    'btn_cancel
    '
    Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_cancel.Font = New System.Drawing.Font("ｺﾞｼｯｸ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.btn_cancel.Location = New System.Drawing.Point(393, 11)
    Me.btn_cancel.Name = "btn_cancel"
    Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
    Me.btn_cancel.TabIndex = 1
    Me.btn_cancel.Text = "キャンセル"
    Me.btn_cancel.UseVisualStyleBackColor = True
    '
    'cbbx_kind
    '
    Me.cbbx_kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbbx_kind.FormattingEnabled = True
    Me.cbbx_kind.Location = New System.Drawing.Point(81, 13)
    Me.cbbx_kind.Name = "cbbx_kind"
    Me.cbbx_kind.Size = New System.Drawing.Size(102, 23)
    Me.cbbx_kind.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(16, 17)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(67, 15)
    Me.Label1.TabIndex = 6
    Me.Label1.Text = "(種　　別)"
    '
    'c1fg_fila
    '
    Me.c1fg_fila.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.c1fg_fila.ColumnInfo = resources.GetString("c1fg_fila.ColumnInfo")
    Me.c1fg_fila.Font = New System.Drawing.Font("ｺﾞｼｯｸ", 9.0!)
    Me.c1fg_fila.Location = New System.Drawing.Point(18, 48)
    Me.c1fg_fila.Name = "c1fg_fila"
    Me.c1fg_fila.Rows.Count = 1
    Me.c1fg_fila.Rows.DefaultSize = 22
    Me.c1fg_fila.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.c1fg_fila.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
    Me.c1fg_fila.Size = New System.Drawing.Size(459, 378)
    Me.c1fg_fila.StyleInfo = resources.GetString("c1fg_fila.StyleInfo")
    Me.c1fg_fila.TabIndex = 1
    '
    'btn_delete_item
    '
    Me.btn_delete_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_delete_item.Location = New System.Drawing.Point(402, 430)
    Me.btn_delete_item.Name = "btn_delete_item"
    Me.btn_delete_item.Size = New System.Drawing.Size(75, 25)
    Me.btn_delete_item.TabIndex = 4
    Me.btn_delete_item.Text = "削除"
    Me.btn_delete_item.UseVisualStyleBackColor = True
    '
    'btn_edit_item
    '
    Me.btn_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_edit_item.Location = New System.Drawing.Point(321, 430)
    Me.btn_edit_item.Name = "btn_edit_item"
    Me.btn_edit_item.Size = New System.Drawing.Size(75, 25)
    Me.btn_edit_item.TabIndex = 3
    Me.btn_edit_item.Text = "編集"
    Me.btn_edit_item.UseVisualStyleBackColor = True
    '
    'btn_add_item
    '
    Me.btn_add_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btn_add_item.Location = New System.Drawing.Point(240, 430)
    Me.btn_add_item.Name = "btn_add_item"
    Me.btn_add_item.Size = New System.Drawing.Size(75, 25)
    Me.btn_add_item.TabIndex = 2
    Me.btn_add_item.Text = "追加"
    Me.btn_add_item.UseVisualStyleBackColor = True
    '
    'DialogPvntFilaria
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(494, 518)
    Me.ControlBox = False
    Me.Controls.Add(Me.btn_delete_item)
    Me.Controls.Add(Me.btn_edit_item)
    Me.Controls.Add(Me.btn_add_item)
    Me.Controls.Add(Me.c1fg_fila)
    Me.Controls.Add(Me.cbbx_kind)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.pnl_btns)
    Me.Font = New System.Drawing.Font("ｺﾞｼｯｸ", 9.0!)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "DialogPvntFilaria"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "予防（フィラリア）設定入力"
    Me.pnl_btns.ResumeLayout(False)
    CType(Me.c1fg_fila, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents cbbx_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c1fg_fila As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
End Class
