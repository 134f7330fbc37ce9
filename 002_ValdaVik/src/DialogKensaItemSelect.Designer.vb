<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaItemSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogKensaItemSelect))
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.c1fg_kensa_items = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.gbx_search = New System.Windows.Forms.GroupBox
        Me.btn_search = New System.Windows.Forms.Button
        Me.tbx_search = New System.Windows.Forms.TextBox
        Me.lbl_Ekarte_search_memo_cap = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtn_sort_alphabet = New System.Windows.Forms.RadioButton
        Me.rbtn_sort_cate_alphabet = New System.Windows.Forms.RadioButton
        Me.pnl_btns.SuspendLayout()
        CType(Me.c1fg_kensa_items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_search.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 593)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(554, 48)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(357, 10)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(453, 10)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'c1fg_kensa_items
        '
        Me.c1fg_kensa_items.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fg_kensa_items.AllowEditing = False
        Me.c1fg_kensa_items.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.c1fg_kensa_items.ColumnInfo = resources.GetString("c1fg_kensa_items.ColumnInfo")
        Me.c1fg_kensa_items.Font = New System.Drawing.Font("MS Gothic", 9.0!)
        Me.c1fg_kensa_items.Location = New System.Drawing.Point(14, 66)
        Me.c1fg_kensa_items.Name = "c1fg_kensa_items"
        Me.c1fg_kensa_items.Rows.Count = 1
        Me.c1fg_kensa_items.Rows.DefaultSize = 22
        Me.c1fg_kensa_items.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.c1fg_kensa_items.ScrollOptions = C1.Win.C1FlexGrid.ScrollFlags.DelayedScroll
        Me.c1fg_kensa_items.Size = New System.Drawing.Size(525, 510)
        Me.c1fg_kensa_items.StyleInfo = resources.GetString("c1fg_kensa_items.StyleInfo")
        Me.c1fg_kensa_items.TabIndex = 0
        '
        'gbx_search
        '
        Me.gbx_search.Controls.Add(Me.btn_search)
        Me.gbx_search.Controls.Add(Me.tbx_search)
        Me.gbx_search.Controls.Add(Me.lbl_Ekarte_search_memo_cap)
        Me.gbx_search.Location = New System.Drawing.Point(259, 0)
        Me.gbx_search.Name = "gbx_search"
        Me.gbx_search.Size = New System.Drawing.Size(280, 57)
        Me.gbx_search.TabIndex = 101
        Me.gbx_search.TabStop = False
        '
        'btn_search
        '
        Me.btn_search.Image = My.Resources.Resources.icon_loupe
        Me.btn_search.Location = New System.Drawing.Point(248, 21)
        Me.btn_search.Name = "btn_search"
        Me.btn_search.Size = New System.Drawing.Size(24, 23)
        Me.btn_search.TabIndex = 11
        Me.btn_search.UseVisualStyleBackColor = True
        '
        'tbx_search
        '
        Me.tbx_search.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tbx_search.Location = New System.Drawing.Point(87, 21)
        Me.tbx_search.Name = "tbx_search"
        Me.tbx_search.Size = New System.Drawing.Size(155, 23)
        Me.tbx_search.TabIndex = 4
        '
        'lbl_Ekarte_search_memo_cap
        '
        Me.lbl_Ekarte_search_memo_cap.AutoSize = True
        Me.lbl_Ekarte_search_memo_cap.Location = New System.Drawing.Point(6, 25)
        Me.lbl_Ekarte_search_memo_cap.Name = "lbl_Ekarte_search_memo_cap"
        Me.lbl_Ekarte_search_memo_cap.Size = New System.Drawing.Size(79, 15)
        Me.lbl_Ekarte_search_memo_cap.TabIndex = 9
        Me.lbl_Ekarte_search_memo_cap.Text = "項目名検索："
        Me.lbl_Ekarte_search_memo_cap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn_sort_alphabet)
        Me.GroupBox1.Controls.Add(Me.rbtn_sort_cate_alphabet)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(153, 57)
        Me.GroupBox1.TabIndex = 103
        Me.GroupBox1.TabStop = False
        '
        'rbtn_sort_alphabet
        '
        Me.rbtn_sort_alphabet.AutoSize = True
        Me.rbtn_sort_alphabet.Location = New System.Drawing.Point(8, 32)
        Me.rbtn_sort_alphabet.Name = "rbtn_sort_alphabet"
        Me.rbtn_sort_alphabet.Size = New System.Drawing.Size(73, 19)
        Me.rbtn_sort_alphabet.TabIndex = 1
        Me.rbtn_sort_alphabet.TabStop = True
        Me.rbtn_sort_alphabet.Text = "5十音順"
        Me.rbtn_sort_alphabet.UseVisualStyleBackColor = True
        '
        'rbtn_sort_cate_alphabet
        '
        Me.rbtn_sort_cate_alphabet.AutoSize = True
        Me.rbtn_sort_cate_alphabet.Location = New System.Drawing.Point(8, 13)
        Me.rbtn_sort_cate_alphabet.Name = "rbtn_sort_cate_alphabet"
        Me.rbtn_sort_cate_alphabet.Size = New System.Drawing.Size(109, 19)
        Me.rbtn_sort_cate_alphabet.TabIndex = 0
        Me.rbtn_sort_cate_alphabet.TabStop = True
        Me.rbtn_sort_cate_alphabet.Text = "本文カテゴリー順"
        Me.rbtn_sort_cate_alphabet.UseVisualStyleBackColor = True
        '
        'DialogKensaItemSelect
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(554, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbx_search)
        Me.Controls.Add(Me.c1fg_kensa_items)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogKensaItemSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検査項目選択"
        Me.pnl_btns.ResumeLayout(False)
        CType(Me.c1fg_kensa_items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_search.ResumeLayout(False)
        Me.gbx_search.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_kensa_items As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gbx_search As System.Windows.Forms.GroupBox
    Friend WithEvents btn_search As System.Windows.Forms.Button
    Friend WithEvents tbx_search As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Ekarte_search_memo_cap As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_sort_alphabet As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sort_cate_alphabet As System.Windows.Forms.RadioButton
End Class
