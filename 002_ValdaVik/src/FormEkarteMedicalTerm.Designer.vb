<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEkarteMedicalTerm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEkarteMedicalTerm))
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_commit = New System.Windows.Forms.Button()
        Me.btn_save_temp = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg_cate_mid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fg_med_term = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_delete = New System.Windows.Forms.Button()
        Me.btn_edit = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_image = New System.Windows.Forms.Button()
        Me.btn_treat = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_med_rec = New System.Windows.Forms.Button()
        Me.btn_diag = New System.Windows.Forms.Button()
        Me.btn_symptom = New System.Windows.Forms.Button()
        Me.btn_chfcomp = New System.Windows.Forms.Button()
        Me.btn_cate_mid_del = New System.Windows.Forms.Button()
        Me.btn_cate_mid_edit = New System.Windows.Forms.Button()
        Me.btn_cate_mid_add = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_cate_mid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_med_term, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_commit)
        Me.pnl_btns.Controls.Add(Me.btn_save_temp)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 563)
        Me.pnl_btns.Name = W.ap.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(954, 50)
        Me.pnl_btns.TabIndex = 6
        '
        'btn_commit
        '
        Me.btn_commit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_commit.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_commit.Location = New System.Drawing.Point(562, 11)
        Me.btn_commit.Name = W.ap.cuj
        Me.btn_commit.Size = New System.Drawing.Size(126, 28)
        Me.btn_commit.TabIndex = 0
        Me.btn_commit.Text = W.ap.hzv
        Me.btn_commit.UseVisualStyleBackColor = True
        '
        'btn_save_temp
        '
        Me.btn_save_temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save_temp.AutoSize = True
        Me.btn_save_temp.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_save_temp.Location = New System.Drawing.Point(696, 11)
        Me.btn_save_temp.Name = W.ap.cul
        Me.btn_save_temp.Size = New System.Drawing.Size(150, 28)
        Me.btn_save_temp.TabIndex = 1
        Me.btn_save_temp.Text = W.ap.cum
        Me.btn_save_temp.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(853, 11)
        Me.btn_cancel.Name = W.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = W.ap.bvd
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_cate_mid
        '
        Me.c1fg_cate_mid.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_cate_mid.AllowEditing = False
        Me.c1fg_cate_mid.ColumnInfo = resources.GetString(W.ap.hzw)
        Me.c1fg_cate_mid.Font = New System.Drawing.Font(W.ap.bdg, 9.0!)
        Me.c1fg_cate_mid.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_cate_mid.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.c1fg_cate_mid.Location = New System.Drawing.Point(153, 14)
        Me.c1fg_cate_mid.Name = W.ap.hzx
        Me.c1fg_cate_mid.Rows.Count = 1
        Me.c1fg_cate_mid.Rows.DefaultSize = 22
        Me.c1fg_cate_mid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fg_cate_mid.Size = New System.Drawing.Size(164, 510)
        Me.c1fg_cate_mid.StyleInfo = resources.GetString(W.ap.hzy)
        Me.c1fg_cate_mid.TabIndex = 1
        '
        'c1fg_med_term
        '
        Me.c1fg_med_term.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.Rows
        Me.c1fg_med_term.AllowEditing = False
        Me.c1fg_med_term.ColumnInfo = resources.GetString(W.ap.hzz)
        Me.c1fg_med_term.ExtendLastCol = True
        Me.c1fg_med_term.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.c1fg_med_term.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.c1fg_med_term.Location = New System.Drawing.Point(336, 14)
        Me.c1fg_med_term.Name = W.ap.iaa
        Me.c1fg_med_term.Rows.Count = 1
        Me.c1fg_med_term.Rows.DefaultSize = 22
        Me.c1fg_med_term.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_med_term.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_med_term.Size = New System.Drawing.Size(600, 510)
        Me.c1fg_med_term.TabIndex = 2
        '
        'btn_delete
        '
        Me.btn_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete.Enabled = False
        Me.btn_delete.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete.Location = New System.Drawing.Point(886, 526)
        Me.btn_delete.Name = W.ap.gpw
        Me.btn_delete.Size = New System.Drawing.Size(50, 25)
        Me.btn_delete.TabIndex = 5
        Me.btn_delete.Text = W.ap.bdi
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'btn_edit
        '
        Me.btn_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit.Enabled = False
        Me.btn_edit.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit.Location = New System.Drawing.Point(834, 526)
        Me.btn_edit.Name = W.ap.dcy
        Me.btn_edit.Size = New System.Drawing.Size(50, 25)
        Me.btn_edit.TabIndex = 4
        Me.btn_edit.Text = W.ap.bdk
        Me.btn_edit.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add.Location = New System.Drawing.Point(782, 526)
        Me.btn_add.Name = W.ap.dcx
        Me.btn_add.Size = New System.Drawing.Size(50, 25)
        Me.btn_add.TabIndex = 3
        Me.btn_add.Text = W.ap.bdm
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = W.ap.bdd
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_image)
        Me.GroupBox1.Controls.Add(Me.btn_treat)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_med_rec)
        Me.GroupBox1.Controls.Add(Me.btn_diag)
        Me.GroupBox1.Controls.Add(Me.btn_symptom)
        Me.GroupBox1.Controls.Add(Me.btn_chfcomp)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 6)
        Me.GroupBox1.Name = W.ap.bde
        Me.GroupBox1.Size = New System.Drawing.Size(120, 281)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = W.ap.cal
        '
        'btn_image
        '
        Me.btn_image.Location = New System.Drawing.Point(20, 235)
        Me.btn_image.Name = W.ap.iab
        Me.btn_image.Size = New System.Drawing.Size(80, 28)
        Me.btn_image.TabIndex = 5
        Me.btn_image.Text = W.ap.iac
        Me.btn_image.UseVisualStyleBackColor = True
        '
        'btn_treat
        '
        Me.btn_treat.Location = New System.Drawing.Point(20, 153)
        Me.btn_treat.Name = W.ap.iad
        Me.btn_treat.Size = New System.Drawing.Size(80, 28)
        Me.btn_treat.TabIndex = 3
        Me.btn_treat.Text = W.ap.iae
        Me.btn_treat.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(W.ap.bdz, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 1)
        Me.Label2.Name = W.ap.bee
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = W.ap.cal
        '
        'btn_med_rec
        '
        Me.btn_med_rec.Location = New System.Drawing.Point(20, 194)
        Me.btn_med_rec.Name = W.ap.iaf
        Me.btn_med_rec.Size = New System.Drawing.Size(80, 28)
        Me.btn_med_rec.TabIndex = 4
        Me.btn_med_rec.Text = W.ap.iag
        Me.btn_med_rec.UseVisualStyleBackColor = True
        '
        'btn_diag
        '
        Me.btn_diag.Location = New System.Drawing.Point(20, 112)
        Me.btn_diag.Name = W.ap.iah
        Me.btn_diag.Size = New System.Drawing.Size(80, 28)
        Me.btn_diag.TabIndex = 2
        Me.btn_diag.Text = W.ap.iai
        Me.btn_diag.UseVisualStyleBackColor = True
        '
        'btn_symptom
        '
        Me.btn_symptom.Location = New System.Drawing.Point(20, 71)
        Me.btn_symptom.Name = W.ap.iaj
        Me.btn_symptom.Size = New System.Drawing.Size(80, 28)
        Me.btn_symptom.TabIndex = 1
        Me.btn_symptom.Text = W.ap.iak
        Me.btn_symptom.UseVisualStyleBackColor = True
        '
        'btn_chfcomp
        '
        Me.btn_chfcomp.Location = New System.Drawing.Point(20, 30)
        Me.btn_chfcomp.Name = W.ap.ial
        Me.btn_chfcomp.Size = New System.Drawing.Size(80, 28)
        Me.btn_chfcomp.TabIndex = 0
        Me.btn_chfcomp.Text = W.ap.iam
        Me.btn_chfcomp.UseVisualStyleBackColor = True
        '
        'btn_cate_mid_del
        '
        Me.btn_cate_mid_del.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cate_mid_del.Location = New System.Drawing.Point(272, 526)
        Me.btn_cate_mid_del.Name = W.ap.ian
        Me.btn_cate_mid_del.Size = New System.Drawing.Size(45, 25)
        Me.btn_cate_mid_del.TabIndex = 27
        Me.btn_cate_mid_del.Text = W.ap.bdi
        Me.btn_cate_mid_del.UseVisualStyleBackColor = True
        Me.btn_cate_mid_del.Visible = False
        '
        'btn_cate_mid_edit
        '
        Me.btn_cate_mid_edit.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cate_mid_edit.Location = New System.Drawing.Point(272, 526)
        Me.btn_cate_mid_edit.Name = W.ap.iao
        Me.btn_cate_mid_edit.Size = New System.Drawing.Size(45, 25)
        Me.btn_cate_mid_edit.TabIndex = 28
        Me.btn_cate_mid_edit.Text = W.ap.bdk
        Me.btn_cate_mid_edit.UseVisualStyleBackColor = True
        '
        'btn_cate_mid_add
        '
        Me.btn_cate_mid_add.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cate_mid_add.Location = New System.Drawing.Point(225, 526)
        Me.btn_cate_mid_add.Name = W.ap.iap
        Me.btn_cate_mid_add.Size = New System.Drawing.Size(45, 25)
        Me.btn_cate_mid_add.TabIndex = 29
        Me.btn_cate_mid_add.Text = W.ap.bdm
        Me.btn_cate_mid_add.UseVisualStyleBackColor = True
        '
        'FormEkarteMedicalTerm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(954, 613)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_cate_mid_add)
        Me.Controls.Add(Me.btn_cate_mid_edit)
        Me.Controls.Add(Me.btn_cate_mid_del)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.btn_edit)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.c1fg_med_term)
        Me.Controls.Add(Me.c1fg_cate_mid)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = W.ap.iaq
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.due
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        CType(Me.c1fg_cate_mid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_med_term, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_commit As System.Windows.Forms.Button
    Friend WithEvents btn_save_temp As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_cate_mid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fg_med_term As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents btn_edit As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_med_rec As System.Windows.Forms.Button
    Friend WithEvents btn_diag As System.Windows.Forms.Button
    Friend WithEvents btn_symptom As System.Windows.Forms.Button
    Friend WithEvents btn_chfcomp As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_cate_mid_del As System.Windows.Forms.Button
    Friend WithEvents btn_cate_mid_edit As System.Windows.Forms.Button
    Friend WithEvents btn_cate_mid_add As System.Windows.Forms.Button
    Friend WithEvents btn_treat As System.Windows.Forms.Button
    Friend WithEvents btn_image As System.Windows.Forms.Button
End Class
