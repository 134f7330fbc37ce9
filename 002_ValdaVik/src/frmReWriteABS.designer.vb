<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReWriteABS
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
        Me.txtPrintText = New System.Windows.Forms.TextBox()
        Me.cmdRWCancel = New System.Windows.Forms.Button()
        Me.cmdRwClose = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.lblRWmsg_1 = New System.Windows.Forms.Label()
        Me.lblRWmsg_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtPrintText
        '
        Me.txtPrintText.AcceptsReturn = True
        Me.txtPrintText.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrintText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrintText.Font = New System.Drawing.Font("MS ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrintText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrintText.Location = New System.Drawing.Point(12, 12)
        Me.txtPrintText.MaxLength = 0
        Me.txtPrintText.Multiline = True
        Me.txtPrintText.Name = "txtPrintText"
        Me.txtPrintText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrintText.Size = New System.Drawing.Size(164, 137)
        Me.txtPrintText.TabIndex = 11
        Me.txtPrintText.Text = "赤い文字で印字可能です。"
        '
        'cmdRWCancel
        '
        Me.cmdRWCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRWCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRWCancel.Enabled = False
        Me.cmdRWCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRWCancel.Location = New System.Drawing.Point(12, 292)
        Me.cmdRWCancel.Name = "cmdRWCancel"
        Me.cmdRWCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRWCancel.Size = New System.Drawing.Size(161, 25)
        Me.cmdRWCancel.TabIndex = 9
        Me.cmdRWCancel.Text = "中止"
        Me.cmdRWCancel.UseVisualStyleBackColor = True
        '
        'cmdRwClose
        '
        Me.cmdRwClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRwClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRwClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRwClose.Location = New System.Drawing.Point(12, 372)
        Me.cmdRwClose.Name = "cmdRwClose"
        Me.cmdRwClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRwClose.Size = New System.Drawing.Size(161, 41)
        Me.cmdRwClose.TabIndex = 7
        Me.cmdRwClose.Text = "閉じる"
        Me.cmdRwClose.UseVisualStyleBackColor = True
        '
        'cmdWrite
        '
        Me.cmdWrite.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(12, 244)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(161, 33)
        Me.cmdWrite.TabIndex = 6
        Me.cmdWrite.Text = "印字実行"
        Me.cmdWrite.UseVisualStyleBackColor = True
        '
        'lblRWmsg_1
        '
        Me.lblRWmsg_1.BackColor = System.Drawing.SystemColors.Control
        Me.lblRWmsg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRWmsg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRWmsg_1.Location = New System.Drawing.Point(12, 196)
        Me.lblRWmsg_1.Name = "lblRWmsg_1"
        Me.lblRWmsg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRWmsg_1.Size = New System.Drawing.Size(153, 41)
        Me.lblRWmsg_1.TabIndex = 10
        Me.lblRWmsg_1.Text = "Label2"
        '
        'lblRWmsg_0
        '
        Me.lblRWmsg_0.BackColor = System.Drawing.SystemColors.Control
        Me.lblRWmsg_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRWmsg_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRWmsg_0.Location = New System.Drawing.Point(12, 156)
        Me.lblRWmsg_0.Name = "lblRWmsg_0"
        Me.lblRWmsg_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRWmsg_0.Size = New System.Drawing.Size(153, 41)
        Me.lblRWmsg_0.TabIndex = 8
        Me.lblRWmsg_0.Text = "Label1"
        '
        'frmReWriteABS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(199, 437)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtPrintText)
        Me.Controls.Add(Me.cmdRWCancel)
        Me.Controls.Add(Me.cmdRwClose)
        Me.Controls.Add(Me.cmdWrite)
        Me.Controls.Add(Me.lblRWmsg_1)
        Me.Controls.Add(Me.lblRWmsg_0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmReWriteABS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmReWriteABS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtPrintText As System.Windows.Forms.TextBox
    Public WithEvents cmdRWCancel As System.Windows.Forms.Button
    Public WithEvents cmdRwClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents lblRWmsg_1 As System.Windows.Forms.Label
    Public WithEvents lblRWmsg_0 As System.Windows.Forms.Label
End Class
