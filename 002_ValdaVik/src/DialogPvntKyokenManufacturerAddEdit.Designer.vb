<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntKyokenManufacturerAddEdit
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbx_manufacturer = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.PCKLibDB.fontName, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 28)
        Me.Label2.Name = Global.ValdaVik.My.Resources.PCKLibDB.term_of_payment
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = Global.ValdaVik.My.Resources.PCKLibDB.Manufacture
        '
        'tbx_manufacturer
        '
        Me.tbx_manufacturer.Location = New System.Drawing.Point(82, 27)
        Me.tbx_manufacturer.MaxLength = 40
        Me.tbx_manufacturer.Name = Global.ValdaVik.My.Resources.PCKLibDB.maker
        Me.tbx_manufacturer.Size = New System.Drawing.Size(300, 23)
        Me.tbx_manufacturer.TabIndex = 51
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_ok)
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Location = New System.Drawing.Point(0, 76)
        Me.Panel1.Name = Global.ValdaVik.My.Resources.PCKLibDB.button1
        Me.Panel1.Size = New System.Drawing.Size(404, 45)
        Me.Panel1.TabIndex = 50
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(238, 10)
        Me.btn_ok.Name = Global.ValdaVik.My.Resources.PCKLibDB.btn_ok
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = Global.ValdaVik.My.Resources.PCKLibDB.buttonOK
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(319, 10)
        Me.btn_cancel.Name = Global.ValdaVik.My.Resources.PCKLibDB.buttonCancel
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = Global.ValdaVik.My.Resources.PCKLibDB.buttonCancel2
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'DialogPvntKyokenManufacturerAddEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbx_manufacturer)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font(Global.ValdaVik.My.Resources.PCKLibDB.fontName, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.ValdaVik.My.Resources.PCKLibDB.tbx_maker
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.ValdaVik.My.Resources.PCKLibDB.addEditMaker
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents tbx_manufacturer As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
End Class
