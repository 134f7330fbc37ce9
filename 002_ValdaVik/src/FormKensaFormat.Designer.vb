<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKensaFormat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKensaFormat))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_format_items = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_delete_format = New System.Windows.Forms.Button()
        Me.btn_edit_format = New System.Windows.Forms.Button()
        Me.c1fg_format = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.ddbtn_new_format = New ValdaVik.DropDownButton()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_format_items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_format, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 456)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(959, 50)
        Me.pnl_btns.TabIndex = 5
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(761, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "保存"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(858, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_format_items
        '
        Me.c1fg_format_items.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_format_items.AllowEditing = False
        Me.c1fg_format_items.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_format_items.ColumnInfo = resources.GetString("c1fg_format_items.ColumnInfo")
        Me.c1fg_format_items.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_format_items.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.c1fg_format_items.Location = New System.Drawing.Point(315, 38)
        Me.c1fg_format_items.Name = "c1fg_format_items"
        Me.c1fg_format_items.Rows.Count = 1
        Me.c1fg_format_items.Rows.DefaultSize = 22
        Me.c1fg_format_items.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_format_items.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_format_items.Size = New System.Drawing.Size(625, 400)
        Me.c1fg_format_items.StyleInfo = resources.GetString("c1fg_format_items.StyleInfo")
        Me.c1fg_format_items.TabIndex = 4
        '
        'btn_delete_format
        '
        Me.btn_delete_format.Location = New System.Drawing.Point(224, 354)
        Me.btn_delete_format.Name = "btn_delete_format"
        Me.btn_delete_format.Size = New System.Drawing.Size(75, 25)
        Me.btn_delete_format.TabIndex = 3
        Me.btn_delete_format.Text = "削除"
        Me.btn_delete_format.UseVisualStyleBackColor = True
        '
        'btn_edit_format
        '
        Me.btn_edit_format.Location = New System.Drawing.Point(147, 354)
        Me.btn_edit_format.Name = "btn_edit_format"
        Me.btn_edit_format.Size = New System.Drawing.Size(75, 25)
        Me.btn_edit_format.TabIndex = 2
        Me.btn_edit_format.Text = "編集"
        Me.btn_edit_format.UseVisualStyleBackColor = True
        '
        'c1fg_format
        '
        Me.c1fg_format.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_format.ColumnInfo = resources.GetString("c1fg_format.ColumnInfo")
        Me.c1fg_format.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_format.Location = New System.Drawing.Point(18, 38)
        Me.c1fg_format.Name = "c1fg_format"
        Me.c1fg_format.Rows.Count = 1
        Me.c1fg_format.Rows.DefaultSize = 22
        Me.c1fg_format.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_format.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_format.Size = New System.Drawing.Size(280, 312)
        Me.c1fg_format.StyleInfo = resources.GetString("c1fg_format.StyleInfo")
        Me.c1fg_format.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 17)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "登録フォーマット"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 7.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Tomato
        Me.Label1.Location = New System.Drawing.Point(17, 383)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "※フォーマット名をドラッグすると位置を移動できます"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(314, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "フォーマット"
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
        'ddbtn_new_format
        '
        Me.ddbtn_new_format.LinePosX = 18
        Me.ddbtn_new_format.Location = New System.Drawing.Point(68, 354)
        Me.ddbtn_new_format.Name = "ddbtn_new_format"
        Me.ddbtn_new_format.Size = New System.Drawing.Size(75, 25)
        Me.ddbtn_new_format.TabIndex = 1
        Me.ddbtn_new_format.Text = "新規"
        Me.ddbtn_new_format.UseVisualStyleBackColor = True
        '
        'FormKensaFormat
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(959, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.ddbtn_new_format)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.c1fg_format)
        Me.Controls.Add(Me.btn_delete_format)
        Me.Controls.Add(Me.btn_edit_format)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.c1fg_format_items)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormKensaFormat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "血液検査フォーマットマスタ"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_format_items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_format, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_delete_format As System.Windows.Forms.Button
    Friend WithEvents btn_edit_format As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ddbtn_new_format As DropDownButton
    Friend WithEvents btn_dummy As Button
    Private WithEvents c1fg_format_items As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents c1fg_format As C1.Win.C1FlexGrid.C1FlexGrid
End Class
