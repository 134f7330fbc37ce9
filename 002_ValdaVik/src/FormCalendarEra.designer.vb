<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCalendarEra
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
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.pkscal = New Calender.Peaks_Calendar7()
        Me.PanelEx1 = New PanelEx()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(69, 174)
        Me.btn_ok.Name = ResStrings.btn_ok
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 85
        Me.btn_ok.Text = ResStrings.btn_ok
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(147, 174)
        Me.btn_cancel.Name = ResStrings.btn_cancel
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 86
        Me.btn_cancel.Text = ResStrings.btn_cancel
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'pkscal
        '
        Me.pkscal.AlldayClose = Nothing
        Me.pkscal.AmClose = Nothing
        Me.pkscal.BackColor = System.Drawing.Color.White
        Me.pkscal.BackColorFriday = System.Drawing.Color.Empty
        Me.pkscal.BackColorMonday = System.Drawing.Color.Empty
        Me.pkscal.BackColorSaturday = System.Drawing.Color.Empty
        Me.pkscal.BackColorSunday = System.Drawing.Color.Empty
        Me.pkscal.BackColorThursday = System.Drawing.Color.Empty
        Me.pkscal.BackColorTuesday = System.Drawing.Color.Empty
        Me.pkscal.BackColorWednesday = System.Drawing.Color.Empty
        Me.pkscal.BorderColor = System.Drawing.Color.Black
        Me.pkscal.BorderStyle = False
        Me.pkscal.CloseColor = System.Drawing.Color.Empty
        Me.pkscal.ColorFriday = System.Drawing.Color.Black
        Me.pkscal.ColorMonday = System.Drawing.Color.Black
        Me.pkscal.ColorSaturday = System.Drawing.Color.Blue
        Me.pkscal.ColorSunday = System.Drawing.Color.Red
        Me.pkscal.ColorThursday = System.Drawing.Color.Black
        Me.pkscal.ColorTuesday = System.Drawing.Color.Black
        Me.pkscal.ColorWednesday = System.Drawing.Color.Black
        Me.pkscal.HeaderBackColor = System.Drawing.Color.OliveDrab
        Me.pkscal.HeaderForeColor = System.Drawing.Color.White
        Me.pkscal.Holidays = Nothing
        Me.pkscal.HolidaysColor = System.Drawing.Color.Red
        Me.pkscal.LastDate = ResStrings.DefaultNull
        Me.pkscal.Location = New System.Drawing.Point(3, 3)
        Me.pkscal.Name = ResStrings.pkscal
        Me.pkscal.PmClose = Nothing
        Me.pkscal.ScheduledDay = New String(-1) {}
        Me.pkscal.SelectedBorderColor = System.Drawing.Color.Blue
        Me.pkscal.SelectedDay = ResStrings.DefaultNull
        Me.pkscal.Size = New System.Drawing.Size(220, 170)
        Me.pkscal.StartDate = ResStrings.MinDate
        Me.pkscal.StartSunday = True
        Me.pkscal.TabIndex = 92
        '
        'PanelEx1
        '
        Me.PanelEx1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.BorderColor = System.Drawing.Color.Black
        Me.PanelEx1.BorderWidth = 2.0!
        Me.PanelEx1.Controls.Add(Me.pkscal)
        Me.PanelEx1.Controls.Add(Me.btn_cancel)
        Me.PanelEx1.Controls.Add(Me.btn_ok)
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = ResStrings.PanelEx1
        Me.PanelEx1.Size = New System.Drawing.Size(226, 200)
        Me.PanelEx1.TabIndex = 93
        '
        'FormCalendarEra
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(226, 200)
        Me.Controls.Add(Me.PanelEx1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = ResStrings.FormCalendarEra
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents pkscal As Calender.Peaks_Calendar7
    Friend WithEvents PanelEx1 As PanelEx
End Class
