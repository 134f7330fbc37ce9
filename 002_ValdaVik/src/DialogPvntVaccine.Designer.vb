<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntVaccine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntVaccine))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_vac = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbbx_kind = New System.Windows.Forms.ComboBox()
        Me.btn_delete_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtn_vactype_2 = New System.Windows.Forms.RadioButton()
        Me.rbtn_vactype_1 = New System.Windows.Forms.RadioButton()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_vac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 561)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(954, 50)
        Me.pnl_btns.TabIndex = 6
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(757, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "設定"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(853, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_vac
        '
        Me.c1fg_vac.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_vac.ColumnInfo = resources.GetString("c1fg_vac.ColumnInfo")
        Me.c1fg_vac.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_vac.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_vac.Location = New System.Drawing.Point(12, 46)
        Me.c1fg_vac.Name = "c1fg_vac"
        Me.c1fg_vac.Rows.Count = 1
        Me.c1fg_vac.Rows.DefaultSize = 22
        Me.c1fg_vac.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_vac.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_vac.Size = New System.Drawing.Size(922, 466)
        Me.c1fg_vac.StyleInfo = resources.GetString("c1fg_vac.StyleInfo")
        Me.c1fg_vac.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "動物の種類"
        '
        'cbbx_kind
        '
        Me.cbbx_kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_kind.FormattingEnabled = True
        Me.cbbx_kind.Location = New System.Drawing.Point(83, 13)
        Me.cbbx_kind.Name = "cbbx_kind"
        Me.cbbx_kind.Size = New System.Drawing.Size(102, 23)
        Me.cbbx_kind.TabIndex = 0
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_item.Location = New System.Drawing.Point(860, 517)
        Me.btn_delete_item.Name = "btn_delete_item"
        Me.btn_delete_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_delete_item.TabIndex = 5
        Me.btn_delete_item.Text = "削除"
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_item.Location = New System.Drawing.Point(779, 517)
        Me.btn_edit_item.Name = "btn_edit_item"
        Me.btn_edit_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_item.TabIndex = 4
        Me.btn_edit_item.Text = "編集"
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_item.Location = New System.Drawing.Point(698, 517)
        Me.btn_add_item.Name = "btn_add_item"
        Me.btn_add_item.Size = New System.Drawing.Size(75, 25)
        Me.btn_add_item.TabIndex = 3
        Me.btn_add_item.Text = "追加"
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rbtn_vactype_2)
        Me.Panel1.Controls.Add(Me.rbtn_vactype_1)
        Me.Panel1.Location = New System.Drawing.Point(216, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(172, 30)
        Me.Panel1.TabIndex = 1
        '
        'rbtn_vactype_2
        '
        Me.rbtn_vactype_2.AutoSize = True
        Me.rbtn_vactype_2.Location = New System.Drawing.Point(89, 5)
        Me.rbtn_vactype_2.Name = "rbtn_vactype_2"
        Me.rbtn_vactype_2.Size = New System.Drawing.Size(72, 19)
        Me.rbtn_vactype_2.TabIndex = 0
        Me.rbtn_vactype_2.TabStop = True
        Me.rbtn_vactype_2.Text = "屠畜予定"
        Me.rbtn_vactype_2.UseVisualStyleBackColor = True
        '
        'rbtn_vactype_1
        '
        Me.rbtn_vactype_1.AutoSize = True
        Me.rbtn_vactype_1.Location = New System.Drawing.Point(8, 5)
        Me.rbtn_vactype_1.Name = "rbtn_vactype_1"
        Me.rbtn_vactype_1.Size = New System.Drawing.Size(72, 19)
        Me.rbtn_vactype_1.TabIndex = 0
        Me.rbtn_vactype_1.TabStop = True
        Me.rbtn_vactype_1.Text = "伴侶動物"
        Me.rbtn_vactype_1.UseVisualStyleBackColor = True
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
        'DialogPvntVaccine
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(954, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbbx_kind)
        Me.Controls.Add(Me.btn_delete_item)
        Me.Controls.Add(Me.btn_edit_item)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_add_item)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.c1fg_vac)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogPvntVaccine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogPvntVaccine"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_vac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_vac As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbbx_kind As System.Windows.Forms.ComboBox
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbtn_vactype_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_vactype_1 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

End Class
