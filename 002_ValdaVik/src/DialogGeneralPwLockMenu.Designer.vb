<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogGeneralPwLockMenu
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
        Me.pnl_btns = New System.Windows.Forms.Panel
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rbtn_sales3_admin_staff = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.rbtn_sales3_none = New System.Windows.Forms.RadioButton
        Me.rbtn_sales3_admin = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rbtn_sales2_admin_staff = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbtn_sales2_none = New System.Windows.Forms.RadioButton
        Me.rbtn_sales2_admin = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.rbtn_analy_admin_staff = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.rbtn_analy_none = New System.Windows.Forms.RadioButton
        Me.rbtn_analy_admin = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rbtn_sales1_admin_staff = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.rbtn_sales1_none = New System.Windows.Forms.RadioButton
        Me.rbtn_sales1_admin = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbtn_nyukin_admin_staff = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbtn_nyukin_none = New System.Windows.Forms.RadioButton
        Me.rbtn_nyukin_admin = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbtn_csv_admin_staff = New System.Windows.Forms.RadioButton
        Me.rbtn_csv_none = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbtn_csv_admin = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbbx_csv = New System.Windows.Forms.ComboBox
        Me.cbbx_sales3 = New System.Windows.Forms.ComboBox
        Me.cbbx_sales2 = New System.Windows.Forms.ComboBox
        Me.cbbx_sales1 = New System.Windows.Forms.ComboBox
        Me.cbbx_nyukin = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnl_btns.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_btns
        '
        Me.pnl_btns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_btns.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_btns.Controls.Add(Me.btn_ok)
        Me.pnl_btns.Controls.Add(Me.btn_cancel)
        Me.pnl_btns.Location = New System.Drawing.Point(0, 352)
        Me.pnl_btns.Name = "pnl_btns"
        Me.pnl_btns.Size = New System.Drawing.Size(534, 50)
        Me.pnl_btns.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ok.Location = New System.Drawing.Point(337, 11)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(90, 28)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK(&Y)"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_cancel.Location = New System.Drawing.Point(433, 11)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 28)
        Me.btn_cancel.TabIndex = 1
        Me.btn_cancel.Text = "Esc-戻る"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 220)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "権限グループ"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Location = New System.Drawing.Point(10, 40)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(480, 22)
        Me.Panel7.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(380, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 15)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "管理者"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(300, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "なし"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(188, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "関連機能"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbtn_sales3_admin_staff)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.rbtn_sales3_none)
        Me.Panel6.Controls.Add(Me.rbtn_sales3_admin)
        Me.Panel6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel6.Location = New System.Drawing.Point(10, 182)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(480, 24)
        Me.Panel6.TabIndex = 5
        '
        'rbtn_sales3_admin_staff
        '
        Me.rbtn_sales3_admin_staff.AutoSize = True
        Me.rbtn_sales3_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_sales3_admin_staff.Name = "rbtn_sales3_admin_staff"
        Me.rbtn_sales3_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales3_admin_staff.TabIndex = 2
        Me.rbtn_sales3_admin_staff.TabStop = True
        Me.rbtn_sales3_admin_staff.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "出金伝票印刷"
        '
        'rbtn_sales3_none
        '
        Me.rbtn_sales3_none.AutoSize = True
        Me.rbtn_sales3_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_sales3_none.Name = "rbtn_sales3_none"
        Me.rbtn_sales3_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales3_none.TabIndex = 0
        Me.rbtn_sales3_none.TabStop = True
        Me.rbtn_sales3_none.UseVisualStyleBackColor = True
        '
        'rbtn_sales3_admin
        '
        Me.rbtn_sales3_admin.AutoSize = True
        Me.rbtn_sales3_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_sales3_admin.Name = "rbtn_sales3_admin"
        Me.rbtn_sales3_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales3_admin.TabIndex = 1
        Me.rbtn_sales3_admin.TabStop = True
        Me.rbtn_sales3_admin.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbtn_sales2_admin_staff)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.rbtn_sales2_none)
        Me.Panel5.Controls.Add(Me.rbtn_sales2_admin)
        Me.Panel5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel5.Location = New System.Drawing.Point(10, 158)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(480, 24)
        Me.Panel5.TabIndex = 4
        '
        'rbtn_sales2_admin_staff
        '
        Me.rbtn_sales2_admin_staff.AutoSize = True
        Me.rbtn_sales2_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_sales2_admin_staff.Name = "rbtn_sales2_admin_staff"
        Me.rbtn_sales2_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales2_admin_staff.TabIndex = 2
        Me.rbtn_sales2_admin_staff.TabStop = True
        Me.rbtn_sales2_admin_staff.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "仕入伝票印刷"
        '
        'rbtn_sales2_none
        '
        Me.rbtn_sales2_none.AutoSize = True
        Me.rbtn_sales2_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_sales2_none.Name = "rbtn_sales2_none"
        Me.rbtn_sales2_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales2_none.TabIndex = 0
        Me.rbtn_sales2_none.TabStop = True
        Me.rbtn_sales2_none.UseVisualStyleBackColor = True
        '
        'rbtn_sales2_admin
        '
        Me.rbtn_sales2_admin.AutoSize = True
        Me.rbtn_sales2_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_sales2_admin.Name = "rbtn_sales2_admin"
        Me.rbtn_sales2_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales2_admin.TabIndex = 1
        Me.rbtn_sales2_admin.TabStop = True
        Me.rbtn_sales2_admin.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbtn_analy_admin_staff)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.rbtn_analy_none)
        Me.Panel4.Controls.Add(Me.rbtn_analy_admin)
        Me.Panel4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel4.Location = New System.Drawing.Point(10, 134)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(480, 24)
        Me.Panel4.TabIndex = 3
        '
        'rbtn_analy_admin_staff
        '
        Me.rbtn_analy_admin_staff.AutoSize = True
        Me.rbtn_analy_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_analy_admin_staff.Name = "rbtn_analy_admin_staff"
        Me.rbtn_analy_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_analy_admin_staff.TabIndex = 2
        Me.rbtn_analy_admin_staff.TabStop = True
        Me.rbtn_analy_admin_staff.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "集計処理"
        '
        'rbtn_analy_none
        '
        Me.rbtn_analy_none.AutoSize = True
        Me.rbtn_analy_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_analy_none.Name = "rbtn_analy_none"
        Me.rbtn_analy_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_analy_none.TabIndex = 0
        Me.rbtn_analy_none.TabStop = True
        Me.rbtn_analy_none.UseVisualStyleBackColor = True
        '
        'rbtn_analy_admin
        '
        Me.rbtn_analy_admin.AutoSize = True
        Me.rbtn_analy_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_analy_admin.Name = "rbtn_analy_admin"
        Me.rbtn_analy_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_analy_admin.TabIndex = 1
        Me.rbtn_analy_admin.TabStop = True
        Me.rbtn_analy_admin.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbtn_sales1_admin_staff)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.rbtn_sales1_none)
        Me.Panel3.Controls.Add(Me.rbtn_sales1_admin)
        Me.Panel3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel3.Location = New System.Drawing.Point(10, 110)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(480, 24)
        Me.Panel3.TabIndex = 2
        '
        'rbtn_sales1_admin_staff
        '
        Me.rbtn_sales1_admin_staff.AutoSize = True
        Me.rbtn_sales1_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_sales1_admin_staff.Name = "rbtn_sales1_admin_staff"
        Me.rbtn_sales1_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales1_admin_staff.TabIndex = 2
        Me.rbtn_sales1_admin_staff.TabStop = True
        Me.rbtn_sales1_admin_staff.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "売上伝票印刷"
        '
        'rbtn_sales1_none
        '
        Me.rbtn_sales1_none.AutoSize = True
        Me.rbtn_sales1_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_sales1_none.Name = "rbtn_sales1_none"
        Me.rbtn_sales1_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales1_none.TabIndex = 0
        Me.rbtn_sales1_none.TabStop = True
        Me.rbtn_sales1_none.UseVisualStyleBackColor = True
        '
        'rbtn_sales1_admin
        '
        Me.rbtn_sales1_admin.AutoSize = True
        Me.rbtn_sales1_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_sales1_admin.Name = "rbtn_sales1_admin"
        Me.rbtn_sales1_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_sales1_admin.TabIndex = 1
        Me.rbtn_sales1_admin.TabStop = True
        Me.rbtn_sales1_admin.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbtn_nyukin_admin_staff)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.rbtn_nyukin_none)
        Me.Panel2.Controls.Add(Me.rbtn_nyukin_admin)
        Me.Panel2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(10, 86)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(480, 24)
        Me.Panel2.TabIndex = 1
        '
        'rbtn_nyukin_admin_staff
        '
        Me.rbtn_nyukin_admin_staff.AutoSize = True
        Me.rbtn_nyukin_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_nyukin_admin_staff.Name = "rbtn_nyukin_admin_staff"
        Me.rbtn_nyukin_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_nyukin_admin_staff.TabIndex = 2
        Me.rbtn_nyukin_admin_staff.TabStop = True
        Me.rbtn_nyukin_admin_staff.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "入金伝票印刷"
        '
        'rbtn_nyukin_none
        '
        Me.rbtn_nyukin_none.AutoSize = True
        Me.rbtn_nyukin_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_nyukin_none.Name = "rbtn_nyukin_none"
        Me.rbtn_nyukin_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_nyukin_none.TabIndex = 0
        Me.rbtn_nyukin_none.TabStop = True
        Me.rbtn_nyukin_none.UseVisualStyleBackColor = True
        '
        'rbtn_nyukin_admin
        '
        Me.rbtn_nyukin_admin.AutoSize = True
        Me.rbtn_nyukin_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_nyukin_admin.Name = "rbtn_nyukin_admin"
        Me.rbtn_nyukin_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_nyukin_admin.TabIndex = 1
        Me.rbtn_nyukin_admin.TabStop = True
        Me.rbtn_nyukin_admin.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtn_csv_admin_staff)
        Me.Panel1.Controls.Add(Me.rbtn_csv_none)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.rbtn_csv_admin)
        Me.Panel1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(10, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 24)
        Me.Panel1.TabIndex = 0
        '
        'rbtn_csv_admin_staff
        '
        Me.rbtn_csv_admin_staff.AutoSize = True
        Me.rbtn_csv_admin_staff.Location = New System.Drawing.Point(413, 6)
        Me.rbtn_csv_admin_staff.Name = "rbtn_csv_admin_staff"
        Me.rbtn_csv_admin_staff.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_csv_admin_staff.TabIndex = 2
        Me.rbtn_csv_admin_staff.TabStop = True
        Me.rbtn_csv_admin_staff.UseVisualStyleBackColor = True
        '
        'rbtn_csv_none
        '
        Me.rbtn_csv_none.AutoSize = True
        Me.rbtn_csv_none.Location = New System.Drawing.Point(221, 6)
        Me.rbtn_csv_none.Name = "rbtn_csv_none"
        Me.rbtn_csv_none.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_csv_none.TabIndex = 0
        Me.rbtn_csv_none.TabStop = True
        Me.rbtn_csv_none.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "CSV取込"
        '
        'rbtn_csv_admin
        '
        Me.rbtn_csv_admin.AutoSize = True
        Me.rbtn_csv_admin.Location = New System.Drawing.Point(314, 6)
        Me.rbtn_csv_admin.Name = "rbtn_csv_admin"
        Me.rbtn_csv_admin.Size = New System.Drawing.Size(14, 13)
        Me.rbtn_csv_admin.TabIndex = 1
        Me.rbtn_csv_admin.TabStop = True
        Me.rbtn_csv_admin.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(342, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "処理区分"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(306, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(167, 23)
        Me.Label13.TabIndex = 7
        '
        'cbbx_csv
        '
        Me.cbbx_csv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_csv.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_csv.FormattingEnabled = True
        Me.cbbx_csv.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource.str_Asterisk, Global.ValdaVik.My.Resources.Resource.str_Disable})
        Me.cbbx_csv.Location = New System.Drawing.Point(430, 95)
        Me.cbbx_csv.Name = "cbbx_csv"
        Me.cbbx_csv.Size = New System.Drawing.Size(85, 23)
        Me.cbbx_csv.TabIndex = 4
        Me.cbbx_csv.Visible = False
        '
        'cbbx_sales3
        '
        Me.cbbx_sales3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_sales3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_sales3.FormattingEnabled = True
        Me.cbbx_sales3.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource.str_Asterisk, Global.ValdaVik.My.Resources.Resource.str_Disable})
        Me.cbbx_sales3.Location = New System.Drawing.Point(430, 203)
        Me.cbbx_sales3.Name = "cbbx_sales3"
        Me.cbbx_sales3.Size = New System.Drawing.Size(85, 23)
        Me.cbbx_sales3.TabIndex = 3
        Me.cbbx_sales3.Visible = False
        '
        'cbbx_sales2
        '
        Me.cbbx_sales2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_sales2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_sales2.FormattingEnabled = True
        Me.cbbx_sales2.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource.str_Asterisk, Global.ValdaVik.My.Resources.Resource.str_Disable})
        Me.cbbx_sales2.Location = New System.Drawing.Point(430, 176)
        Me.cbbx_sales2.Name = "cbbx_sales2"
        Me.cbbx_sales2.Size = New System.Drawing.Size(85, 23)
        Me.cbbx_sales2.TabIndex = 2
        Me.cbbx_sales2.Visible = False
        '
        'cbbx_sales1
        '
        Me.cbbx_sales1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_sales1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_sales1.FormattingEnabled = True
        Me.cbbx_sales1.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource.str_Asterisk, Global.ValdaVik.My.Resources.Resource.str_Disable})
        Me.cbbx_sales1.Location = New System.Drawing.Point(430, 149)
        Me.cbbx_sales1.Name = "cbbx_sales1"
        Me.cbbx_sales1.Size = New System.Drawing.Size(85, 23)
        Me.cbbx_sales1.TabIndex = 1
        Me.cbbx_sales1.Visible = False
        '
        'cbbx_nyukin
        '
        Me.cbbx_nyukin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_nyukin.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbbx_nyukin.FormattingEnabled = True
        Me.cbbx_nyukin.Items.AddRange(New Object() {Global.ValdaVik.My.Resources.Resource.str_Asterisk, Global.ValdaVik.My.Resources.Resource.str_Disable})
        Me.cbbx_nyukin.Location = New System.Drawing.Point(430, 122)
        Me.cbbx_nyukin.Name = "cbbx_nyukin"
        Me.cbbx_nyukin.Size = New System.Drawing.Size(85, 23)
        Me.cbbx_nyukin.TabIndex = 0
        Me.cbbx_nyukin.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(492, 58)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "新規パスワードの作成"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Tomato
        Me.Label2.Location = New System.Drawing.Point(42, 302)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(463, 45)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "*新規パスワードを作成する場合は管理者権限が必要となります。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Tomato
        Me.Label3.Location = New System.Drawing.Point(25, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 14)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "※"
        '
        'DialogGeneralPwLockMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(534, 402)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pnl_btns)
        Me.Controls.Add(Me.cbbx_csv)
        Me.Controls.Add(Me.cbbx_nyukin)
        Me.Controls.Add(Me.cbbx_sales1)
        Me.Controls.Add(Me.cbbx_sales3)
        Me.Controls.Add(Me.cbbx_sales2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogGeneralPwLockMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "パスワードロックメニュー"
        Me.pnl_btns.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbbx_sales1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_nyukin As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_sales3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_sales2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbbx_csv As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rbtn_csv_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_csv_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_csv_admin As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rbtn_sales3_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales3_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales3_admin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales2_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales2_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales2_admin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_analy_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_analy_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_analy_admin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales1_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales1_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_sales1_admin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_nyukin_admin_staff As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_nyukin_none As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_nyukin_admin As System.Windows.Forms.RadioButton
End Class
