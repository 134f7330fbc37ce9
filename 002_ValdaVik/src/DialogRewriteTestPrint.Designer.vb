<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRewriteTestPrint
    Inherits Form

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

    ''メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    ''Windows フォーム デザイナを使用して変更できます。
    ''コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.lbl_msg2 = New System.Windows.Forms.Label()
        Me.btn_eject = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_msg1 = New System.Windows.Forms.Label()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.btn_erase = New System.Windows.Forms.Button()
        Me.gbx_DEBUG = New System.Windows.Forms.GroupBox()
        Me.tbx_mag_write = New System.Windows.Forms.TextBox()
        Me.lbl_mag_read = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbx_DEBUG.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.lbl_msg2)
        Me.pnl_btns.Controls.Add(Me.btn_eject)
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 222)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_PNL_BOTTOM
        Me.pnl_btns.Size = New System.Drawing.Size(354, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'lbl_msg2
        '
        Me.lbl_msg2.AutoSize = True
        Me.lbl_msg2.Location = New System.Drawing.Point(89, 28)
        Me.lbl_msg2.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_MSG2
        Me.lbl_msg2.Size = New System.Drawing.Size(39, 15)
        Me.lbl_msg2.TabIndex = 0
        Me.lbl_msg2.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_BLANK
        '
        'btn_eject
        '
        Me.btn_eject.ForeColor = System.Drawing.Color.Red
        Me.btn_eject.Location = New System.Drawing.Point(3, 24)
        Me.btn_eject.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_BTN_EJECT
        Me.btn_eject.Size = New System.Drawing.Size(75, 23)
        Me.btn_eject.TabIndex = 24
        Me.btn_eject.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_BTN_EJECT
        Me.btn_eject.UseVisualStyleBackColor = True
        Me.btn_eject.Visible = False
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_COMMON_FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(253, 11)
        Me.btn_close.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_BTN_CLOSE
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 1
        Me.btn_close.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_BTN_CLOSE
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lbl_msg1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox1.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_GRP_MSG1
        Me.GroupBox1.Size = New System.Drawing.Size(330, 75)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_GRP_MSG1
        '
        'lbl_msg1
        '
        Me.lbl_msg1.AutoSize = True
        Me.lbl_msg1.Location = New System.Drawing.Point(10, 20)
        Me.lbl_msg1.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_MSG1
        Me.lbl_msg1.Size = New System.Drawing.Size(32, 45)
        Me.lbl_msg1.TabIndex = 0
        Me.lbl_msg1.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_LBL_MSG1
        '
        'btn_print
        '
        Me.btn_print.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_print.Location = New System.Drawing.Point(159, 90)
        Me.btn_print.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_BTN_PRINT
        Me.btn_print.Size = New System.Drawing.Size(90, 28)
        Me.btn_print.TabIndex = 0
        Me.btn_print.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_GRP_BTN_PRINT
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'btn_erase
        '
        Me.btn_erase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_erase.Location = New System.Drawing.Point(252, 90)
        Me.btn_erase.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_BTN_CALCEL
        Me.btn_erase.Size = New System.Drawing.Size(90, 28)
        Me.btn_erase.TabIndex = 1
        Me.btn_erase.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_GRP_BTN_ERASE
        Me.btn_erase.UseVisualStyleBackColor = True
        '
        'gbx_DEBUG
        '
        Me.gbx_DEBUG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_DEBUG.Controls.Add(Me.tbx_mag_write)
        Me.gbx_DEBUG.Controls.Add(Me.lbl_mag_read)
        Me.gbx_DEBUG.Controls.Add(Me.Label3)
        Me.gbx_DEBUG.Controls.Add(Me.Label2)
        Me.gbx_DEBUG.Controls.Add(Me.Label1)
        Me.gbx_DEBUG.Location = New System.Drawing.Point(0, 148)
        Me.gbx_DEBUG.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_GRP_DEBUG
        Me.gbx_DEBUG.Size = New System.Drawing.Size(354, 73)
        Me.gbx_DEBUG.TabIndex = 5
        Me.gbx_DEBUG.TabStop = False
        Me.gbx_DEBUG.Visible = False
        '
        'tbx_mag_write
        '
        Me.tbx_mag_write.Location = New System.Drawing.Point(117, 19)
        Me.tbx_mag_write.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_TBX_MAG_WRITE
        Me.tbx_mag_write.Size = New System.Drawing.Size(231, 23)
        Me.tbx_mag_write.TabIndex = 3
        '
        'lbl_mag_read
        '
        Me.lbl_mag_read.AutoSize = True
        Me.lbl_mag_read.Location = New System.Drawing.Point(117, 47)
        Me.lbl_mag_read.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_MAG_READ
        Me.lbl_mag_read.Size = New System.Drawing.Size(45, 15)
        Me.lbl_mag_read.TabIndex = 2
        Me.lbl_mag_read.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_COMMON_HYPHEN
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 46)
        Me.Label3.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_NOW
        Me.Label3.Size = New System.Drawing.Size(105, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_LBL_NOW
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 23)
        Me.Label2.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_WRITE
        Me.Label2.Size = New System.Drawing.Size(103, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_LBL_WRITE
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_NOTES
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_LBL_NOTES
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(0, 0)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_LBL_DUMMY
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'DialogRewriteTestPrint
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(354, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.gbx_DEBUG)
        Me.Controls.Add(Me.btn_erase)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_FORM_FONT_NAME, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.Resource_Form.MBNAME_DIALOG_CARD_SELECT
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.Resource_Form.MBTEXT_DIALOG_REWRITE_TEST_PRINT
        Me.pnl_btns.ResumeLayout(False)
        Me.pnl_btns.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbx_DEBUG.ResumeLayout(False)
        Me.gbx_DEBUG.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_print As System.Windows.Forms.Button
    Friend WithEvents btn_erase As System.Windows.Forms.Button
    Friend WithEvents lbl_msg1 As System.Windows.Forms.Label
    Friend WithEvents btn_eject As System.Windows.Forms.Button
    Friend WithEvents lbl_msg2 As System.Windows.Forms.Label
    Friend WithEvents gbx_DEBUG As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbx_mag_write As System.Windows.Forms.TextBox
    Friend WithEvents lbl_mag_read As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
