<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRyokinCategoryEdit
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbx_category = New System.Windows.Forms.TextBox()
        Me.cbx_use_subcategory = New System.Windows.Forms.CheckBox()
        Me.gbx_subcategory = New System.Windows.Forms.GroupBox()
        Me.tbx_subcategory0 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory9 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory8 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory7 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory6 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory5 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory4 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory3 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory2 = New System.Windows.Forms.TextBox()
        Me.tbx_subcategory1 = New System.Windows.Forms.TextBox()
        Me.lbl_subcategory9 = New System.Windows.Forms.Label()
        Me.lbl_subcategory4 = New System.Windows.Forms.Label()
        Me.lbl_subcategory8 = New System.Windows.Forms.Label()
        Me.lbl_subcategory0 = New System.Windows.Forms.Label()
        Me.lbl_subcategory7 = New System.Windows.Forms.Label()
        Me.lbl_subcategory3 = New System.Windows.Forms.Label()
        Me.lbl_subcategory5 = New System.Windows.Forms.Label()
        Me.lbl_subcategory6 = New System.Windows.Forms.Label()
        Me.lbl_subcategory2 = New System.Windows.Forms.Label()
        Me.lbl_subcategory1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_subcategory.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(My.Resources.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 19)
        Me.Label1.Name = My.Resources.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = My.Resources.ap.fdp
        '
        'tbx_category
        '
        Me.tbx_category.Location = New System.Drawing.Point(106, 17)
        Me.tbx_category.MaxLength = 14
        Me.tbx_category.Name = My.Resources.ap.fdq
        Me.tbx_category.Size = New System.Drawing.Size(100, 23)
        Me.tbx_category.TabIndex = 0
        '
        'cbx_use_subcategory
        '
        Me.cbx_use_subcategory.AutoSize = True
        Me.cbx_use_subcategory.Font = New System.Drawing.Font(My.Resources.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_use_subcategory.Location = New System.Drawing.Point(27, 50)
        Me.cbx_use_subcategory.Name = My.Resources.ap.fdr
        Me.cbx_use_subcategory.Size = New System.Drawing.Size(183, 22)
        Me.cbx_use_subcategory.TabIndex = 1
        Me.cbx_use_subcategory.Text = My.Resources.ap.fds
        Me.cbx_use_subcategory.UseVisualStyleBackColor = True
        '
        'gbx_subcategory
        '
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory0)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory9)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory8)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory7)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory6)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory5)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory4)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory3)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory2)
        Me.gbx_subcategory.Controls.Add(Me.tbx_subcategory1)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory9)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory4)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory8)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory0)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory7)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory3)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory5)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory6)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory2)
        Me.gbx_subcategory.Controls.Add(Me.lbl_subcategory1)
        Me.gbx_subcategory.Location = New System.Drawing.Point(25, 88)
        Me.gbx_subcategory.Name = My.Resources.ap.fdt
        Me.gbx_subcategory.Size = New System.Drawing.Size(237, 283)
        Me.gbx_subcategory.TabIndex = 2
        Me.gbx_subcategory.TabStop = False
        Me.gbx_subcategory.Text = My.Resources.ap.bps
        Me.gbx_subcategory.Visible = False
        '
        'tbx_subcategory0
        '
        Me.tbx_subcategory0.Location = New System.Drawing.Point(116, 24)
        Me.tbx_subcategory0.MaxLength = 14
        Me.tbx_subcategory0.Name = My.Resources.ap.fdu
        Me.tbx_subcategory0.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory0.TabIndex = 0
        '
        'tbx_subcategory9
        '
        Me.tbx_subcategory9.Location = New System.Drawing.Point(116, 249)
        Me.tbx_subcategory9.MaxLength = 14
        Me.tbx_subcategory9.Name = My.Resources.ap.fdv
        Me.tbx_subcategory9.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory9.TabIndex = 9
        '
        'tbx_subcategory8
        '
        Me.tbx_subcategory8.Location = New System.Drawing.Point(116, 224)
        Me.tbx_subcategory8.MaxLength = 14
        Me.tbx_subcategory8.Name = My.Resources.ap.fdw
        Me.tbx_subcategory8.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory8.TabIndex = 8
        '
        'tbx_subcategory7
        '
        Me.tbx_subcategory7.Location = New System.Drawing.Point(116, 199)
        Me.tbx_subcategory7.MaxLength = 14
        Me.tbx_subcategory7.Name = My.Resources.ap.fdx
        Me.tbx_subcategory7.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory7.TabIndex = 7
        '
        'tbx_subcategory6
        '
        Me.tbx_subcategory6.Location = New System.Drawing.Point(116, 174)
        Me.tbx_subcategory6.MaxLength = 14
        Me.tbx_subcategory6.Name = My.Resources.ap.fdy
        Me.tbx_subcategory6.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory6.TabIndex = 6
        '
        'tbx_subcategory5
        '
        Me.tbx_subcategory5.Location = New System.Drawing.Point(116, 149)
        Me.tbx_subcategory5.MaxLength = 14
        Me.tbx_subcategory5.Name = My.Resources.ap.fdz
        Me.tbx_subcategory5.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory5.TabIndex = 5
        '
        'tbx_subcategory4
        '
        Me.tbx_subcategory4.Location = New System.Drawing.Point(116, 124)
        Me.tbx_subcategory4.MaxLength = 14
        Me.tbx_subcategory4.Name = My.Resources.ap.fea
        Me.tbx_subcategory4.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory4.TabIndex = 4
        '
        'tbx_subcategory3
        '
        Me.tbx_subcategory3.Location = New System.Drawing.Point(116, 99)
        Me.tbx_subcategory3.MaxLength = 14
        Me.tbx_subcategory3.Name = My.Resources.ap.feb
        Me.tbx_subcategory3.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory3.TabIndex = 3
        '
        'tbx_subcategory2
        '
        Me.tbx_subcategory2.Location = New System.Drawing.Point(116, 74)
        Me.tbx_subcategory2.MaxLength = 14
        Me.tbx_subcategory2.Name = My.Resources.ap.fec
        Me.tbx_subcategory2.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory2.TabIndex = 2
        '
        'tbx_subcategory1
        '
        Me.tbx_subcategory1.Location = New System.Drawing.Point(116, 49)
        Me.tbx_subcategory1.MaxLength = 14
        Me.tbx_subcategory1.Name = My.Resources.ap.fed
        Me.tbx_subcategory1.Size = New System.Drawing.Size(96, 23)
        Me.tbx_subcategory1.TabIndex = 1
        '
        'lbl_subcategory9
        '
        Me.lbl_subcategory9.AutoSize = True
        Me.lbl_subcategory9.Location = New System.Drawing.Point(18, 253)
        Me.lbl_subcategory9.Name = My.Resources.ap.fee
        Me.lbl_subcategory9.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory9.TabIndex = 1
        Me.lbl_subcategory9.Tag = My.Resources.ap.esp
        Me.lbl_subcategory9.Text = My.Resources.ap.fef
        '
        'lbl_subcategory4
        '
        Me.lbl_subcategory4.AutoSize = True
        Me.lbl_subcategory4.Location = New System.Drawing.Point(18, 128)
        Me.lbl_subcategory4.Name = My.Resources.ap.feg
        Me.lbl_subcategory4.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory4.TabIndex = 1
        Me.lbl_subcategory4.Tag = My.Resources.ap.cwy
        Me.lbl_subcategory4.Text = My.Resources.ap.feh
        '
        'lbl_subcategory8
        '
        Me.lbl_subcategory8.AutoSize = True
        Me.lbl_subcategory8.Location = New System.Drawing.Point(18, 228)
        Me.lbl_subcategory8.Name = My.Resources.ap.fei
        Me.lbl_subcategory8.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory8.TabIndex = 1
        Me.lbl_subcategory8.Tag = My.Resources.ap.fcv
        Me.lbl_subcategory8.Text = My.Resources.ap.fej
        '
        'lbl_subcategory0
        '
        Me.lbl_subcategory0.AutoSize = True
        Me.lbl_subcategory0.Location = New System.Drawing.Point(18, 28)
        Me.lbl_subcategory0.Name = My.Resources.ap.fek
        Me.lbl_subcategory0.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory0.TabIndex = 1
        Me.lbl_subcategory0.Tag = My.Resources.ap.bhr
        Me.lbl_subcategory0.Text = My.Resources.ap.fel
        '
        'lbl_subcategory7
        '
        Me.lbl_subcategory7.AutoSize = True
        Me.lbl_subcategory7.Location = New System.Drawing.Point(18, 203)
        Me.lbl_subcategory7.Name = My.Resources.ap.fem
        Me.lbl_subcategory7.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory7.TabIndex = 1
        Me.lbl_subcategory7.Tag = My.Resources.ap.fct
        Me.lbl_subcategory7.Text = My.Resources.ap.fen
        '
        'lbl_subcategory3
        '
        Me.lbl_subcategory3.AutoSize = True
        Me.lbl_subcategory3.Location = New System.Drawing.Point(18, 103)
        Me.lbl_subcategory3.Name = My.Resources.ap.feo
        Me.lbl_subcategory3.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory3.TabIndex = 1
        Me.lbl_subcategory3.Tag = My.Resources.ap.biw
        Me.lbl_subcategory3.Text = My.Resources.ap.fep
        '
        'lbl_subcategory5
        '
        Me.lbl_subcategory5.AutoSize = True
        Me.lbl_subcategory5.Location = New System.Drawing.Point(18, 153)
        Me.lbl_subcategory5.Name = My.Resources.ap.feq
        Me.lbl_subcategory5.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory5.TabIndex = 1
        Me.lbl_subcategory5.Tag = My.Resources.ap.ecf
        Me.lbl_subcategory5.Text = My.Resources.ap.fer
        '
        'lbl_subcategory6
        '
        Me.lbl_subcategory6.AutoSize = True
        Me.lbl_subcategory6.Location = New System.Drawing.Point(18, 178)
        Me.lbl_subcategory6.Name = My.Resources.ap.fes
        Me.lbl_subcategory6.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory6.TabIndex = 1
        Me.lbl_subcategory6.Tag = My.Resources.ap.dle
        Me.lbl_subcategory6.Text = My.Resources.ap.fet
        '
        'lbl_subcategory2
        '
        Me.lbl_subcategory2.AutoSize = True
        Me.lbl_subcategory2.Location = New System.Drawing.Point(18, 78)
        Me.lbl_subcategory2.Name = My.Resources.ap.feu
        Me.lbl_subcategory2.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory2.TabIndex = 1
        Me.lbl_subcategory2.Tag = My.Resources.ap.biv
        Me.lbl_subcategory2.Text = My.Resources.ap.fev
        '
        'lbl_subcategory1
        '
        Me.lbl_subcategory1.AutoSize = True
        Me.lbl_subcategory1.Location = New System.Drawing.Point(18, 53)
        Me.lbl_subcategory1.Name = My.Resources.ap.few
        Me.lbl_subcategory1.Size = New System.Drawing.Size(101, 15)
        Me.lbl_subcategory1.TabIndex = 1
        Me.lbl_subcategory1.Tag = My.Resources.ap.bhs
        Me.lbl_subcategory1.Text = My.Resources.ap.fex
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Controls.Add(Me.btn_cancel)
        Me.Panel2.Location = New System.Drawing.Point(0, 392)
        Me.Panel2.Name = My.Resources.ap.bfc
        Me.Panel2.Size = New System.Drawing.Size(296, 50)
        Me.Panel2.TabIndex = 3
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(My.Resources.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(98, 11)
        Me.btn_ok.Name = My.Resources.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = My.Resources.ap.bmb
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(My.Resources.ap.bdz(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(195, 11)
        Me.btn_cancel.Name = My.Resources.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = My.Resources.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'DialogRyokinCategoryEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(294, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.gbx_subcategory)
        Me.Controls.Add(Me.cbx_use_subcategory)
        Me.Controls.Add(Me.tbx_category)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font(My.Resources.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.ap.fey
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = My.Resources.ap.fez
        Me.gbx_subcategory.ResumeLayout(False)
        Me.gbx_subcategory.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_category As System.Windows.Forms.TextBox
    Friend WithEvents cbx_use_subcategory As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_subcategory As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_subcategory7 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory6 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory5 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory4 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory3 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory2 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory1 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory0 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory9 As System.Windows.Forms.TextBox
    Friend WithEvents tbx_subcategory8 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_subcategory0 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory9 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory4 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory8 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory7 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory3 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory5 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory6 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory2 As System.Windows.Forms.Label
    Friend WithEvents lbl_subcategory1 As System.Windows.Forms.Label
End Class
