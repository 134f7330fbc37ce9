<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogEkartePsGrpTypeEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogEkartePsGrpTypeEdit))
        Me.btn_dummy = New System.Windows.Forms.Button()
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.c1fg = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_dummy
        '
        Me.btn_dummy.Location = New System.Drawing.Point(-1, -1)
        Me.btn_dummy.Name = "btn_dummy"
        Me.btn_dummy.Size = New System.Drawing.Size(1, 1)
        Me.btn_dummy.TabIndex = 1
        Me.btn_dummy.TabStop = False
        Me.btn_dummy.UseVisualStyleBackColor = True
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 481)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(334, 45)
        Me.pnl_btns.TabIndex = 11
        Me.pnl_btns.TabStop = True
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Location = New System.Drawing.Point(166, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 25)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "更新"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(247, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_cancel.TabIndex = 0
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg
        '
        Me.c1fg.ColumnInfo = resources.GetString("c1fg.ColumnInfo")
        Me.c1fg.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.c1fg.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.c1fg.Location = New System.Drawing.Point(22, 13)
        Me.c1fg.Name = "c1fg"
        Me.c1fg.Rows.Count = 101
        Me.c1fg.Rows.DefaultSize = 20
        Me.c1fg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.AlwaysVisible
        Me.c1fg.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.c1fg.Size = New System.Drawing.Size(291, 444)
        Me.c1fg.StyleInfo = resources.GetString("c1fg.StyleInfo")
        Me.c1fg.TabIndex = 14
        '
        'DialogEkartePsGrpTypeEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(334, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.c1fg)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.btn_dummy)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogEkartePsGrpTypeEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogEkartePsGrpTypeEdit"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg As C1.Win.C1FlexGrid.C1FlexGrid
End Class
