<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DropDownItemFormatAdd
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
        Me.components = New System.ComponentModel.Container
        Me.lbl_item1 = New System.Windows.Forms.Label
        Me.lbl_item2 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_item1
        '
        Me.lbl_item1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_item1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_item1.Location = New System.Drawing.Point(1, 1)
        Me.lbl_item1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_item1.Name = "lbl_item1"
        Me.lbl_item1.Size = New System.Drawing.Size(128, 20)
        Me.lbl_item1.TabIndex = 0
        Me.lbl_item1.Tag = 0
        Me.lbl_item1.Text = "Label1"
        Me.lbl_item1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_item2
        '
        Me.lbl_item2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_item2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_item2.Location = New System.Drawing.Point(1, 21)
        Me.lbl_item2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_item2.Name = "lbl_item2"
        Me.lbl_item2.Size = New System.Drawing.Size(128, 20)
        Me.lbl_item2.TabIndex = 1
        Me.lbl_item2.Tag = 1
        Me.lbl_item2.Text = "Label2"
        Me.lbl_item2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'DropDownItemFormatAdd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(130, 42)
        Me.Controls.Add(Me.lbl_item1)
        Me.Controls.Add(Me.lbl_item2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DropDownItemFormatAdd"
        Me.Text = "DropDownItemFormat"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_item1 As System.Windows.Forms.Label
    Friend WithEvents lbl_item2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
