<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRyokinCopyIns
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbbx_ins_dest = New System.Windows.Forms.ComboBox()
        Me.cbbx_ins_src = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbx_category1 = New System.Windows.Forms.CheckBox()
        Me.cbx_category2 = New System.Windows.Forms.CheckBox()
        Me.cbx_category3 = New System.Windows.Forms.CheckBox()
        Me.cbx_category4 = New System.Windows.Forms.CheckBox()
        Me.cbx_category5 = New System.Windows.Forms.CheckBox()
        Me.cbx_category6 = New System.Windows.Forms.CheckBox()
        Me.cbx_category7 = New System.Windows.Forms.CheckBox()
        Me.cbx_category8 = New System.Windows.Forms.CheckBox()
        Me.gbx_category = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel2.SuspendLayout()
        Me.gbx_category.SuspendLayout()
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
        Me.Panel2.Location = New System.Drawing.Point(0, 292)
        Me.Panel2.Name = W.ap.bfc
        Me.Panel2.Size = New System.Drawing.Size(334, 50)
        Me.Panel2.TabIndex = 2
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(136, 11)
        Me.btn_ok.Name = W.ap.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = W.ap.fcg
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(233, 11)
        Me.btn_cancel.Name = W.ap.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = W.ap.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(W.ap.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 14)
        Me.Label2.Name = W.ap.bee
        Me.Label2.Size = New System.Drawing.Size(320, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = W.ap.fch
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(W.ap.bpf, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 49)
        Me.Label1.Name = W.ap.bdp
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = W.ap.fci
        '
        'cbbx_ins_dest
        '
        Me.cbbx_ins_dest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_ins_dest.Font = New System.Drawing.Font(W.ap.bdg, 9.0!)
        Me.cbbx_ins_dest.FormattingEnabled = True
        Me.cbbx_ins_dest.Items.AddRange(New Object() {W.ap.evx, W.ap.evy, W.ap.evz})
        Me.cbbx_ins_dest.Location = New System.Drawing.Point(95, 42)
        Me.cbbx_ins_dest.Name = W.ap.fcj
        Me.cbbx_ins_dest.Size = New System.Drawing.Size(55, 23)
        Me.cbbx_ins_dest.TabIndex = 1
        '
        'cbbx_ins_src
        '
        Me.cbbx_ins_src.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_ins_src.Font = New System.Drawing.Font(W.ap.bdg, 9.0!)
        Me.cbbx_ins_src.FormattingEnabled = True
        Me.cbbx_ins_src.Location = New System.Drawing.Point(9, 42)
        Me.cbbx_ins_src.Name = W.ap.fck
        Me.cbbx_ins_src.Size = New System.Drawing.Size(55, 23)
        Me.cbbx_ins_src.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Name = W.ap.bec
        Me.Label3.Size = New System.Drawing.Size(46, 15)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = W.ap.cxn
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(101, 22)
        Me.Label4.Name = W.ap.bjz
        Me.Label4.Size = New System.Drawing.Size(46, 15)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = W.ap.cww
        '
        'cbx_category1
        '
        Me.cbx_category1.AutoSize = True
        Me.cbx_category1.Location = New System.Drawing.Point(15, 24)
        Me.cbx_category1.Name = W.ap.fcl
        Me.cbx_category1.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category1.TabIndex = 0
        Me.cbx_category1.Tag = W.ap.bhs
        Me.cbx_category1.Text = W.ap.fcm
        Me.cbx_category1.UseVisualStyleBackColor = True
        '
        'cbx_category2
        '
        Me.cbx_category2.AutoSize = True
        Me.cbx_category2.Location = New System.Drawing.Point(15, 49)
        Me.cbx_category2.Name = W.ap.fcn
        Me.cbx_category2.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category2.TabIndex = 1
        Me.cbx_category2.Tag = W.ap.biv
        Me.cbx_category2.Text = W.ap.fcm
        Me.cbx_category2.UseVisualStyleBackColor = True
        '
        'cbx_category3
        '
        Me.cbx_category3.AutoSize = True
        Me.cbx_category3.Location = New System.Drawing.Point(15, 74)
        Me.cbx_category3.Name = W.ap.fco
        Me.cbx_category3.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category3.TabIndex = 2
        Me.cbx_category3.Tag = W.ap.biw
        Me.cbx_category3.Text = W.ap.fcm
        Me.cbx_category3.UseVisualStyleBackColor = True
        '
        'cbx_category4
        '
        Me.cbx_category4.AutoSize = True
        Me.cbx_category4.Location = New System.Drawing.Point(15, 99)
        Me.cbx_category4.Name = W.ap.fcp
        Me.cbx_category4.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category4.TabIndex = 3
        Me.cbx_category4.Tag = W.ap.cwy
        Me.cbx_category4.Text = W.ap.fcm
        Me.cbx_category4.UseVisualStyleBackColor = True
        '
        'cbx_category5
        '
        Me.cbx_category5.AutoSize = True
        Me.cbx_category5.Location = New System.Drawing.Point(15, 124)
        Me.cbx_category5.Name = W.ap.fcq
        Me.cbx_category5.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category5.TabIndex = 4
        Me.cbx_category5.Tag = W.ap.ecf
        Me.cbx_category5.Text = W.ap.fcm
        Me.cbx_category5.UseVisualStyleBackColor = True
        '
        'cbx_category6
        '
        Me.cbx_category6.AutoSize = True
        Me.cbx_category6.Location = New System.Drawing.Point(15, 149)
        Me.cbx_category6.Name = W.ap.fcr
        Me.cbx_category6.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category6.TabIndex = 5
        Me.cbx_category6.Tag = W.ap.dle
        Me.cbx_category6.Text = W.ap.fcm
        Me.cbx_category6.UseVisualStyleBackColor = True
        '
        'cbx_category7
        '
        Me.cbx_category7.AutoSize = True
        Me.cbx_category7.Location = New System.Drawing.Point(15, 174)
        Me.cbx_category7.Name = W.ap.fcs
        Me.cbx_category7.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category7.TabIndex = 6
        Me.cbx_category7.Tag = W.ap.fct
        Me.cbx_category7.Text = W.ap.fcm
        Me.cbx_category7.UseVisualStyleBackColor = True
        '
        'cbx_category8
        '
        Me.cbx_category8.AutoSize = True
        Me.cbx_category8.Location = New System.Drawing.Point(15, 199)
        Me.cbx_category8.Name = W.ap.fcu
        Me.cbx_category8.Size = New System.Drawing.Size(70, 19)
        Me.cbx_category8.TabIndex = 7
        Me.cbx_category8.Tag = W.ap.fcv
        Me.cbx_category8.Text = W.ap.fcm
        Me.cbx_category8.UseVisualStyleBackColor = True
        '
        'gbx_category
        '
        Me.gbx_category.Controls.Add(Me.cbx_category8)
        Me.gbx_category.Controls.Add(Me.cbx_category1)
        Me.gbx_category.Controls.Add(Me.cbx_category7)
        Me.gbx_category.Controls.Add(Me.cbx_category2)
        Me.gbx_category.Controls.Add(Me.cbx_category6)
        Me.gbx_category.Controls.Add(Me.cbx_category3)
        Me.gbx_category.Controls.Add(Me.cbx_category5)
        Me.gbx_category.Controls.Add(Me.cbx_category4)
        Me.gbx_category.Location = New System.Drawing.Point(12, 46)
        Me.gbx_category.Name = W.ap.fcw
        Me.gbx_category.Size = New System.Drawing.Size(124, 230)
        Me.gbx_category.TabIndex = 0
        Me.gbx_category.TabStop = False
        Me.gbx_category.Text = W.ap.fcx
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbbx_ins_dest)
        Me.GroupBox2.Controls.Add(Me.cbbx_ins_src)
        Me.GroupBox2.Location = New System.Drawing.Point(158, 46)
        Me.GroupBox2.Name = W.ap.bjw
        Me.GroupBox2.Size = New System.Drawing.Size(160, 80)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = W.ap.fcy
        '
        'DialogRyokinCopyIns
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(334, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbx_category)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font(W.ap.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.fcz
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.fda
        Me.Panel2.ResumeLayout(False)
        Me.gbx_category.ResumeLayout(False)
        Me.gbx_category.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbbx_ins_dest As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_ins_src As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbx_category1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_category8 As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_category As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
