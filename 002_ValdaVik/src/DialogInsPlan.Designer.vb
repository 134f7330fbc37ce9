<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogInsPlan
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
        Me.pnl_btns = New System.Windows.Forms.Panel()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_ins = New System.Windows.Forms.GroupBox()
        Me.cbbx_ryokin_ins_no = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tbx_coverage_rate = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnl_pf = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbx_limit_day = New System.Windows.Forms.TextBox()
        Me.tbx_limit_total = New System.Windows.Forms.TextBox()
        Me.pnl_anicom_ipet = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbx_limit_visit = New System.Windows.Forms.TextBox()
        Me.tbx_limit_op = New System.Windows.Forms.TextBox()
        Me.tbx_limit_hosp = New System.Windows.Forms.TextBox()
        Me.tbx_plan_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnl_btns.SuspendLayout()
        Me.gbx_ins.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl_pf.SuspendLayout()
        Me.pnl_anicom_ipet.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 292)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(444, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(246, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "確　定"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(343, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "キャンセル"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_ins
        '
        Me.gbx_ins.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_ins.Controls.Add(Me.cbbx_ryokin_ins_no)
        Me.gbx_ins.Controls.Add(Me.Panel3)
        Me.gbx_ins.Controls.Add(Me.pnl_pf)
        Me.gbx_ins.Controls.Add(Me.pnl_anicom_ipet)
        Me.gbx_ins.Controls.Add(Me.tbx_plan_name)
        Me.gbx_ins.Controls.Add(Me.Label3)
        Me.gbx_ins.Controls.Add(Me.Label2)
        Me.gbx_ins.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx_ins.Location = New System.Drawing.Point(15, 14)
        Me.gbx_ins.Name = "gbx_ins"
        Me.gbx_ins.Size = New System.Drawing.Size(411, 266)
        Me.gbx_ins.TabIndex = 0
        Me.gbx_ins.TabStop = False
        Me.gbx_ins.Text = "プラン情報"
        '
        'cbbx_ryokin_ins_no
        '
        Me.cbbx_ryokin_ins_no.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_ryokin_ins_no.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_ryokin_ins_no.FormattingEnabled = True
        Me.cbbx_ryokin_ins_no.Items.AddRange(New Object() {"", "", "", "", ""})
        Me.cbbx_ryokin_ins_no.Location = New System.Drawing.Point(94, 23)
        Me.cbbx_ryokin_ins_no.Name = "cbbx_ryokin_ins_no"
        Me.cbbx_ryokin_ins_no.Size = New System.Drawing.Size(75, 23)
        Me.cbbx_ryokin_ins_no.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.tbx_coverage_rate)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(1, 226)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(409, 30)
        Me.Panel3.TabIndex = 4
        '
        'tbx_coverage_rate
        '
        Me.tbx_coverage_rate.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_coverage_rate.Location = New System.Drawing.Point(94, 7)
        Me.tbx_coverage_rate.MaxLength = 2
        Me.tbx_coverage_rate.Name = "tbx_coverage_rate"
        Me.tbx_coverage_rate.Size = New System.Drawing.Size(25, 23)
        Me.tbx_coverage_rate.TabIndex = 2
        Me.tbx_coverage_rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(121, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "％"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "補償割合"
        '
        'pnl_pf
        '
        Me.pnl_pf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl_pf.Controls.Add(Me.Label6)
        Me.pnl_pf.Controls.Add(Me.Label7)
        Me.pnl_pf.Controls.Add(Me.tbx_limit_day)
        Me.pnl_pf.Controls.Add(Me.tbx_limit_total)
        Me.pnl_pf.Location = New System.Drawing.Point(1, 166)
        Me.pnl_pf.Name = "pnl_pf"
        Me.pnl_pf.Size = New System.Drawing.Size(409, 60)
        Me.pnl_pf.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "１日限度額"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "総額限度額"
        '
        'tbx_limit_day
        '
        Me.tbx_limit_day.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_limit_day.Location = New System.Drawing.Point(94, 7)
        Me.tbx_limit_day.MaxLength = 7
        Me.tbx_limit_day.Name = "tbx_limit_day"
        Me.tbx_limit_day.Size = New System.Drawing.Size(70, 23)
        Me.tbx_limit_day.TabIndex = 2
        Me.tbx_limit_day.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_limit_total
        '
        Me.tbx_limit_total.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_limit_total.Location = New System.Drawing.Point(94, 37)
        Me.tbx_limit_total.MaxLength = 7
        Me.tbx_limit_total.Name = "tbx_limit_total"
        Me.tbx_limit_total.Size = New System.Drawing.Size(70, 23)
        Me.tbx_limit_total.TabIndex = 2
        Me.tbx_limit_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnl_anicom_ipet
        '
        Me.pnl_anicom_ipet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_anicom_ipet.Controls.Add(Me.Label1)
        Me.pnl_anicom_ipet.Controls.Add(Me.Label4)
        Me.pnl_anicom_ipet.Controls.Add(Me.Label5)
        Me.pnl_anicom_ipet.Controls.Add(Me.tbx_limit_visit)
        Me.pnl_anicom_ipet.Controls.Add(Me.tbx_limit_op)
        Me.pnl_anicom_ipet.Controls.Add(Me.tbx_limit_hosp)
        Me.pnl_anicom_ipet.Location = New System.Drawing.Point(1, 76)
        Me.pnl_anicom_ipet.Name = "pnl_anicom_ipet"
        Me.pnl_anicom_ipet.Size = New System.Drawing.Size(409, 90)
        Me.pnl_anicom_ipet.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "上限回数（年）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "上限額（入院）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "上限額（通院）"
        '
        'tbx_limit_visit
        '
        Me.tbx_limit_visit.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_limit_visit.Location = New System.Drawing.Point(94, 7)
        Me.tbx_limit_visit.MaxLength = 7
        Me.tbx_limit_visit.Name = "tbx_limit_visit"
        Me.tbx_limit_visit.Size = New System.Drawing.Size(70, 23)
        Me.tbx_limit_visit.TabIndex = 0
        Me.tbx_limit_visit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_limit_op
        '
        Me.tbx_limit_op.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_limit_op.Location = New System.Drawing.Point(94, 67)
        Me.tbx_limit_op.MaxLength = 7
        Me.tbx_limit_op.Name = "tbx_limit_op"
        Me.tbx_limit_op.Size = New System.Drawing.Size(70, 23)
        Me.tbx_limit_op.TabIndex = 2
        Me.tbx_limit_op.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_limit_hosp
        '
        Me.tbx_limit_hosp.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_limit_hosp.Location = New System.Drawing.Point(94, 37)
        Me.tbx_limit_hosp.MaxLength = 7
        Me.tbx_limit_hosp.Name = "tbx_limit_hosp"
        Me.tbx_limit_hosp.Size = New System.Drawing.Size(70, 23)
        Me.tbx_limit_hosp.TabIndex = 1
        Me.tbx_limit_hosp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbx_plan_name
        '
        Me.tbx_plan_name.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbx_plan_name.Location = New System.Drawing.Point(94, 53)
        Me.tbx_plan_name.MaxLength = 60
        Me.tbx_plan_name.Name = "tbx_plan_name"
        Me.tbx_plan_name.Size = New System.Drawing.Size(286, 23)
        Me.tbx_plan_name.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "プラン"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "両きん番号"
        '
        'DialogInsPlan
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbx_ins)
        Me.Controls.Add(Me.pnl_btns)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogInsPlan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "プラン編集"
        Me.pnl_btns.ResumeLayout(False)
        Me.gbx_ins.ResumeLayout(False)
        Me.gbx_ins.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnl_pf.ResumeLayout(False)
        Me.pnl_pf.PerformLayout()
        Me.pnl_anicom_ipet.ResumeLayout(False)
        Me.pnl_anicom_ipet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_ins As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_anicom_ipet As System.Windows.Forms.Panel
    Friend WithEvents tbx_coverage_rate As System.Windows.Forms.TextBox
    Friend WithEvents tbx_limit_total As System.Windows.Forms.TextBox
    Friend WithEvents tbx_limit_day As System.Windows.Forms.TextBox
    Friend WithEvents tbx_limit_op As System.Windows.Forms.TextBox
    Friend WithEvents tbx_limit_hosp As System.Windows.Forms.TextBox
    Friend WithEvents tbx_limit_visit As System.Windows.Forms.TextBox
    Friend WithEvents tbx_plan_name As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnl_pf As System.Windows.Forms.Panel
    Friend WithEvents cbbx_ryokin_ins_no As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
