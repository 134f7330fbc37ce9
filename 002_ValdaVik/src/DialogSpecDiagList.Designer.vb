<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSpecDiagList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogSpecDiagList))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.gbx_diag_category = New System.Windows.Forms.GroupBox
        Me.lbl_warn_anicom = New System.Windows.Forms.Label
        Me.btn_delete_category = New System.Windows.Forms.Button
        Me.btn_edit_category = New System.Windows.Forms.Button
        Me.btn_add_category = New System.Windows.Forms.Button
        Me.c1fg_diag_category = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gbx_diag_name = New System.Windows.Forms.GroupBox
        Me.c1fg_diag_name = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btn_delete_diag_name = New System.Windows.Forms.Button
        Me.btn_edit_diag_name = New System.Windows.Forms.Button
        Me.btn_add_diag_name = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.gbx_diag_category.SuspendLayout()
        CType(Me.c1fg_diag_category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_diag_name.SuspendLayout()
        CType(Me.c1fg_diag_name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 580)
        Me.pnl_btns.Name = ""
        Me.pnl_btns.Size = New System.Drawing.Size(902, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(705, 11)
        Me.btn_ok.Name = ""
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = ""
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(801, 11)
        Me.btn_cancel.Name = ""
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = ""
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_diag_category
        '
        Me.gbx_diag_category.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbx_diag_category.Controls.Add(Me.lbl_warn_anicom)
        Me.gbx_diag_category.Controls.Add(Me.btn_delete_category)
        Me.gbx_diag_category.Controls.Add(Me.btn_edit_category)
        Me.gbx_diag_category.Controls.Add(Me.btn_add_category)
        Me.gbx_diag_category.Controls.Add(Me.c1fg_diag_category)
        Me.gbx_diag_category.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_diag_category.Location = New System.Drawing.Point(20, 20)
        Me.gbx_diag_category.Name = ""
        Me.gbx_diag_category.Size = New System.Drawing.Size(360, 538)
        Me.gbx_diag_category.TabIndex = 0
        Me.gbx_diag_category.TabStop = False
        Me.gbx_diag_category.Text = ""
        '
        'lbl_warn_anicom
        '
        Me.lbl_warn_anicom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_warn_anicom.AutoSize = True
        Me.lbl_warn_anicom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_warn_anicom.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_warn_anicom.Location = New System.Drawing.Point(41, 511)
        Me.lbl_warn_anicom.Name = ""
        Me.lbl_warn_anicom.Size = New System.Drawing.Size(299, 15)
        Me.lbl_warn_anicom.TabIndex = 54
        Me.lbl_warn_anicom.Text = ""
        '
        'btn_delete_category
        '
        Me.btn_delete_category.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_category.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_category.Location = New System.Drawing.Point(275, 478)
        Me.btn_delete_category.Name = ""
        Me.btn_delete_category.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_category.TabIndex = 3
        Me.btn_delete_category.Text = ""
        Me.btn_delete_category.UseVisualStyleBackColor = True
        '
        'btn_edit_category
        '
        Me.btn_edit_category.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_category.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_category.Location = New System.Drawing.Point(207, 478)
        Me.btn_edit_category.Name = ""
        Me.btn_edit_category.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_category.TabIndex = 2
        Me.btn_edit_category.Text = ""
        Me.btn_edit_category.UseVisualStyleBackColor = True
        '
        'btn_add_category
        '
        Me.btn_add_category.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_category.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_category.Location = New System.Drawing.Point(139, 478)
        Me.btn_add_category.Name = ""
        Me.btn_add_category.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_category.TabIndex = 1
        Me.btn_add_category.Text = ""
        Me.btn_add_category.UseVisualStyleBackColor = True
        '
        'c1fg_diag_category
        '
        Me.c1fg_diag_category.AllowEditing = False
        Me.c1fg_diag_category.ColumnInfo = resources.GetString("c1fg_diag_category.ColumnInfo")
        Me.c1fg_diag_category.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_diag_category.Location = New System.Drawing.Point(18, 30)
        Me.c1fg_diag_category.Name = ""
        Me.c1fg_diag_category.Rows.Count = 1
        Me.c1fg_diag_category.Rows.DefaultSize = 22
        Me.c1fg_diag_category.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_diag_category.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_diag_category.Size = New System.Drawing.Size(321, 444)
        Me.c1fg_diag_category.StyleInfo = resources.GetString("c1fg_diag_category.StyleInfo")
        Me.c1fg_diag_category.TabIndex = 0
        '
        'gbx_diag_name
        '
        Me.gbx_diag_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbx_diag_name.Controls.Add(Me.c1fg_diag_name)
        Me.gbx_diag_name.Controls.Add(Me.btn_delete_diag_name)
        Me.gbx_diag_name.Controls.Add(Me.btn_edit_diag_name)
        Me.gbx_diag_name.Controls.Add(Me.btn_add_diag_name)
        Me.gbx_diag_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_diag_name.Location = New System.Drawing.Point(397, 20)
        Me.gbx_diag_name.Name = ""
        Me.gbx_diag_name.Size = New System.Drawing.Size(487, 538)
        Me.gbx_diag_name.TabIndex = 1
        Me.gbx_diag_name.TabStop = False
        Me.gbx_diag_name.Text = ""
        '
        'c1fg_diag_name
        '
        Me.c1fg_diag_name.AllowEditing = False
        Me.c1fg_diag_name.ColumnInfo = resources.GetString("c1fg_diag_name.ColumnInfo")
        Me.c1fg_diag_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.c1fg_diag_name.Location = New System.Drawing.Point(18, 30)
        Me.c1fg_diag_name.Name = ""
        Me.c1fg_diag_name.Rows.Count = 1
        Me.c1fg_diag_name.Rows.DefaultSize = 22
        Me.c1fg_diag_name.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_diag_name.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_diag_name.Size = New System.Drawing.Size(451, 444)
        Me.c1fg_diag_name.StyleInfo = resources.GetString("c1fg_diag_name.StyleInfo")
        Me.c1fg_diag_name.TabIndex = 0
        '
        'btn_delete_diag_name
        '
        Me.btn_delete_diag_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_diag_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_diag_name.Location = New System.Drawing.Point(404, 478)
        Me.btn_delete_diag_name.Name = ""
        Me.btn_delete_diag_name.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_diag_name.TabIndex = 3
        Me.btn_delete_diag_name.Text = ""
        Me.btn_delete_diag_name.UseVisualStyleBackColor = True
        '
        'btn_edit_diag_name
        '
        Me.btn_edit_diag_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_diag_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_diag_name.Location = New System.Drawing.Point(336, 478)
        Me.btn_edit_diag_name.Name = ""
        Me.btn_edit_diag_name.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_diag_name.TabIndex = 2
        Me.btn_edit_diag_name.Text = ""
        Me.btn_edit_diag_name.UseVisualStyleBackColor = True
        '
        'btn_add_diag_name
        '
        Me.btn_add_diag_name.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_diag_name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_diag_name.Location = New System.Drawing.Point(268, 478)
        Me.btn_add_diag_name.Name = ""
        Me.btn_add_diag_name.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_diag_name.TabIndex = 1
        Me.btn_add_diag_name.Text = ""
        Me.btn_add_diag_name.UseVisualStyleBackColor = True
        '
        'DialogSpecDiagList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(902, 630)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbx_diag_name)
        Me.Controls.Add(Me.gbx_diag_category)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_diag_category.ResumeLayout(False)
        Me.gbx_diag_category.PerformLayout()
        CType(Me.c1fg_diag_category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_diag_name.ResumeLayout(False)
        CType(Me.c1fg_diag_name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_diag_category As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_diag_category As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gbx_diag_name As System.Windows.Forms.GroupBox
    Friend WithEvents btn_delete_category As System.Windows.Forms.Button
    Friend WithEvents btn_edit_category As System.Windows.Forms.Button
    Friend WithEvents btn_add_category As System.Windows.Forms.Button
    Friend WithEvents lbl_warn_anicom As System.Windows.Forms.Label
    Friend WithEvents c1fg_diag_name As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete_diag_name As System.Windows.Forms.Button
    Friend WithEvents btn_edit_diag_name As System.Windows.Forms.Button
    Friend WithEvents btn_add_diag_name As System.Windows.Forms.Button
End Class
