<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEkartePrescription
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEkartePrescription))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_file_io = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_commit = New System.Windows.Forms.Button()
        Me.btn_save_temp = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_ps = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtn_disp_checked_only = New System.Windows.Forms.RadioButton()
        Me.rbtn_disp_all = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_ps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_file_io)
        Me.pnl_btns.Controls.Add(Me.Button1)
        Me.pnl_btns.Controls.Add(Me.btn_commit)
        Me.pnl_btns.Controls.Add(Me.btn_save_temp)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 634)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(1274, 50)
        Me.pnl_btns.TabIndex = 4
        '
        'btn_file_io
        '
        Me.btn_file_io.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_file_io.Location = New System.Drawing.Point(27, 12)
        Me.btn_file_io.Name = "btn_file_io"
        Me.btn_file_io.Size = New System.Drawing.Size(100, 27)
        Me.btn_file_io.TabIndex = 47
        Me.btn_file_io.Text = "出力"
        Me.btn_file_io.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(27, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btn_commit
        '
        Me.btn_commit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_commit.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_commit.Location = New System.Drawing.Point(882, 11)
        Me.btn_commit.Name = "btn_commit"
        Me.btn_commit.Size = New System.Drawing.Size(126, 28)
        Me.btn_commit.TabIndex = 0
        Me.btn_commit.Text = "登録"
        Me.btn_commit.UseVisualStyleBackColor = True
        '
        'btn_save_temp
        '
        Me.btn_save_temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save_temp.AutoSize = True
        Me.btn_save_temp.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_save_temp.Location = New System.Drawing.Point(1016, 11)
        Me.btn_save_temp.Name = "btn_save_temp"
        Me.btn_save_temp.Size = New System.Drawing.Size(150, 28)
        Me.btn_save_temp.TabIndex = 1
        Me.btn_save_temp.Text = "一時保存"
        Me.btn_save_temp.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(1173, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "閉じる"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_ps
        '
        Me.c1fg_ps.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows
        Me.c1fg_ps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_ps.ColumnInfo = resources.GetString("c1fg_ps.ColumnInfo")
        Me.c1fg_ps.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_ps.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_ps.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.c1fg_ps.Location = New System.Drawing.Point(16, 43)
        Me.c1fg_ps.Name = "c1fg_ps"
        Me.c1fg_ps.Rows.Count = 1
        Me.c1fg_ps.Rows.DefaultSize = 22
        Me.c1fg_ps.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_ps.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_ps.Size = New System.Drawing.Size(1240, 554)
        Me.c1fg_ps.StyleInfo = resources.GetString("c1fg_ps.StyleInfo")
        Me.c1fg_ps.TabIndex = 0
        '
        'btn_delete
        '
        Me.btn_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete.Location = New System.Drawing.Point(1201, 599)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_delete.TabIndex = 3
        Me.btn_delete.Text = "削除"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'btn_edit
        '
        Me.btn_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit.Location = New System.Drawing.Point(1144, 599)
        Me.btn_edit.Name = "btn_edit"
        Me.btn_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_edit.TabIndex = 2
        Me.btn_edit.Text = "編集"
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add.Location = New System.Drawing.Point(1087, 599)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_add.TabIndex = 1
        Me.btn_add.Text = "新規"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rbtn_disp_checked_only)
        Me.Panel1.Controls.Add(Me.rbtn_disp_all)
        Me.Panel1.Location = New System.Drawing.Point(16, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 29)
        Me.Panel1.TabIndex = 6
        '
        'rbtn_disp_checked_only
        '
        Me.rbtn_disp_checked_only.AutoSize = True
        Me.rbtn_disp_checked_only.Location = New System.Drawing.Point(84, 4)
        Me.rbtn_disp_checked_only.Name = "rbtn_disp_checked_only"
        Me.rbtn_disp_checked_only.Size = New System.Drawing.Size(168, 19)
        Me.rbtn_disp_checked_only.TabIndex = 0
        Me.rbtn_disp_checked_only.TabStop = True
        Me.rbtn_disp_checked_only.Text = "選択された項目のみ一覧表示"
        Me.rbtn_disp_checked_only.UseVisualStyleBackColor = True
        '
        'rbtn_disp_all
        '
        Me.rbtn_disp_all.AutoSize = True
        Me.rbtn_disp_all.Location = New System.Drawing.Point(6, 4)
        Me.rbtn_disp_all.Name = "rbtn_disp_all"
        Me.rbtn_disp_all.Size = New System.Drawing.Size(70, 19)
        Me.rbtn_disp_all.TabIndex = 0
        Me.rbtn_disp_all.TabStop = True
        Me.rbtn_disp_all.Text = "全て表示"
        Me.rbtn_disp_all.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 607)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "列名を押すとソート、列の前後入れ替えは列間でドラッグ"
        '
        'FormEkartePrescription
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1274, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_edit)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.c1fg_ps)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormEkartePrescription"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "調剤リスト作成"
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.c1fg_ps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_commit As System.Windows.Forms.Button
    Friend WithEvents btn_save_temp As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_ps As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbtn_disp_checked_only As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_disp_all As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_file_io As System.Windows.Forms.Button
End Class
