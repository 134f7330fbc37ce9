<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogReserveLabel
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogReserveLabel))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_rsvlbl_delete = New System.Windows.Forms.Button()
        Me.btn_rsvlbl_edit = New System.Windows.Forms.Button()
        Me.btn_rsvlbl_add = New System.Windows.Forms.Button()
        Me.c1fg_rsvlbl = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_rsvlbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 372)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(278, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(80, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(177, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_rsvlbl_delete)
        Me.GroupBox2.Controls.Add(Me.btn_rsvlbl_edit)
        Me.GroupBox2.Controls.Add(Me.btn_rsvlbl_add)
        Me.GroupBox2.Controls.Add(Me.c1fg_rsvlbl)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 337)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "予約ラベル"
        '
        'btn_rsvlbl_delete
        '
        Me.btn_rsvlbl_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_rsvlbl_delete.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_rsvlbl_delete.Location = New System.Drawing.Point(173, 298)
        Me.btn_rsvlbl_delete.Name = "btn_rsvlbl_delete"
        Me.btn_rsvlbl_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_rsvlbl_delete.TabIndex = 3
        Me.btn_rsvlbl_delete.Text = "削除"
        Me.btn_rsvlbl_delete.UseVisualStyleBackColor = True
        '
        'btn_rsvlbl_edit
        '
        Me.btn_rsvlbl_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_rsvlbl_edit.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_rsvlbl_edit.Location = New System.Drawing.Point(117, 298)
        Me.btn_rsvlbl_edit.Name = "btn_rsvlbl_edit"
        Me.btn_rsvlbl_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_rsvlbl_edit.TabIndex = 2
        Me.btn_rsvlbl_edit.Text = "編集"
        Me.btn_rsvlbl_edit.UseVisualStyleBackColor = True
        '
        'btn_rsvlbl_add
        '
        Me.btn_rsvlbl_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_rsvlbl_add.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_rsvlbl_add.Location = New System.Drawing.Point(61, 298)
        Me.btn_rsvlbl_add.Name = "btn_rsvlbl_add"
        Me.btn_rsvlbl_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_rsvlbl_add.TabIndex = 1
        Me.btn_rsvlbl_add.Text = "追加"
        Me.btn_rsvlbl_add.UseVisualStyleBackColor = True
        '
        'c1fg_rsvlbl
        '
        Me.c1fg_rsvlbl.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_rsvlbl.AllowEditing = False
        Me.c1fg_rsvlbl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_rsvlbl.ColumnInfo = resources.GetString("c1fg_rsvlbl.ColumnInfo")
        Me.c1fg_rsvlbl.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.c1fg_rsvlbl.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_rsvlbl.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_rsvlbl.Name = "c1fg_rsvlbl"
        Me.c1fg_rsvlbl.Rows.Count = 12
        Me.c1fg_rsvlbl.Rows.DefaultSize = 22
        Me.c1fg_rsvlbl.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_rsvlbl.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_rsvlbl.Size = New System.Drawing.Size(212, 268)
        Me.c1fg_rsvlbl.StyleInfo = resources.GetString("c1fg_rsvlbl.StyleInfo")
        Me.c1fg_rsvlbl.TabIndex = 0
        '
        'DialogReserveLabel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(278, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogReserveLabel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "予約ラベル名設定"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_rsvlbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btn_rsvlbl_delete As Button
    Friend WithEvents btn_rsvlbl_edit As Button
    Friend WithEvents btn_rsvlbl_add As Button
    Friend WithEvents c1fg_rsvlbl As C1.Win.C1FlexGrid.C1FlexGrid
End Class
