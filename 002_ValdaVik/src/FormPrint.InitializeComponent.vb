Imports ValdaVik.MyGlobalVariables
Imports ValdaVik.MySubroutines


Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

    ''' <summary>
    ''' Ticks every 500 ms once started; setup never enables it.
    ''' </summary>
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Print, cancel and save sit right to left along the bottom edge, 81 pixels apart, while
    ''' preview stands alone at the left.
    ''' </summary>
    Private WithEvents btn_print As System.Windows.Forms.Button
    Private WithEvents btn_preview As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds the general page first and the print-setting page second, and opens on the general
    ''' page because SelectedIndex is 0.
    ''' </summary>
    Private WithEvents tabctrl_setting As System.Windows.Forms.TabControl
    Private WithEvents tab_generalsetting As System.Windows.Forms.TabPage
    Private WithEvents lbl_orientation As System.Windows.Forms.Label
    ''' <summary>
    ''' Not auto-sized, so its text wraps inside a fixed 225 by 24 box, about two lines at 9 points.
    ''' </summary>
    Private WithEvents lbl_msg_papersize As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its designer text is its own name, which stays on screen until other code replaces it;
    ''' lbl_setting_papersize and lbl_setting_printername start the same way.
    ''' </summary>
    Private WithEvents lbl_printdest As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Printer, paper and source lists are drop-down-only, so the selection is always one of the
    ''' listed items.
    ''' </summary>
    Private WithEvents cbbx_printers As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Stretches its image to 70 by 80, ignoring aspect ratio.
    ''' </summary>
    Private WithEvents pbx_sheet As System.Windows.Forms.PictureBox
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Auto-sized and red. It starts at the same x as lbl_msg_generalsetting and overlaps it
    ''' vertically, so text in both at once would collide.
    ''' </summary>
    Private WithEvents lbl_msg As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox4 and GroupBox5 share one location and size on their own tabs, so the message area
    ''' stays in the same place when the user switches pages.
    ''' </summary>
    Private WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents lbl_msg_generalsetting As System.Windows.Forms.Label
    Private WithEvents tab_printsetting As System.Windows.Forms.TabPage
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Colour and mono share Panel1, so they exclude each other but not the orientation buttons.
    ''' </summary>
    Private WithEvents rbtn_mono As System.Windows.Forms.RadioButton
    Private WithEvents rbtn_color As System.Windows.Forms.RadioButton
    Private WithEvents panel_orientation As System.Windows.Forms.Panel
    ''' <summary>
    ''' Landscape and portrait are grouped by panel_orientation, keeping their choice independent of
    ''' the colour mode.
    ''' </summary>
    Private WithEvents rbtn_landscape As System.Windows.Forms.RadioButton
    Private WithEvents rbtn_portrait As System.Windows.Forms.RadioButton
    Private WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents lbl_msg_printersetting2 As System.Windows.Forms.Label
    Private WithEvents btn_open_ctrlpanel As System.Windows.Forms.Button
    Private WithEvents lbl_msg_printersetting1 As System.Windows.Forms.Label
    Private WithEvents lbl_setting_papersize As System.Windows.Forms.Label
    Private WithEvents lbl_setting_printername As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents cbbx_papername As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Starts hidden.
    ''' </summary>
    Private WithEvents lbl_warning_mono As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents lbl_papersource As System.Windows.Forms.Label
    Private WithEvents cbbx_sourcename As System.Windows.Forms.ComboBox
    Private WithEvents btn_cancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Tab order runs save, cancel, settings tabs, print, preview, which largely reverses the
    ''' buttons' left-to-right order. Shown passes this button to Util.SetVisible with False.
    ''' </summary>
    Private WithEvents btn_save As System.Windows.Forms.Button

#End Region

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn_preview = New System.Windows.Forms.Button()
        Me.btn_print = New System.Windows.Forms.Button()
        Me.tabctrl_setting = New System.Windows.Forms.TabControl()
        Me.tab_generalsetting = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl_msg = New System.Windows.Forms.Label()
        Me.lbl_msg_generalsetting = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl_orientation = New System.Windows.Forms.Label()
        Me.lbl_msg_papersize = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_printdest = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbbx_printers = New System.Windows.Forms.ComboBox()
        Me.pbx_sheet = New System.Windows.Forms.PictureBox()
        Me.tab_printsetting = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtn_mono = New System.Windows.Forms.RadioButton()
        Me.rbtn_color = New System.Windows.Forms.RadioButton()
        Me.panel_orientation = New System.Windows.Forms.Panel()
        Me.rbtn_landscape = New System.Windows.Forms.RadioButton()
        Me.rbtn_portrait = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lbl_msg_printersetting2 = New System.Windows.Forms.Label()
        Me.btn_open_ctrlpanel = New System.Windows.Forms.Button()
        Me.lbl_msg_printersetting1 = New System.Windows.Forms.Label()
        Me.lbl_setting_papersize = New System.Windows.Forms.Label()
        Me.lbl_setting_printername = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbbx_papername = New System.Windows.Forms.ComboBox()
        Me.lbl_warning_mono = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_papersource = New System.Windows.Forms.Label()
        Me.cbbx_sourcename = New System.Windows.Forms.ComboBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tabctrl_setting.SuspendLayout()
        Me.tab_generalsetting.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pbx_sheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_printsetting.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panel_orientation.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_preview
        '
        Me.btn_preview.Location = New System.Drawing.Point(16, 357)
        Me.btn_preview.Name = "btn_preview"
        Me.btn_preview.Size = New System.Drawing.Size(75, 23)
        Me.btn_preview.TabIndex = 37
        Me.btn_preview.Text = ""
        Me.btn_preview.UseVisualStyleBackColor = True
        '
        'btn_print
        '
        Me.btn_print.Location = New System.Drawing.Point(247, 357)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(75, 23)
        Me.btn_print.TabIndex = 36
        Me.btn_print.Text = ""
        Me.btn_print.UseVisualStyleBackColor = True
        '
        'tabctrl_setting
        '
        Me.tabctrl_setting.Controls.Add(Me.tab_generalsetting)
        Me.tabctrl_setting.Controls.Add(Me.tab_printsetting)
        Me.tabctrl_setting.Location = New System.Drawing.Point(16, 13)
        Me.tabctrl_setting.Name = "tabctrl_setting"
        Me.tabctrl_setting.SelectedIndex = 0
        Me.tabctrl_setting.Size = New System.Drawing.Size(470, 337)
        Me.tabctrl_setting.TabIndex = 35
        '
        'tab_generalsetting
        '
        Me.tab_generalsetting.Controls.Add(Me.GroupBox4)
        Me.tab_generalsetting.Controls.Add(Me.GroupBox2)
        Me.tab_generalsetting.Controls.Add(Me.pbx_sheet)
        Me.tab_generalsetting.Location = New System.Drawing.Point(4, 22)
        Me.tab_generalsetting.Name = "tab_generalsetting"
        Me.tab_generalsetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_generalsetting.Size = New System.Drawing.Size(462, 311)
        Me.tab_generalsetting.TabIndex = 0
        Me.tab_generalsetting.Text = ""
        Me.tab_generalsetting.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl_msg)
        Me.GroupBox4.Controls.Add(Me.lbl_msg_generalsetting)
        Me.GroupBox4.Font = New System.Drawing.Font("", 11.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 213)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 82)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        '
        'lbl_msg
        '
        Me.lbl_msg.AutoSize = True
        Me.lbl_msg.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg.ForeColor = System.Drawing.Color.Red
        Me.lbl_msg.Location = New System.Drawing.Point(15, 28)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(387, 24)
        Me.lbl_msg.TabIndex = 2
        Me.lbl_msg.Text = ""
        '
        'lbl_msg_generalsetting
        '
        Me.lbl_msg_generalsetting.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_msg_generalsetting.ForeColor = System.Drawing.Color.Red
        Me.lbl_msg_generalsetting.Location = New System.Drawing.Point(15, 35)
        Me.lbl_msg_generalsetting.Name = "lbl_msg_generalsetting"
        Me.lbl_msg_generalsetting.Size = New System.Drawing.Size(394, 12)
        Me.lbl_msg_generalsetting.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_orientation)
        Me.GroupBox2.Controls.Add(Me.lbl_msg_papersize)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbl_printdest)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbbx_printers)
        Me.GroupBox2.Font = New System.Drawing.Font("", 11.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(113, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 151)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'lbl_orientation
        '
        Me.lbl_orientation.AutoSize = True
        Me.lbl_orientation.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_orientation.Location = New System.Drawing.Point(99, 122)
        Me.lbl_orientation.Name = "lbl_orientation"
        Me.lbl_orientation.Size = New System.Drawing.Size(29, 12)
        Me.lbl_orientation.TabIndex = 7
        Me.lbl_orientation.Text = ""
        '
        'lbl_msg_papersize
        '
        Me.lbl_msg_papersize.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_msg_papersize.Location = New System.Drawing.Point(99, 89)
        Me.lbl_msg_papersize.Name = "lbl_msg_papersize"
        Me.lbl_msg_papersize.Size = New System.Drawing.Size(225, 24)
        Me.lbl_msg_papersize.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(13, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(14, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = ""
        '
        'lbl_printdest
        '
        Me.lbl_printdest.AutoSize = True
        Me.lbl_printdest.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_printdest.Location = New System.Drawing.Point(99, 28)
        Me.lbl_printdest.Name = "lbl_printdest"
        Me.lbl_printdest.Size = New System.Drawing.Size(66, 12)
        Me.lbl_printdest.TabIndex = 3
        Me.lbl_printdest.Text = "lbl_printdest"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(14, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(14, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        '
        'cbbx_printers
        '
        Me.cbbx_printers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_printers.Font = New System.Drawing.Font("", 9.0!)
        Me.cbbx_printers.FormattingEnabled = True
        Me.cbbx_printers.Location = New System.Drawing.Point(99, 55)
        Me.cbbx_printers.Name = "cbbx_printers"
        Me.cbbx_printers.Size = New System.Drawing.Size(199, 20)
        Me.cbbx_printers.TabIndex = 1
        '
        'pbx_sheet
        '
        Me.pbx_sheet.Location = New System.Drawing.Point(20, 20)
        Me.pbx_sheet.Name = "pbx_sheet"
        Me.pbx_sheet.Size = New System.Drawing.Size(70, 80)
        Me.pbx_sheet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sheet.TabIndex = 0
        Me.pbx_sheet.TabStop = False
        '
        'tab_printsetting
        '
        Me.tab_printsetting.Controls.Add(Me.Panel1)
        Me.tab_printsetting.Controls.Add(Me.panel_orientation)
        Me.tab_printsetting.Controls.Add(Me.GroupBox5)
        Me.tab_printsetting.Controls.Add(Me.lbl_setting_papersize)
        Me.tab_printsetting.Controls.Add(Me.lbl_setting_printername)
        Me.tab_printsetting.Controls.Add(Me.Label10)
        Me.tab_printsetting.Controls.Add(Me.Label9)
        Me.tab_printsetting.Controls.Add(Me.cbbx_papername)
        Me.tab_printsetting.Controls.Add(Me.lbl_warning_mono)
        Me.tab_printsetting.Controls.Add(Me.Label7)
        Me.tab_printsetting.Controls.Add(Me.Label6)
        Me.tab_printsetting.Controls.Add(Me.lbl_papersource)
        Me.tab_printsetting.Controls.Add(Me.cbbx_sourcename)
        Me.tab_printsetting.Location = New System.Drawing.Point(4, 22)
        Me.tab_printsetting.Name = "tab_printsetting"
        Me.tab_printsetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_printsetting.Size = New System.Drawing.Size(462, 311)
        Me.tab_printsetting.TabIndex = 1
        Me.tab_printsetting.Text = ""
        Me.tab_printsetting.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtn_mono)
        Me.Panel1.Controls.Add(Me.rbtn_color)
        Me.Panel1.Location = New System.Drawing.Point(119, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(135, 22)
        Me.Panel1.TabIndex = 39
        '
        'rbtn_mono
        '
        Me.rbtn_mono.AutoSize = True
        Me.rbtn_mono.Location = New System.Drawing.Point(72, 3)
        Me.rbtn_mono.Name = "rbtn_mono"
        Me.rbtn_mono.Size = New System.Drawing.Size(57, 16)
        Me.rbtn_mono.TabIndex = 13
        Me.rbtn_mono.Text = ""
        Me.rbtn_mono.UseVisualStyleBackColor = True
        '
        'rbtn_color
        '
        Me.rbtn_color.AutoSize = True
        Me.rbtn_color.Location = New System.Drawing.Point(5, 3)
        Me.rbtn_color.Name = "rbtn_color"
        Me.rbtn_color.Size = New System.Drawing.Size(50, 16)
        Me.rbtn_color.TabIndex = 12
        Me.rbtn_color.Text = ""
        Me.rbtn_color.UseVisualStyleBackColor = True
        '
        'panel_orientation
        '
        Me.panel_orientation.Controls.Add(Me.rbtn_landscape)
        Me.panel_orientation.Controls.Add(Me.rbtn_portrait)
        Me.panel_orientation.Location = New System.Drawing.Point(119, 95)
        Me.panel_orientation.Name = "panel_orientation"
        Me.panel_orientation.Size = New System.Drawing.Size(135, 22)
        Me.panel_orientation.TabIndex = 38
        '
        'rbtn_landscape
        '
        Me.rbtn_landscape.AutoSize = True
        Me.rbtn_landscape.Location = New System.Drawing.Point(72, 3)
        Me.rbtn_landscape.Name = "rbtn_landscape"
        Me.rbtn_landscape.Size = New System.Drawing.Size(35, 16)
        Me.rbtn_landscape.TabIndex = 3
        Me.rbtn_landscape.Text = ""
        Me.rbtn_landscape.UseVisualStyleBackColor = True
        '
        'rbtn_portrait
        '
        Me.rbtn_portrait.AutoSize = True
        Me.rbtn_portrait.Location = New System.Drawing.Point(5, 3)
        Me.rbtn_portrait.Name = "rbtn_portrait"
        Me.rbtn_portrait.Size = New System.Drawing.Size(35, 16)
        Me.rbtn_portrait.TabIndex = 2
        Me.rbtn_portrait.Text = ""
        Me.rbtn_portrait.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbl_msg_printersetting2)
        Me.GroupBox5.Controls.Add(Me.btn_open_ctrlpanel)
        Me.GroupBox5.Controls.Add(Me.lbl_msg_printersetting1)
        Me.GroupBox5.Font = New System.Drawing.Font("", 11.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(19, 213)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(424, 82)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = ""
        '
        'lbl_msg_printersetting2
        '
        Me.lbl_msg_printersetting2.AutoSize = True
        Me.lbl_msg_printersetting2.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_msg_printersetting2.Location = New System.Drawing.Point(15, 41)
        Me.lbl_msg_printersetting2.Name = "lbl_msg_printersetting2"
        Me.lbl_msg_printersetting2.Size = New System.Drawing.Size(170, 12)
        Me.lbl_msg_printersetting2.TabIndex = 2
        Me.lbl_msg_printersetting2.Text = ""
        '
        'btn_open_ctrlpanel
        '
        Me.btn_open_ctrlpanel.Font = New System.Drawing.Font("", 9.0!)
        Me.btn_open_ctrlpanel.Location = New System.Drawing.Point(271, 50)
        Me.btn_open_ctrlpanel.Name = "btn_open_ctrlpanel"
        Me.btn_open_ctrlpanel.Size = New System.Drawing.Size(128, 23)
        Me.btn_open_ctrlpanel.TabIndex = 1
        Me.btn_open_ctrlpanel.Text = ""
        Me.btn_open_ctrlpanel.UseVisualStyleBackColor = True
        '
        'lbl_msg_printersetting1
        '
        Me.lbl_msg_printersetting1.AutoSize = True
        Me.lbl_msg_printersetting1.Font = New System.Drawing.Font("", 9.0!)
        Me.lbl_msg_printersetting1.Location = New System.Drawing.Point(15, 28)
        Me.lbl_msg_printersetting1.Name = "lbl_msg_printersetting1"
        Me.lbl_msg_printersetting1.Size = New System.Drawing.Size(394, 12)
        Me.lbl_msg_printersetting1.TabIndex = 0
        Me.lbl_msg_printersetting1.Text = ""
        '
        'lbl_setting_papersize
        '
        Me.lbl_setting_papersize.AutoSize = True
        Me.lbl_setting_papersize.Location = New System.Drawing.Point(119, 73)
        Me.lbl_setting_papersize.Name = "lbl_setting_papersize"
        Me.lbl_setting_papersize.Size = New System.Drawing.Size(108, 12)
        Me.lbl_setting_papersize.TabIndex = 36
        Me.lbl_setting_papersize.Text = "lbl_setting_papersize"
        '
        'lbl_setting_printername
        '
        Me.lbl_setting_printername.AutoSize = True
        Me.lbl_setting_printername.Location = New System.Drawing.Point(119, 21)
        Me.lbl_setting_printername.Name = "lbl_setting_printername"
        Me.lbl_setting_printername.Size = New System.Drawing.Size(120, 12)
        Me.lbl_setting_printername.TabIndex = 35
        Me.lbl_setting_printername.Text = "lbl_setting_printername"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 12)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = ""
        '
        'cbbx_papername
        '
        Me.cbbx_papername.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_papername.FormattingEnabled = True
        Me.cbbx_papername.Location = New System.Drawing.Point(119, 45)
        Me.cbbx_papername.Name = "cbbx_papername"
        Me.cbbx_papername.Size = New System.Drawing.Size(246, 20)
        Me.cbbx_papername.TabIndex = 32
        '
        'lbl_warning_mono
        '
        Me.lbl_warning_mono.AutoSize = True
        Me.lbl_warning_mono.ForeColor = System.Drawing.Color.Red
        Me.lbl_warning_mono.Location = New System.Drawing.Point(119, 184)
        Me.lbl_warning_mono.Name = "lbl_warning_mono"
        Me.lbl_warning_mono.Size = New System.Drawing.Size(304, 24)
        Me.lbl_warning_mono.TabIndex = 30
        Me.lbl_warning_mono.Text = ""
        Me.lbl_warning_mono.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 12)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = ""
        '
        'lbl_papersource
        '
        Me.lbl_papersource.AutoSize = True
        Me.lbl_papersource.Location = New System.Drawing.Point(21, 129)
        Me.lbl_papersource.Name = "lbl_papersource"
        Me.lbl_papersource.Size = New System.Drawing.Size(53, 12)
        Me.lbl_papersource.TabIndex = 4
        Me.lbl_papersource.Text = ""
        '
        'cbbx_sourcename
        '
        Me.cbbx_sourcename.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbx_sourcename.FormattingEnabled = True
        Me.cbbx_sourcename.Location = New System.Drawing.Point(119, 125)
        Me.cbbx_sourcename.Name = "cbbx_sourcename"
        Me.cbbx_sourcename.Size = New System.Drawing.Size(246, 20)
        Me.cbbx_sourcename.TabIndex = 3
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(328, 357)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 34
        Me.btn_cancel.Text = ""
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(409, 357)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 33
        Me.btn_save.Text = ""
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'FormPrint
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(502, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_preview)
        Me.Controls.Add(Me.btn_print)
        Me.Controls.Add(Me.tabctrl_setting)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = ""
        Me.tabctrl_setting.ResumeLayout(False)
        Me.tab_generalsetting.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pbx_sheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_printsetting.ResumeLayout(False)
        Me.tab_printsetting.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panel_orientation.ResumeLayout(False)
        Me.panel_orientation.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
