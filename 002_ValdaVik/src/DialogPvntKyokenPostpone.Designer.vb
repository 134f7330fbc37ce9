<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntKyokenPostpone
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogPvntKyokenPostpone))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_delete_item = New System.Windows.Forms.Button()
        Me.btn_edit_item = New System.Windows.Forms.Button()
        Me.btn_add_item = New System.Windows.Forms.Button()
        Me.c1fg = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.c1fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Controls.Add(Me.btn_ok)
        Me.Panel1.Location = New System.Drawing.Point(0, 326)
        Me.Panel1.Name = W.ap.bcy()
        Me.Panel1.Size = New System.Drawing.Size(484, 45)
        Me.Panel1.TabIndex = 2
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(397, 10)
        Me.btn_cancel.Name = W.ap.bcz()
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = W.ap.bda()
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(316, 10)
        Me.btn_ok.Name = W.ap.bdb()
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = W.ap.bdc()
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = W.ap.bdd()
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 0
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_delete_item)
        Me.GroupBox1.Controls.Add(Me.btn_edit_item)
        Me.GroupBox1.Controls.Add(Me.btn_add_item)
        Me.GroupBox1.Controls.Add(Me.c1fg)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 15)
        Me.GroupBox1.Name = W.ap.bde()
        Me.GroupBox1.Size = New System.Drawing.Size(445, 290)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = W.ap.bdf()
        '
        'btn_delete_item
        '
        Me.btn_delete_item.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_delete_item.Location = New System.Drawing.Point(365, 256)
        Me.btn_delete_item.Name = W.ap.bdh()
        Me.btn_delete_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_delete_item.TabIndex = 6
        Me.btn_delete_item.Text = W.ap.bdi()
        Me.btn_delete_item.UseVisualStyleBackColor = True
        '
        'btn_edit_item
        '
        Me.btn_edit_item.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_edit_item.Location = New System.Drawing.Point(299, 256)
        Me.btn_edit_item.Name = W.ap.bdj()
        Me.btn_edit_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_edit_item.TabIndex = 5
        Me.btn_edit_item.Text = W.ap.bdk()
        Me.btn_edit_item.UseVisualStyleBackColor = True
        '
        'btn_add_item
        '
        Me.btn_add_item.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_add_item.Location = New System.Drawing.Point(233, 256)
        Me.btn_add_item.Name = W.ap.bdl()
        Me.btn_add_item.Size = New System.Drawing.Size(65, 25)
        Me.btn_add_item.TabIndex = 4
        Me.btn_add_item.Text = W.ap.bdm()
        Me.btn_add_item.UseVisualStyleBackColor = True
        '
        'c1fg
        '
        Me.c1fg.ColumnInfo = resources.GetString(W.ap.bdn())
        Me.c1fg.Location = New System.Drawing.Point(18, 28)
        Me.c1fg.Name = W.ap.bdo()
        Me.c1fg.Rows.Count = 11
        Me.c1fg.Rows.DefaultSize = 20
        Me.c1fg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg.Size = New System.Drawing.Size(412, 224)
        Me.c1fg.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 0)
        Me.Label1.Name = W.ap.bdp()
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = W.ap.bdf()
        '
        'DialogPvntKyokenPostpone
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(484, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_dummy)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font(W.ap.bdg(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = W.ap.bdq()
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = W.ap.bdr()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.c1fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c1fg As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_delete_item As System.Windows.Forms.Button
    Friend WithEvents btn_edit_item As System.Windows.Forms.Button
    Friend WithEvents btn_add_item As System.Windows.Forms.Button
End Class
