<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDmComment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDmComment))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.c1fg_type = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_dm_co_delete = New System.Windows.Forms.Button()
        Me.c1fg_comment = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_dm_co_edit = New System.Windows.Forms.Button()
        Me.btn_dm_co_add = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1fg_type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_comment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 512)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1064, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(866, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "(13:OK)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(963, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "(Esc)"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.c1fg_type)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(154, 198)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "コメント種別"
        '
        'c1fg_type
        '
        Me.c1fg_type.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_type.AllowEditing = False
        Me.c1fg_type.ColumnInfo = resources.GetString("c1fg_type.ColumnInfo")
        Me.c1fg_type.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_type.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_type.Name = "c1fg_type"
        Me.c1fg_type.Rows.Count = 1
        Me.c1fg_type.Rows.DefaultSize = 22
        Me.c1fg_type.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_type.Size = New System.Drawing.Size(127, 159)
        Me.c1fg_type.StyleInfo = resources.GetString("c1fg_type.StyleInfo")
        Me.c1fg_type.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_dm_co_delete)
        Me.GroupBox2.Controls.Add(Me.c1fg_comment)
        Me.GroupBox2.Controls.Add(Me.btn_dm_co_edit)
        Me.GroupBox2.Controls.Add(Me.btn_dm_co_add)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(186, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(859, 490)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "コメント情報"
        '
        'btn_dm_co_delete
        '
        Me.btn_dm_co_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dm_co_delete.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_co_delete.Location = New System.Drawing.Point(789, 451)
        Me.btn_dm_co_delete.Name = "btn_dm_co_delete"
        Me.btn_dm_co_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_dm_co_delete.TabIndex = 3
        Me.btn_dm_co_delete.Text = "削除"
        Me.btn_dm_co_delete.UseVisualStyleBackColor = True
        '
        'c1fg_comment
        '
        Me.c1fg_comment.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_comment.AllowEditing = False
        Me.c1fg_comment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_comment.ColumnInfo = resources.GetString("c1fg_comment.ColumnInfo")
        Me.c1fg_comment.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.c1fg_comment.Location = New System.Drawing.Point(14, 24)
        Me.c1fg_comment.Name = "c1fg_comment"
        Me.c1fg_comment.Rows.Count = 1
        Me.c1fg_comment.Rows.DefaultSize = 22
        Me.c1fg_comment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_comment.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_comment.Size = New System.Drawing.Size(831, 424)
        Me.c1fg_comment.StyleInfo = resources.GetString("c1fg_comment.StyleInfo")
        Me.c1fg_comment.TabIndex = 0
        '
        'btn_dm_co_edit
        '
        Me.btn_dm_co_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dm_co_edit.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_co_edit.Location = New System.Drawing.Point(732, 451)
        Me.btn_dm_co_edit.Name = "btn_dm_co_edit"
        Me.btn_dm_co_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_dm_co_edit.TabIndex = 2
        Me.btn_dm_co_edit.Text = "修正"
        Me.btn_dm_co_edit.UseVisualStyleBackColor = True
        '
        'btn_dm_co_add
        '
        Me.btn_dm_co_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dm_co_add.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dm_co_add.Location = New System.Drawing.Point(675, 451)
        Me.btn_dm_co_add.Name = "btn_dm_co_add"
        Me.btn_dm_co_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_dm_co_add.TabIndex = 1
        Me.btn_dm_co_add.Text = "追加"
        Me.btn_dm_co_add.UseVisualStyleBackColor = True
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
        'FormDmComment
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1064, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDmComment"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "定型外コメント設定"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.c1fg_type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_comment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_type As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_dm_co_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_comment As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_dm_co_edit As System.Windows.Forms.Button
    Friend WithEvents btn_dm_co_add As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
