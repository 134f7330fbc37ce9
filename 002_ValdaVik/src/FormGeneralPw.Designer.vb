<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGeneralPw
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_pw = New System.Windows.Forms.Button()
        Me.btn_lock_menu = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_close)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 122)
        Me.pnl_btns.Name = Global.ValdaVik.My.Resources.Resource.pnl_btns_Name
        Me.pnl_btns.Size = New System.Drawing.Size(194, 50)
        Me.pnl_btns.TabIndex = 2
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource.btn_close_Font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_close.Location = New System.Drawing.Point(93, 11)
        Me.btn_close.Name = Global.ValdaVik.My.Resources.Resource.btn_close_Name
        Me.btn_close.Size = New System.Drawing.Size(90, 28)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = Global.ValdaVik.My.Resources.Resource.btn_close_Text
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_pw
        '
        Me.btn_pw.Location = New System.Drawing.Point(30, 19)
        Me.btn_pw.Name = Global.ValdaVik.My.Resources.Resource.btn_pw_Name
        Me.btn_pw.Size = New System.Drawing.Size(134, 35)
        Me.btn_pw.TabIndex = 0
        Me.btn_pw.Text = Global.ValdaVik.My.Resources.Resource.btn_pw_Text
        Me.btn_pw.UseVisualStyleBackColor = True
        '
        'btn_lock_menu
        '
        Me.btn_lock_menu.Location = New System.Drawing.Point(30, 67)
        Me.btn_lock_menu.Name = Global.ValdaVik.My.Resources.Resource.btn_lock_menu_Name
        Me.btn_lock_menu.Size = New System.Drawing.Size(134, 35)
        Me.btn_lock_menu.TabIndex = 1
        Me.btn_lock_menu.Text = Global.ValdaVik.My.Resources.Resource.btn_lock_menu_Text
        Me.btn_lock_menu.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = Global.ValdaVik.My.Resources.Resource.btn_dummy_Name
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 999
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'FormGeneralPw
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(194, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.btn_pw)
        Me.Controls.Add(Me.btn_lock_menu)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.Resource.Gothic9, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.Resource.FormGeneralPw_Name
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.Resource.FormGeneralPw_Text
        Me.pnl_btns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_pw As System.Windows.Forms.Button
    Friend WithEvents btn_lock_menu As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
End Class
