<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVetStaff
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVetStaff))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.c1fg_vet = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.c1fg_staff = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_vet_by_attending = New System.Windows.Forms.Label
        Me.btn_delete_vet = New System.Windows.Forms.Button
        Me.btn_edit_vet = New System.Windows.Forms.Button
        Me.btn_add_vet = New System.Windows.Forms.Button
        Me.btn_delete_staff = New System.Windows.Forms.Button
        Me.btn_edit_staff = New System.Windows.Forms.Button
        Me.btn_add_staff = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        CType(Me.c1fg_vet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fg_staff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 452)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(836, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(638, 11)
        Me.btn_ok.Name = My.Resources.Resource.btn_ok
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = My.Resources.Resource.ript_ok
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(735, 11)
        Me.btn_cancel.Name = My.Resources.Resource.btn_cancel
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = My.Resources.Resource.ript_cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_vet
        '
        Me.c1fg_vet.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_vet.AllowEditing = False
        Me.c1fg_vet.ColumnInfo = resources.GetString("c1fg_vet.ColumnInfo")
        Me.c1fg_vet.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!)
        Me.c1fg_vet.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_vet.Name = My.Resources.Resource.c1fg_vet
        Me.c1fg_vet.Rows.Count = 1
        Me.c1fg_vet.Rows.DefaultSize = 22
        Me.c1fg_vet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_vet.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_vet.Size = New System.Drawing.Size(403, 268)
        Me.c1fg_vet.StyleInfo = resources.GetString("c1fg_vet.StyleInfo")
        Me.c1fg_vet.TabIndex = 0
        '
        'c1fg_staff
        '
        Me.c1fg_staff.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_staff.AllowEditing = False
        Me.c1fg_staff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fg_staff.ColumnInfo = resources.GetString("c1fg_staff.ColumnInfo")
        Me.c1fg_staff.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!)
        Me.c1fg_staff.Location = New System.Drawing.Point(16, 27)
        Me.c1fg_staff.Name = My.Resources.Resource.c1fg_staff
        Me.c1fg_staff.Rows.Count = 1
        Me.c1fg_staff.Rows.DefaultSize = 22
        Me.c1fg_staff.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_staff.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg_staff.Size = New System.Drawing.Size(320, 268)
        Me.c1fg_staff.StyleInfo = resources.GetString("c1fg_staff.StyleInfo")
        Me.c1fg_staff.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(8, 330)
        Me.Label3.Name = My.Resources.Resource.Label3
        Me.Label3.Size = New System.Drawing.Size(19, 15)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = My.Resources.Resource.symbol_colon
        '
        'lbl_vet_by_attending
        '
        Me.lbl_vet_by_attending.AutoSize = True
        Me.lbl_vet_by_attending.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 8.0!)
        Me.lbl_vet_by_attending.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_vet_by_attending.Location = New System.Drawing.Point(19, 359)
        Me.lbl_vet_by_attending.Name = My.Resources.Resource.lbl_vet_by_attending
        Me.lbl_vet_by_attending.Size = New System.Drawing.Size(113, 14)
        Me.lbl_vet_by_attending.TabIndex = 46
        Me.lbl_vet_by_attending.Text = My.Resources.Resource.boolean_batu
        '
        'btn_delete_vet
        '
        Me.btn_delete_vet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_vet.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_vet.Location = New System.Drawing.Point(354, 298)
        Me.btn_delete_vet.Name = My.Resources.Resource.btn_delete_vet
        Me.btn_delete_vet.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_vet.TabIndex = 3
        Me.btn_delete_vet.Text = My.Resources.Resource.btn_delete
        Me.btn_delete_vet.UseVisualStyleBackColor = True
        '
        'btn_edit_vet
        '
        Me.btn_edit_vet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_vet.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_vet.Location = New System.Drawing.Point(286, 298)
        Me.btn_edit_vet.Name = My.Resources.Resource.btn_edit_vet
        Me.btn_edit_vet.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_vet.TabIndex = 2
        Me.btn_edit_vet.Text = My.Resources.Resource.btn_edit
        Me.btn_edit_vet.UseVisualStyleBackColor = True
        '
        'btn_add_vet
        '
        Me.btn_add_vet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_vet.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_vet.Location = New System.Drawing.Point(218, 298)
        Me.btn_add_vet.Name = My.Resources.Resource.btn_add_vet
        Me.btn_add_vet.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_vet.TabIndex = 1
        Me.btn_add_vet.Text = My.Resources.Resource.btn_add
        Me.btn_add_vet.UseVisualStyleBackColor = True
        '
        'btn_delete_staff
        '
        Me.btn_delete_staff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delete_staff.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_staff.Location = New System.Drawing.Point(271, 298)
        Me.btn_delete_staff.Name = My.Resources.Resource.btn_delete_staff
        Me.btn_delete_staff.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_staff.TabIndex = 3
        Me.btn_delete_staff.Text = My.Resources.Resource.btn_delete
        Me.btn_delete_staff.UseVisualStyleBackColor = True
        '
        'btn_edit_staff
        '
        Me.btn_edit_staff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_edit_staff.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_staff.Location = New System.Drawing.Point(203, 298)
        Me.btn_edit_staff.Name = My.Resources.Resource.btn_edit_staff
        Me.btn_edit_staff.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_staff.TabIndex = 2
        Me.btn_edit_staff.Text = My.Resources.Resource.btn_edit
        Me.btn_edit_staff.UseVisualStyleBackColor = True
        '
        'btn_add_staff
        '
        Me.btn_add_staff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_add_staff.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_staff.Location = New System.Drawing.Point(135, 298)
        Me.btn_add_staff.Name = My.Resources.Resource.btn_add_staff
        Me.btn_add_staff.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_staff.TabIndex = 1
        Me.btn_add_staff.Text = My.Resources.Resource.btn_add
        Me.btn_add_staff.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 8.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(25, 330)
        Me.Label2.Name = My.Resources.Resource.Label2
        Me.Label2.Size = New System.Drawing.Size(354, 33)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = My.Resources.Resource.lbl_name_eng_vet
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_vet_by_attending)
        Me.GroupBox1.Controls.Add(Me.btn_delete_vet)
        Me.GroupBox1.Controls.Add(Me.btn_edit_vet)
        Me.GroupBox1.Controls.Add(Me.btn_add_vet)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.c1fg_vet)
        Me.GroupBox1.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 13)
        Me.GroupBox1.Name = My.Resources.Resource.vet_info
        Me.GroupBox1.Size = New System.Drawing.Size(433, 426)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = My.Resources.Resource.text_vet_info
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 8.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(25, 401)
        Me.Label7.Name = My.Resources.Resource.Label7
        Me.Label7.Size = New System.Drawing.Size(184, 14)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = My.Resources.Resource.lbl_vet_owner_name
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(8, 401)
        Me.Label6.Name = My.Resources.Resource.Label6
        Me.Label6.Size = New System.Drawing.Size(19, 15)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = My.Resources.Resource.symbol_colon
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 8.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(25, 381)
        Me.Label5.Name = My.Resources.Resource.Label5
        Me.Label5.Size = New System.Drawing.Size(193, 14)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = My.Resources.Resource.lbl_vet_tel_no
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(8, 381)
        Me.Label4.Name = My.Resources.Resource.Label4
        Me.Label4.Size = New System.Drawing.Size(19, 15)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = My.Resources.Resource.symbol_colon
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btn_delete_staff)
        Me.GroupBox2.Controls.Add(Me.btn_edit_staff)
        Me.GroupBox2.Controls.Add(Me.btn_add_staff)
        Me.GroupBox2.Controls.Add(Me.c1fg_staff)
        Me.GroupBox2.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.Location = New System.Drawing.Point(466, 13)
        Me.GroupBox2.Name = My.Resources.Resource.staff_info
        Me.GroupBox2.Size = New System.Drawing.Size(352, 426)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = My.Resources.Resource.text_staff_info
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = My.Resources.Resource.btn_dummy
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormVetStaff
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(836, 502)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(My.Resources.Resource.FontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.Resource.FormVetStaff
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = My.Resources.Resource.text_addPage
        Me.Panel2.ResumeLayout(False)
        CType(Me.c1fg_vet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fg_staff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_vet As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fg_staff As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_vet_by_attending As System.Windows.Forms.Label
    Friend WithEvents btn_delete_vet As System.Windows.Forms.Button
    Friend WithEvents btn_edit_vet As System.Windows.Forms.Button
    Friend WithEvents btn_add_vet As System.Windows.Forms.Button
    Friend WithEvents btn_delete_staff As System.Windows.Forms.Button
    Friend WithEvents btn_edit_staff As System.Windows.Forms.Button
    Friend WithEvents btn_add_staff As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
