<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DropDownItemRyokin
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
        Me.components = New System.ComponentModel.Container()
        Me.lbl_setday = New System.Windows.Forms.Label()
        Me.lbl_today = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_setday
        '
        Me.lbl_setday.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_setday.BackColor = System.Drawing.Color.Transparent
        Me.lbl_setday.Location = New System.Drawing.Point(2, 20)
        Me.lbl_setday.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_setday.Name = "lbl_setday"
        Me.lbl_setday.Size = New System.Drawing.Size(128, 20)
        Me.lbl_setday.TabIndex = 2
        Me.lbl_setday.Text = "次場所のスケジュール"
        Me.lbl_setday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_setday.Visible = False
        '
        'lbl_today
        '
        Me.lbl_today.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_today.BackColor = System.Drawing.Color.Transparent
        Me.lbl_today.Location = New System.Drawing.Point(2, 0)
        Me.lbl_today.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_today.Name = "lbl_today"
        Me.lbl_today.Size = New System.Drawing.Size(128, 20)
        Me.lbl_today.TabIndex = 1
        Me.lbl_today.Text = "当日のスケジュール"
        Me.lbl_today.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_today.Visible = False
        '
        'Timer1
        '
        '
        'DropDownItemRyokin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(129, 40)
        Me.Controls.Add(Me.lbl_setday)
        Me.Controls.Add(Me.lbl_today)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DropDownItemRyokin"
        Me.Text = "選択するスケジュール区分を選んでください。"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_setday As System.Windows.Forms.Label
    Friend WithEvents lbl_today As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
