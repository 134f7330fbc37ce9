<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPetCommon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPetCommon))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_character = New System.Windows.Forms.GroupBox()
        Me.btn_likefood_delete = New System.Windows.Forms.Button()
        Me.btn_likefood_edit = New System.Windows.Forms.Button()
        Me.c1fg_likefood = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_likefood_add = New System.Windows.Forms.Button()
        Me.gbx_haircolor = New System.Windows.Forms.GroupBox()
        Me.btn_feedlot_delete = New System.Windows.Forms.Button()
        Me.c1fg_feedlot = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_feedlot_edit = New System.Windows.Forms.Button()
        Me.btn_feedlot_add = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_dietary_delete = New System.Windows.Forms.Button()
        Me.c1fg_dietary = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btn_dietary_edit = New System.Windows.Forms.Button()
        Me.btn_dietary_add = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.gbx_character.SuspendLayout()
        CType(Me.c1fg_likefood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_haircolor.SuspendLayout()
        CType(Me.c1fg_feedlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.c1fg_dietary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 532)
        Me.Panel2.Name = Global.ValdaVik.My.Resources.Common.Panel2
        Me.Panel2.Size = New System.Drawing.Size(871, 50)
        Me.Panel2.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_ok_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(673, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.Common.btn_ok_Name
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.Common.F12
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_cancel_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(770, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.Common.btn_cancel_Name
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.Common.ESC
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_character
        '
        Me.gbx_character.Controls.Add(Me.btn_likefood_delete)
        Me.gbx_character.Controls.Add(Me.btn_likefood_edit)
        Me.gbx_character.Controls.Add(Me.c1fg_likefood)
        Me.gbx_character.Controls.Add(Me.btn_likefood_add)
        Me.gbx_character.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.gbx_character_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_character.Location = New System.Drawing.Point(582, 11)
        Me.gbx_character.Name = Global.ValdaVik.My.Resources.Common.gbx_character_Name
        Me.gbx_character.Size = New System.Drawing.Size(268, 510)
        Me.gbx_character.TabIndex = 2
        Me.gbx_character.TabStop = False
        Me.gbx_character.Text = Global.ValdaVik.My.Resources.Common.gbx_character_Text
        '
        'btn_likefood_delete
        '
        Me.btn_likefood_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_likefood_delete.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_likefood_delete_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_likefood_delete.Location = New System.Drawing.Point(198, 475)
        Me.btn_likefood_delete.Name = Global.ValdaVik.My.Resources.Common.btn_likefood_delete_Name
        Me.btn_likefood_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_likefood_delete.TabIndex = 3
        Me.btn_likefood_delete.Text = Global.ValdaVik.My.Resources.Common.DELETE
        Me.btn_likefood_delete.UseVisualStyleBackColor = True
        '
        'btn_likefood_edit
        '
        Me.btn_likefood_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_likefood_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_likefood_edit_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_likefood_edit.Location = New System.Drawing.Point(141, 475)
        Me.btn_likefood_edit.Name = Global.ValdaVik.My.Resources.Common.btn_likefood_edit_Name
        Me.btn_likefood_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_likefood_edit.TabIndex = 2
        Me.btn_likefood_edit.Text = Global.ValdaVik.My.Resources.Common.EDIT
        Me.btn_likefood_edit.UseVisualStyleBackColor = True
        '
        'c1fg_likefood
        '
        Me.c1fg_likefood.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_likefood.AllowEditing = False
        Me.c1fg_likefood.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.c1fg_likefood.ColumnInfo = resources.GetString("c1fg_likefood.ColumnInfo")
        Me.c1fg_likefood.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.c1fg_likefood_Font_FamilyName, 9.0!)
        Me.c1fg_likefood.Location = New System.Drawing.Point(17, 27)
        Me.c1fg_likefood.Name = Global.ValdaVik.My.Resources.Common.c1fg_likefood_Name
        Me.c1fg_likefood.Rows.Count = 1
        Me.c1fg_likefood.Rows.DefaultSize = 22
        Me.c1fg_likefood.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_likefood.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_likefood.Size = New System.Drawing.Size(236, 446)
        Me.c1fg_likefood.StyleInfo = resources.GetString("c1fg_likefood.StyleInfo")
        Me.c1fg_likefood.TabIndex = 0
        '
        'btn_likefood_add
        '
        Me.btn_likefood_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_likefood_add.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_likefood_add_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_likefood_add.Location = New System.Drawing.Point(84, 475)
        Me.btn_likefood_add.Name = Global.ValdaVik.My.Resources.Common.btn_likefood_add_Name
        Me.btn_likefood_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_likefood_add.TabIndex = 1
        Me.btn_likefood_add.Text = Global.ValdaVik.My.Resources.Common.ADD
        Me.btn_likefood_add.UseVisualStyleBackColor = True
        '
        'gbx_haircolor
        '
        Me.gbx_haircolor.Controls.Add(Me.btn_feedlot_delete)
        Me.gbx_haircolor.Controls.Add(Me.c1fg_feedlot)
        Me.gbx_haircolor.Controls.Add(Me.btn_feedlot_edit)
        Me.gbx_haircolor.Controls.Add(Me.btn_feedlot_add)
        Me.gbx_haircolor.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.gbx_haircolor_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_haircolor.Location = New System.Drawing.Point(299, 11)
        Me.gbx_haircolor.Name = Global.ValdaVik.My.Resources.Common.gbx_haircolor_Name
        Me.gbx_haircolor.Size = New System.Drawing.Size(268, 510)
        Me.gbx_haircolor.TabIndex = 1
        Me.gbx_haircolor.TabStop = False
        Me.gbx_haircolor.Text = Global.ValdaVik.My.Resources.Common.gbx_haircolor_Text
        '
        'btn_feedlot_delete
        '
        Me.btn_feedlot_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_feedlot_delete.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_feedlot_delete_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_feedlot_delete.Location = New System.Drawing.Point(198, 474)
        Me.btn_feedlot_delete.Name = Global.ValdaVik.My.Resources.Common.btn_feedlot_delete_Name
        Me.btn_feedlot_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_feedlot_delete.TabIndex = 3
        Me.btn_feedlot_delete.Text = Global.ValdaVik.My.Resources.Common.DELETE
        Me.btn_feedlot_delete.UseVisualStyleBackColor = True
        '
        'c1fg_feedlot
        '
        Me.c1fg_feedlot.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_feedlot.AllowEditing = False
        Me.c1fg_feedlot.ColumnInfo = resources.GetString("c1fg_feedlot.ColumnInfo")
        Me.c1fg_feedlot.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.c1fg_feedlot_Font_FamilyName, 9.0!)
        Me.c1fg_feedlot.Location = New System.Drawing.Point(17, 27)
        Me.c1fg_feedlot.Name = Global.ValdaVik.My.Resources.Common.c1fg_feedlot_Name
        Me.c1fg_feedlot.Rows.Count = 1
        Me.c1fg_feedlot.Rows.DefaultSize = 22
        Me.c1fg_feedlot.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_feedlot.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_feedlot.Size = New System.Drawing.Size(236, 444)
        Me.c1fg_feedlot.StyleInfo = resources.GetString("c1fg_feedlot.StyleInfo")
        Me.c1fg_feedlot.TabIndex = 0
        '
        'btn_feedlot_edit
        '
        Me.btn_feedlot_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_feedlot_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_feedlot_edit_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_feedlot_edit.Location = New System.Drawing.Point(141, 474)
        Me.btn_feedlot_edit.Name = Global.ValdaVik.My.Resources.Common.btn_feedlot_edit_Name
        Me.btn_feedlot_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_feedlot_edit.TabIndex = 2
        Me.btn_feedlot_edit.Text = Global.ValdaVik.My.Resources.Common.EDIT
        Me.btn_feedlot_edit.UseVisualStyleBackColor = True
        '
        'btn_feedlot_add
        '
        Me.btn_feedlot_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_feedlot_add.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_feedlot_add_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_feedlot_add.Location = New System.Drawing.Point(84, 474)
        Me.btn_feedlot_add.Name = Global.ValdaVik.My.Resources.Common.btn_feedlot_add_Name
        Me.btn_feedlot_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_feedlot_add.TabIndex = 1
        Me.btn_feedlot_add.Text = Global.ValdaVik.My.Resources.Common.ADD
        Me.btn_feedlot_add.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_dietary_delete)
        Me.GroupBox2.Controls.Add(Me.c1fg_dietary)
        Me.GroupBox2.Controls.Add(Me.btn_dietary_edit)
        Me.GroupBox2.Controls.Add(Me.btn_dietary_add)
        Me.GroupBox2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.GroupBox2_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 11)
        Me.GroupBox2.Name = Global.ValdaVik.My.Resources.Common.GroupBox2_Name
        Me.GroupBox2.Size = New System.Drawing.Size(268, 510)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = Global.ValdaVik.My.Resources.Common.GroupBox2_Text
        '
        'btn_dietary_delete
        '
        Me.btn_dietary_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dietary_delete.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_dietary_delete_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dietary_delete.Location = New System.Drawing.Point(198, 474)
        Me.btn_dietary_delete.Name = Global.ValdaVik.My.Resources.Common.btn_dietary_delete_Name
        Me.btn_dietary_delete.Size = New System.Drawing.Size(55, 25)
        Me.btn_dietary_delete.TabIndex = 3
        Me.btn_dietary_delete.Text = Global.ValdaVik.My.Resources.Common.DELETE
        Me.btn_dietary_delete.UseVisualStyleBackColor = True
        '
        'c1fg_dietary
        '
        Me.c1fg_dietary.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_dietary.AllowEditing = False
        Me.c1fg_dietary.ColumnInfo = resources.GetString("c1fg_dietary.ColumnInfo")
        Me.c1fg_dietary.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.c1fg_dietary_Font_FamilyName, 9.0!)
        Me.c1fg_dietary.Location = New System.Drawing.Point(17, 27)
        Me.c1fg_dietary.Name = Global.ValdaVik.My.Resources.Common.c1fg_dietary_Name
        Me.c1fg_dietary.Rows.Count = 1
        Me.c1fg_dietary.Rows.DefaultSize = 22
        Me.c1fg_dietary.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_dietary.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_dietary.Size = New System.Drawing.Size(236, 444)
        Me.c1fg_dietary.StyleInfo = resources.GetString("c1fg_dietary.StyleInfo")
        Me.c1fg_dietary.TabIndex = 0
        '
        'btn_dietary_edit
        '
        Me.btn_dietary_edit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dietary_edit.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_dietary_edit_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dietary_edit.Location = New System.Drawing.Point(141, 474)
        Me.btn_dietary_edit.Name = Global.ValdaVik.My.Resources.Common.btn_dietary_edit_Name
        Me.btn_dietary_edit.Size = New System.Drawing.Size(55, 25)
        Me.btn_dietary_edit.TabIndex = 2
        Me.btn_dietary_edit.Text = Global.ValdaVik.My.Resources.Common.EDIT
        Me.btn_dietary_edit.UseVisualStyleBackColor = True
        '
        'btn_dietary_add
        '
        Me.btn_dietary_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_dietary_add.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.btn_dietary_add_Font_FamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_dietary_add.Location = New System.Drawing.Point(84, 474)
        Me.btn_dietary_add.Name = Global.ValdaVik.My.Resources.Common.btn_dietary_add_Name
        Me.btn_dietary_add.Size = New System.Drawing.Size(55, 25)
        Me.btn_dietary_add.TabIndex = 1
        Me.btn_dietary_add.Text = Global.ValdaVik.My.Resources.Common.ADD
        Me.btn_dietary_add.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.Master.btn_dummy_Name
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormPetCommon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(871, 582)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.gbx_character)
        Me.Controls.Add(Me.gbx_haircolor)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Common.FormPetCommonFontFamilyName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.Common.FormPetCommonName
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.Common.FormPetCommonText
        Me.Panel2.ResumeLayout(False)
        Me.gbx_character.ResumeLayout(False)
        CType(Me.c1fg_likefood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_haircolor.ResumeLayout(False)
        CType(Me.c1fg_feedlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.c1fg_dietary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_character As System.Windows.Forms.GroupBox
    Friend WithEvents btn_likefood_delete As System.Windows.Forms.Button
    Friend WithEvents btn_likefood_edit As System.Windows.Forms.Button
    Friend WithEvents c1fg_likefood As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_likefood_add As System.Windows.Forms.Button
    Friend WithEvents gbx_haircolor As System.Windows.Forms.GroupBox
    Friend WithEvents btn_feedlot_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_feedlot As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_feedlot_edit As System.Windows.Forms.Button
    Friend WithEvents btn_feedlot_add As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_dietary_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_dietary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_dietary_edit As System.Windows.Forms.Button
    Friend WithEvents btn_dietary_add As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
