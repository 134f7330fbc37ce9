<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloodPrtSetting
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
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.gbx_prt_style = New System.Windows.Forms.GroupBox
        Me.cbx_face = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbbx_style = New System.Windows.Forms.ComboBox
        Me.btn_dummy = New System.Windows.Forms.Button
        Me.pnl_btns.SuspendLayout()
        Me.gbx_prt_style.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 128)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.Resource600.bdy
        Me.pnl_btns.Size = New System.Drawing.Size(464, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(266, 11)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.Resource600.bdb
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.Resource600.bdc
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdz, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(363, 11)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.Resource600.bcz
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.Resource600.bda
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_prt_style
        '
        Me.gbx_prt_style.Controls.Add(Me.cbx_face)
        Me.gbx_prt_style.Controls.Add(Me.Label11)
        Me.gbx_prt_style.Controls.Add(Me.Label18)
        Me.gbx_prt_style.Controls.Add(Me.Label17)
        Me.gbx_prt_style.Controls.Add(Me.cbbx_style)
        Me.gbx_prt_style.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_prt_style.Location = New System.Drawing.Point(17, 15)
        Me.gbx_prt_style.Name = Global.ValdaVik.My.Resources.Resource600.igy
        Me.gbx_prt_style.Size = New System.Drawing.Size(430, 94)
        Me.gbx_prt_style.TabIndex = 0
        Me.gbx_prt_style.TabStop = False
        Me.gbx_prt_style.Text = Global.ValdaVik.My.Resources.Resource600.igz
        '
        'cbx_face
        '
        Me.cbx_face.AutoSize = True
        Me.cbx_face.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_face.Location = New System.Drawing.Point(331, 53)
        Me.cbx_face.Name = Global.ValdaVik.My.Resources.Resource600.htc
        Me.cbx_face.Size = New System.Drawing.Size(69, 19)
        Me.cbx_face.TabIndex = 1
        Me.cbx_face.Text = Global.ValdaVik.My.Resources.Resource600.iha
        Me.cbx_face.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(328, 24)
        Me.Label11.Name = Global.ValdaVik.My.Resources.Resource600.bke
        Me.Label11.Size = New System.Drawing.Size(78, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = Global.ValdaVik.My.Resources.Resource600.htd
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(131, 25)
        Me.Label18.Name = Global.ValdaVik.My.Resources.Resource600.byr
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = Global.ValdaVik.My.Resources.Resource600.ihb
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 54)
        Me.Label17.Name = Global.ValdaVik.My.Resources.Resource600.bzo
        Me.Label17.Size = New System.Drawing.Size(107, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = Global.ValdaVik.My.Resources.Resource600.ihc
        '
        'cbbx_style
        '
        Me.cbbx_style.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_style.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_style.FormattingEnabled = True
        Me.cbbx_style.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource600.ihd, Global.ValdaVik.My.Resources.Resource600.ihe, Global.ValdaVik.My.Resources.Resource600.dje})
        Me.cbbx_style.Location = New System.Drawing.Point(134, 51)
        Me.cbbx_style.Name = Global.ValdaVik.My.Resources.Resource600.ihf
        Me.cbbx_style.Size = New System.Drawing.Size(180, 23)
        Me.cbbx_style.TabIndex = 0
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.Resource600.bdd
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormBloodPrtSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(464, 178)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.gbx_prt_style)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource600.bdg, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.Resource600.ihg
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.Resource600.ihh
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_prt_style.ResumeLayout(False)
        Me.gbx_prt_style.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_prt_style As System.Windows.Forms.GroupBox
    Friend WithEvents cbx_face As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbbx_style As System.Windows.Forms.ComboBox
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
