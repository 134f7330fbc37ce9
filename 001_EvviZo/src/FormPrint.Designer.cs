using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormPrint : System.Windows.Forms.Form
    {

        //Form は Dispose をオーバーライトしてコンポーネント一覧を消去します。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private System.ComponentModel.IContainer components;
    private System.Windows.Forms.Button _btn_preview;

    internal virtual System.Windows.Forms.Button btn_preview
    {
        get
        {
            return _btn_preview;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Click = new System.EventHandler(btn_preview_Click);
            if (_btn_preview is object)
            {
                _btn_preview.Click -= value_Click;
            }

            _btn_preview = value;
            if (_btn_preview is object)
            {
                _btn_preview.Click += value_Click;
            }
        }
    }

    private System.Windows.Forms.Button _btn_print;

    internal virtual System.Windows.Forms.Button btn_print
    {
        get
        {
            return _btn_print;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Click = new System.EventHandler(btn_print_Click);
            if (_btn_print is object)
            {
                _btn_print.Click -= value_Click;
            }

            _btn_print = value;
            if (_btn_print is object)
            {
                _btn_print.Click += value_Click;
            }
        }
    }

    private System.Windows.Forms.TabControl _tabctrl_setting;

    internal virtual System.Windows.Forms.TabControl tabctrl_setting
    {
        get
        {
            return _tabctrl_setting;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _tabctrl_setting = value;
        }
    }

    private System.Windows.Forms.TabPage _tab_generalsetting;

    internal virtual System.Windows.Forms.TabPage tab_generalsetting
    {
        get
        {
            return _tab_generalsetting;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _tab_generalsetting = value;
        }
    }

    private System.Windows.Forms.GroupBox _GroupBox4;

    internal virtual System.Windows.Forms.GroupBox GroupBox4
    {
        get
        {
            return _GroupBox4;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _GroupBox4 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_msg_generalsetting;

    internal virtual System.Windows.Forms.Label lbl_msg_generalsetting
    {
        get
        {
            return _lbl_msg_generalsetting;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_msg_generalsetting = value;
        }
    }

    private System.Windows.Forms.GroupBox _GroupBox2;

    internal virtual System.Windows.Forms.GroupBox GroupBox2
    {
        get
        {
            return _GroupBox2;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _GroupBox2 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_orientation;

    internal virtual System.Windows.Forms.Label lbl_orientation
    {
        get
        {
            return _lbl_orientation;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_orientation = value;
        }
    }

    private System.Windows.Forms.Label _lbl_msg_papersize;

    internal virtual System.Windows.Forms.Label lbl_msg_papersize
    {
        get
        {
            return _lbl_msg_papersize;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_msg_papersize = value;
        }
    }

    private System.Windows.Forms.Label _Label4;

    internal virtual System.Windows.Forms.Label Label4
    {
        get
        {
            return _Label4;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label4 = value;
        }
    }

    private System.Windows.Forms.Label _Label3;

    internal virtual System.Windows.Forms.Label Label3
    {
        get
        {
            return _Label3;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label3 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_printdest;

    internal virtual System.Windows.Forms.Label lbl_printdest
    {
        get
        {
            return _lbl_printdest;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_printdest = value;
        }
    }

    private System.Windows.Forms.Label _Label2;

    internal virtual System.Windows.Forms.Label Label2
    {
        get
        {
            return _Label2;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label2 = value;
        }
    }

    private System.Windows.Forms.Label _Label1;

    internal virtual System.Windows.Forms.Label Label1
    {
        get
        {
            return _Label1;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label1 = value;
        }
    }

    private System.Windows.Forms.ComboBox _cbbx_printers;

    internal virtual System.Windows.Forms.ComboBox cbbx_printers
    {
        get
        {
            return _cbbx_printers;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_SelectedIndexChanged = new System.EventHandler(cbbx_printers_SelectedIndexChanged);
            if (_cbbx_printers is object)
            {
                _cbbx_printers.SelectedIndexChanged -= value_SelectedIndexChanged;
            }

            _cbbx_printers = value;
            if (_cbbx_printers is object)
            {
                _cbbx_printers.SelectedIndexChanged += value_SelectedIndexChanged;
            }
        }
    }

    private System.Windows.Forms.PictureBox _pbx_sheet;

    internal virtual System.Windows.Forms.PictureBox pbx_sheet
    {
        get
        {
            return _pbx_sheet;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _pbx_sheet = value;
        }
    }

    private System.Windows.Forms.TabPage _tab_printsetting;

    internal virtual System.Windows.Forms.TabPage tab_printsetting
    {
        get
        {
            return _tab_printsetting;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _tab_printsetting = value;
        }
    }

    private System.Windows.Forms.Panel _Panel1;

    internal virtual System.Windows.Forms.Panel Panel1
    {
        get
        {
            return _Panel1;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Panel1 = value;
        }
    }

    private System.Windows.Forms.RadioButton _rbtn_mono;

    internal virtual System.Windows.Forms.RadioButton rbtn_mono
    {
        get
        {
            return _rbtn_mono;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_CheckedChanged = new System.EventHandler(rbtn_color_CheckedChanged);
            if (_rbtn_mono is object)
            {
                _rbtn_mono.CheckedChanged -= value_CheckedChanged;
            }

            _rbtn_mono = value;
            if (_rbtn_mono is object)
            {
                _rbtn_mono.CheckedChanged += value_CheckedChanged;
            }
        }
    }

    private System.Windows.Forms.RadioButton _rbtn_color;

    internal virtual System.Windows.Forms.RadioButton rbtn_color
    {
        get
        {
            return _rbtn_color;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_CheckedChanged = new System.EventHandler(rbtn_color_CheckedChanged);
            if (_rbtn_color is object)
            {
                _rbtn_color.CheckedChanged -= value_CheckedChanged;
            }

            _rbtn_color = value;
            if (_rbtn_color is object)
            {
                _rbtn_color.CheckedChanged += value_CheckedChanged;
            }
        }
    }

    private System.Windows.Forms.Panel _panel_orientation;

    internal virtual System.Windows.Forms.Panel panel_orientation
    {
        get
        {
            return _panel_orientation;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _panel_orientation = value;
        }
    }

    private System.Windows.Forms.RadioButton _rbtn_landscape;

    internal virtual System.Windows.Forms.RadioButton rbtn_landscape
    {
        get
        {
            return _rbtn_landscape;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_CheckedChanged = new System.EventHandler(rbtn_orientation_CheckedChanged);
            if (_rbtn_landscape is object)
            {
                _rbtn_landscape.CheckedChanged -= value_CheckedChanged;
            }

            _rbtn_landscape = value;
            if (_rbtn_landscape is object)
            {
                _rbtn_landscape.CheckedChanged += value_CheckedChanged;
            }
        }
    }

    private System.Windows.Forms.RadioButton _rbtn_portrait;

    internal virtual System.Windows.Forms.RadioButton rbtn_portrait
    {
        get
        {
            return _rbtn_portrait;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_CheckedChanged = new System.EventHandler(rbtn_orientation_CheckedChanged);
            if (_rbtn_portrait is object)
            {
                _rbtn_portrait.CheckedChanged -= value_CheckedChanged;
            }

            _rbtn_portrait = value;
            if (_rbtn_portrait is object)
            {
                _rbtn_portrait.CheckedChanged += value_CheckedChanged;
            }
        }
    }

    private System.Windows.Forms.GroupBox _GroupBox5;

    internal virtual System.Windows.Forms.GroupBox GroupBox5
    {
        get
        {
            return _GroupBox5;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _GroupBox5 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_msg_printersetting2;

    internal virtual System.Windows.Forms.Label lbl_msg_printersetting2
    {
        get
        {
            return _lbl_msg_printersetting2;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_msg_printersetting2 = value;
        }
    }

    private System.Windows.Forms.Button _btn_open_ctrlpanel;

    internal virtual System.Windows.Forms.Button btn_open_ctrlpanel
    {
        get
        {
            return _btn_open_ctrlpanel;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Click = new System.EventHandler(btn_open_ctrlpanel_Click);
            if (_btn_open_ctrlpanel is object)
            {
                _btn_open_ctrlpanel.Click -= value_Click;
            }

            _btn_open_ctrlpanel = value;
            if (_btn_open_ctrlpanel is object)
            {
                _btn_open_ctrlpanel.Click += value_Click;
            }
        }
    }

    private System.Windows.Forms.Label _lbl_msg_printersetting1;

    internal virtual System.Windows.Forms.Label lbl_msg_printersetting1
    {
        get
        {
            return _lbl_msg_printersetting1;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_msg_printersetting1 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_setting_papersize;

    internal virtual System.Windows.Forms.Label lbl_setting_papersize
    {
        get
        {
            return _lbl_setting_papersize;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_setting_papersize = value;
        }
    }

    private System.Windows.Forms.Label _lbl_setting_printername;

    internal virtual System.Windows.Forms.Label lbl_setting_printername
    {
        get
        {
            return _lbl_setting_printername;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_setting_printername = value;
        }
    }

    private System.Windows.Forms.Label _Label10;

    internal virtual System.Windows.Forms.Label Label10
    {
        get
        {
            return _Label10;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label10 = value;
        }
    }

    private System.Windows.Forms.Label _Label9;

    internal virtual System.Windows.Forms.Label Label9
    {
        get
        {
            return _Label9;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label9 = value;
        }
    }

    private System.Windows.Forms.ComboBox _cbbx_papername;

    internal virtual System.Windows.Forms.ComboBox cbbx_papername
    {
        get
        {
            return _cbbx_papername;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_SelectedIndexChanged = new System.EventHandler(cbbx_papername_SelectedIndexChanged);
            if (_cbbx_papername is object)
            {
                _cbbx_papername.SelectedIndexChanged -= value_SelectedIndexChanged;
            }

            _cbbx_papername = value;
            if (_cbbx_papername is object)
            {
                _cbbx_papername.SelectedIndexChanged += value_SelectedIndexChanged;
            }
        }
    }

    private System.Windows.Forms.Label _lbl_warning_mono;

    internal virtual System.Windows.Forms.Label lbl_warning_mono
    {
        get
        {
            return _lbl_warning_mono;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_warning_mono = value;
        }
    }

    private System.Windows.Forms.Label _Label7;

    internal virtual System.Windows.Forms.Label Label7
    {
        get
        {
            return _Label7;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label7 = value;
        }
    }

    private System.Windows.Forms.Label _Label6;

    internal virtual System.Windows.Forms.Label Label6
    {
        get
        {
            return _Label6;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label6 = value;
        }
    }

    private System.Windows.Forms.Label _lbl_papersource;

    internal virtual System.Windows.Forms.Label lbl_papersource
    {
        get
        {
            return _lbl_papersource;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_papersource = value;
        }
    }

    private System.Windows.Forms.ComboBox _cbbx_sourcename;

    internal virtual System.Windows.Forms.ComboBox cbbx_sourcename
    {
        get
        {
            return _cbbx_sourcename;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_SelectedIndexChanged = new System.EventHandler(cbbx_sourcename_SelectedIndexChanged);
            if (_cbbx_sourcename is object)
            {
                _cbbx_sourcename.SelectedIndexChanged -= value_SelectedIndexChanged;
            }

            _cbbx_sourcename = value;
            if (_cbbx_sourcename is object)
            {
                _cbbx_sourcename.SelectedIndexChanged += value_SelectedIndexChanged;
            }
        }
    }

    private System.Windows.Forms.Button _btn_cancel;

    internal virtual System.Windows.Forms.Button btn_cancel
    {
        get
        {
            return _btn_cancel;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Click = new System.EventHandler(btn_cancel_Click);
            if (_btn_cancel is object)
            {
                _btn_cancel.Click -= value_Click;
            }

            _btn_cancel = value;
            if (_btn_cancel is object)
            {
                _btn_cancel.Click += value_Click;
            }
        }
    }

    private System.Windows.Forms.Button _btn_save;

    internal virtual System.Windows.Forms.Button btn_save
    {
        get
        {
            return _btn_save;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Click = new System.EventHandler(btn_save_Click);
            if (_btn_save is object)
            {
                _btn_save.Click -= value_Click;
            }

            _btn_save = value;
            if (_btn_save is object)
            {
                _btn_save.Click += value_Click;
            }
        }
    }

    private System.Windows.Forms.Label _lbl_msg;

    internal virtual System.Windows.Forms.Label lbl_msg
    {
        get
        {
            return _lbl_msg;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _lbl_msg = value;
        }
    }

    private System.Windows.Forms.Timer _Timer1;

    internal virtual System.Windows.Forms.Timer Timer1
    {
        get
        {
            return _Timer1;
        }

        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            System.EventHandler value_Tick = new System.EventHandler(Timer1_Tick);
            if (_Timer1 is object)
            {
                _Timer1.Tick -= value_Tick;
            }

            _Timer1 = value;
            if (_Timer1 is object)
            {
                _Timer1.Tick += value_Tick;
            }
        }
    }

    [DebuggerStepThrough()]
    private void InitializeComponent()
    {
        components = new System.ComponentModel.Container();
        btn_cancel = new System.Windows.Forms.Button();
        btn_save = new System.Windows.Forms.Button();
        lbl_msg = new System.Windows.Forms.Label();
        Timer1 = new System.Windows.Forms.Timer();
        tabctrl_setting = new System.Windows.Forms.TabControl();
        tab_generalsetting = new System.Windows.Forms.TabPage();
        GroupBox4 = new System.Windows.Forms.GroupBox();
        lbl_msg_generalsetting = new System.Windows.Forms.Label();
        GroupBox2 = new System.Windows.Forms.GroupBox();
        lbl_orientation = new System.Windows.Forms.Label();
        lbl_msg_papersize = new System.Windows.Forms.Label();
        Label4 = new System.Windows.Forms.Label();
        Label3 = new System.Windows.Forms.Label();
        lbl_printdest = new System.Windows.Forms.Label();
        Label2 = new System.Windows.Forms.Label();
        Label1 = new System.Windows.Forms.Label();
        cbbx_printers = new System.Windows.Forms.ComboBox();
        pbx_sheet = new System.Windows.Forms.PictureBox();
        tab_printsetting = new System.Windows.Forms.TabPage();
        Panel1 = new System.Windows.Forms.Panel();
        rbtn_mono = new System.Windows.Forms.RadioButton();
        rbtn_color = new System.Windows.Forms.RadioButton();
        panel_orientation = new System.Windows.Forms.Panel();
        rbtn_landscape = new System.Windows.Forms.RadioButton();
        rbtn_portrait = new System.Windows.Forms.RadioButton();
        GroupBox5 = new System.Windows.Forms.GroupBox();
        lbl_msg_printersetting2 = new System.Windows.Forms.Label();
        btn_open_ctrlpanel = new System.Windows.Forms.Button();
        lbl_msg_printersetting1 = new System.Windows.Forms.Label();
        lbl_setting_papersize = new System.Windows.Forms.Label();
        lbl_setting_printername = new System.Windows.Forms.Label();
        Label10 = new System.Windows.Forms.Label();
        Label9 = new System.Windows.Forms.Label();
        cbbx_papername = new System.Windows.Forms.ComboBox();
        lbl_warning_mono = new System.Windows.Forms.Label();
        Label7 = new System.Windows.Forms.Label();
        Label6 = new System.Windows.Forms.Label();
        lbl_papersource = new System.Windows.Forms.Label();
        cbbx_sourcename = new System.Windows.Forms.ComboBox();
        btn_preview = new System.Windows.Forms.Button();
        btn_print = new System.Windows.Forms.Button();
        tabctrl_setting.SuspendLayout();
        tab_generalsetting.SuspendLayout();
        GroupBox4.SuspendLayout();
        GroupBox2.SuspendLayout();
        Panel1.SuspendLayout();
        panel_orientation.SuspendLayout();
        SuspendLayout();
        // 
        // btn_cancel
        // 
        btn_cancel.AccessibleDescription = "印刷処理の設定を終了します";
        btn_cancel.AccessibleName = "";
        btn_cancel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        btn_cancel.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        btn_cancel.Font = new System.Drawing.Font("ＭＳ ゴシック", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        btn_cancel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
        btn_cancel.Location = new System.Drawing.Point(376, 368);
        btn_cancel.Name = "btn_cancel";
        btn_cancel.Size = new System.Drawing.Size(100, 40);
        btn_cancel.TabIndex = 3;
        btn_cancel.Text = "設定をやめる";
        btn_cancel.UseVisualStyleBackColor = false;
        // 
        // btn_save
        // 
        btn_save.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        btn_save.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        btn_save.Font = new System.Drawing.Font("ＭＳ ゴシック", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)128);
        btn_save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
        btn_save.Location = new System.Drawing.Point(284, 368);
        btn_save.Margin = new System.Windows.Forms.Padding(7, 8, 7, 8);
        btn_save.Name = "btn_save";
        btn_save.Size = new System.Drawing.Size(90, 40);
        btn_save.TabIndex = 2;
        btn_save.Text = "保存";
        btn_save.UseVisualStyleBackColor = false;
        // 
        // lbl_msg
        // 
        lbl_msg.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_msg.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_msg.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_msg.Location = new System.Drawing.Point(8, 432);
        lbl_msg.Name = "lbl_msg";
        lbl_msg.Size = new System.Drawing.Size(480, 24);
        lbl_msg.TabIndex = 4;
        lbl_msg.Text = "Ａ４ポートレートが横向きに配置されます";
        // 
        // Timer1
        // 
        Timer1.Interval = 10;
        // 
        // tabctrl_setting
        // 
        tabctrl_setting.AccessibleDescription = "";
        tabctrl_setting.AccessibleName = "";
        tabctrl_setting.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        tabctrl_setting.Controls.Add(tab_generalsetting);
        tabctrl_setting.Controls.Add(tab_printsetting);
        tabctrl_setting.ForeColor = System.Drawing.SystemColors.ActiveCaption;
        tabctrl_setting.Location = new System.Drawing.Point(8, 3);
        tabctrl_setting.Name = "tabctrl_setting";
        tabctrl_setting.SelectedIndex = 0;
        tabctrl_setting.Size = new System.Drawing.Size(480, 360);
        tabctrl_setting.TabIndex = 0;
        // 
        // tab_generalsetting
        // 
        tab_generalsetting.AccessibleDescription = "";
        tab_generalsetting.AccessibleName = "";
        tab_generalsetting.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        tab_generalsetting.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        tab_generalsetting.Controls.Add(GroupBox4);
        tab_generalsetting.Controls.Add(GroupBox2);
        tab_generalsetting.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        tab_generalsetting.Location = new System.Drawing.Point(4, 26);
        tab_generalsetting.Name = "tab_generalsetting";
        tab_generalsetting.Size = new System.Drawing.Size(472, 330);
        tab_generalsetting.TabIndex = 0;
        tab_generalsetting.Text = "印刷の設定";
        // 
        // GroupBox4
        // 
        GroupBox4.Controls.Add(lbl_msg_generalsetting);
        GroupBox4.ForeColor = System.Drawing.Color.Yellow;
        GroupBox4.Location = new System.Drawing.Point(8, 128);
        GroupBox4.Name = "GroupBox4";
        GroupBox4.Size = new System.Drawing.Size(456, 88);
        GroupBox4.TabIndex = 7;
        GroupBox4.TabStop = false;
        GroupBox4.Text = "印刷時の用紙の設定";
        // 
        // lbl_msg_generalsetting
        // 
        lbl_msg_generalsetting.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_msg_generalsetting.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_msg_generalsetting.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_msg_generalsetting.Location = new System.Drawing.Point(16, 24);
        lbl_msg_generalsetting.Name = "lbl_msg_generalsetting";
        lbl_msg_generalsetting.Size = new System.Drawing.Size(424, 56);
        lbl_msg_generalsetting.TabIndex = 1;
        lbl_msg_generalsetting.Text = "　印刷の範囲は、一般的。。。";
        // 
        // GroupBox2
        // 
        GroupBox2.Controls.Add(lbl_orientation);
        GroupBox2.Controls.Add(lbl_msg_papersize);
        GroupBox2.Controls.Add(Label4);
        GroupBox2.Controls.Add(Label3);
        GroupBox2.Controls.Add(lbl_printdest);
        GroupBox2.Controls.Add(Label2);
        GroupBox2.Controls.Add(Label1);
        GroupBox2.Controls.Add(cbbx_printers);
        GroupBox2.Controls.Add(pbx_sheet);
        GroupBox2.ForeColor = System.Drawing.Color.Yellow;
        GroupBox2.Location = new System.Drawing.Point(8, 8);
        GroupBox2.Name = "GroupBox2";
        GroupBox2.Size = new System.Drawing.Size(456, 112);
        GroupBox2.TabIndex = 6;
        GroupBox2.TabStop = false;
        GroupBox2.Text = "印刷に関する一般的な設定";
        // 
        // lbl_orientation
        // 
        lbl_orientation.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_orientation.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_orientation.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_orientation.Location = new System.Drawing.Point(120, 80);
        lbl_orientation.Name = "lbl_orientation";
        lbl_orientation.Size = new System.Drawing.Size(328, 16);
        lbl_orientation.TabIndex = 8;
        // 
        // lbl_msg_papersize
        // 
        lbl_msg_papersize.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_msg_papersize.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_msg_papersize.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_msg_papersize.Location = new System.Drawing.Point(120, 40);
        lbl_msg_papersize.Name = "lbl_msg_papersize";
        lbl_msg_papersize.Size = new System.Drawing.Size(328, 16);
        lbl_msg_papersize.TabIndex = 7;
        // 
        // Label4
        // 
        Label4.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label4.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 8.25f);
        Label4.ForeColor = System.Drawing.Color.Yellow;
        Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
        Label4.Location = new System.Drawing.Point(16, 80);
        Label4.Name = "Label4";
        Label4.Size = new System.Drawing.Size(96, 16);
        Label4.TabIndex = 6;
        Label4.Text = "帳票の向き";
        // 
        // Label3
        // 
        Label3.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label3.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 8.25f);
        Label3.ForeColor = System.Drawing.Color.Yellow;
        Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
        Label3.Location = new System.Drawing.Point(16, 40);
        Label3.Name = "Label3";
        Label3.Size = new System.Drawing.Size(96, 16);
        Label3.TabIndex = 6;
        Label3.Text = "帳票の用紙";
        // 
        // lbl_printdest
        // 
        lbl_printdest.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_printdest.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_printdest.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_printdest.Location = new System.Drawing.Point(120, 60);
        lbl_printdest.Name = "lbl_printdest";
        lbl_printdest.Size = new System.Drawing.Size(328, 16);
        lbl_printdest.TabIndex = 7;
        // 
        // Label2
        // 
        Label2.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label2.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 8.25f);
        Label2.ForeColor = System.Drawing.Color.Yellow;
        Label2.Location = new System.Drawing.Point(16, 60);
        Label2.Name = "Label2";
        Label2.Size = new System.Drawing.Size(96, 16);
        Label2.TabIndex = 6;
        Label2.Text = "印刷の宛先";
        // 
        // Label1
        // 
        Label1.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label1.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 8.25f);
        Label1.ForeColor = System.Drawing.Color.Yellow;
        Label1.Location = new System.Drawing.Point(16, 20);
        Label1.Name = "Label1";
        Label1.Size = new System.Drawing.Size(96, 16);
        Label1.TabIndex = 6;
        Label1.Text = "印刷に使う機器";
        // 
        // cbbx_printers
        // 
        cbbx_printers.Font = new System.Drawing.Font("ＭＳ 明朝", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        cbbx_printers.Location = new System.Drawing.Point(120, 16);
        cbbx_printers.Name = "cbbx_printers";
        cbbx_printers.Size = new System.Drawing.Size(224, 20);
        cbbx_printers.Sorted = true;
        cbbx_printers.TabIndex = 0;
        // 
        // pbx_sheet
        // 
        pbx_sheet.Location = new System.Drawing.Point(352, 16);
        pbx_sheet.Name = "pbx_sheet";
        pbx_sheet.Size = new System.Drawing.Size(96, 64);
        pbx_sheet.TabIndex = 6;
        pbx_sheet.TabStop = false;
        // 
        // tab_printsetting
        // 
        tab_printsetting.AccessibleDescription = "";
        tab_printsetting.AccessibleName = "";
        tab_printsetting.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        tab_printsetting.Controls.Add(Panel1);
        tab_printsetting.Controls.Add(panel_orientation);
        tab_printsetting.Controls.Add(GroupBox5);
        tab_printsetting.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        tab_printsetting.Location = new System.Drawing.Point(4, 0);
        tab_printsetting.Name = "tab_printsetting";
        tab_printsetting.Padding = new System.Windows.Forms.Padding(3);
        tab_printsetting.Size = new System.Drawing.Size(472, 356);
        tab_printsetting.TabIndex = 1;
        tab_printsetting.Text = "プリンターの設定";
        // 
        // Panel1
        // 
        Panel1.Controls.Add(rbtn_mono);
        Panel1.Controls.Add(rbtn_color);
        Panel1.Location = new System.Drawing.Point(328, 176);
        Panel1.Name = "Panel1";
        Panel1.Size = new System.Drawing.Size(136, 56);
        Panel1.TabIndex = 9;
        // 
        // rbtn_mono
        // 
        rbtn_mono.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        rbtn_mono.Location = new System.Drawing.Point(8, 32);
        rbtn_mono.Name = "rbtn_mono";
        rbtn_mono.Size = new System.Drawing.Size(80, 16);
        rbtn_mono.TabIndex = 0;
        rbtn_mono.Text = "白黒で印刷";
        // 
        // rbtn_color
        // 
        rbtn_color.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        rbtn_color.Checked = true;
        rbtn_color.Location = new System.Drawing.Point(8, 8);
        rbtn_color.Name = "rbtn_color";
        rbtn_color.Size = new System.Drawing.Size(112, 16);
        rbtn_color.TabIndex = 0;
        rbtn_color.TabStop = true;
        rbtn_color.Text = "カラーで印刷";
        // 
        // panel_orientation
        // 
        panel_orientation.Controls.Add(rbtn_landscape);
        panel_orientation.Controls.Add(rbtn_portrait);
        panel_orientation.Location = new System.Drawing.Point(120, 176);
        panel_orientation.Name = "panel_orientation";
        panel_orientation.Size = new System.Drawing.Size(200, 56);
        panel_orientation.TabIndex = 8;
        // 
        // rbtn_landscape
        // 
        rbtn_landscape.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        rbtn_landscape.Location = new System.Drawing.Point(8, 32);
        rbtn_landscape.Name = "rbtn_landscape";
        rbtn_landscape.Size = new System.Drawing.Size(88, 16);
        rbtn_landscape.TabIndex = 0;
        rbtn_landscape.Text = "横向き印刷";
        // 
        // rbtn_portrait
        // 
        rbtn_portrait.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        rbtn_portrait.Checked = true;
        rbtn_portrait.Location = new System.Drawing.Point(8, 8);
        rbtn_portrait.Name = "rbtn_portrait";
        rbtn_portrait.Size = new System.Drawing.Size(80, 24);
        rbtn_portrait.TabIndex = 0;
        rbtn_portrait.TabStop = true;
        rbtn_portrait.Text = "縦向き印刷";
        // 
        // GroupBox5
        // 
        GroupBox5.Controls.Add(lbl_msg_printersetting2);
        GroupBox5.Controls.Add(btn_open_ctrlpanel);
        GroupBox5.Controls.Add(lbl_msg_printersetting1);
        GroupBox5.Controls.Add(lbl_setting_papersize);
        GroupBox5.Controls.Add(lbl_setting_printername);
        GroupBox5.Controls.Add(Label10);
        GroupBox5.Controls.Add(Label9);
        GroupBox5.Controls.Add(cbbx_papername);
        GroupBox5.Controls.Add(lbl_warning_mono);
        GroupBox5.Controls.Add(Label7);
        GroupBox5.Controls.Add(Label6);
        GroupBox5.Controls.Add(lbl_papersource);
        GroupBox5.Controls.Add(cbbx_sourcename);
        GroupBox5.ForeColor = System.Drawing.Color.Yellow;
        GroupBox5.Location = new System.Drawing.Point(8, 0);
        GroupBox5.Name = "GroupBox5";
        GroupBox5.Size = new System.Drawing.Size(456, 176);
        GroupBox5.TabIndex = 7;
        GroupBox5.TabStop = false;
        GroupBox5.Text = "プリンターの詳細な設定";
        // 
        // lbl_msg_printersetting2
        // 
        lbl_msg_printersetting2.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_msg_printersetting2.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_msg_printersetting2.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_msg_printersetting2.Location = new System.Drawing.Point(24, 136);
        lbl_msg_printersetting2.Name = "lbl_msg_printersetting2";
        lbl_msg_printersetting2.Size = new System.Drawing.Size(376, 16);
        lbl_msg_printersetting2.TabIndex = 17;
        lbl_msg_printersetting2.Text = modPaintNetKarte.msMsg5;
        // 
        // btn_open_ctrlpanel
        // 
        btn_open_ctrlpanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        btn_open_ctrlpanel.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        btn_open_ctrlpanel.Location = new System.Drawing.Point(24, 104);
        btn_open_ctrlpanel.Margin = new System.Windows.Forms.Padding(7, 8, 7, 8);
        btn_open_ctrlpanel.Name = "btn_open_ctrlpanel";
        btn_open_ctrlpanel.Size = new System.Drawing.Size(160, 32);
        btn_open_ctrlpanel.TabIndex = 5;
        btn_open_ctrlpanel.Text = "デバイスの設定";
        btn_open_ctrlpanel.UseVisualStyleBackColor = false;
        // 
        // lbl_msg_printersetting1
        // 
        lbl_msg_printersetting1.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_msg_printersetting1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_msg_printersetting1.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_msg_printersetting1.Location = new System.Drawing.Point(184, 152);
        lbl_msg_printersetting1.Name = "lbl_msg_printersetting1";
        lbl_msg_printersetting1.Size = new System.Drawing.Size(216, 16);
        lbl_msg_printersetting1.TabIndex = 16;
        // 
        // lbl_setting_papersize
        // 
        lbl_setting_papersize.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_setting_papersize.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_setting_papersize.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_setting_papersize.Location = new System.Drawing.Point(24, 32);
        lbl_setting_papersize.Name = "lbl_setting_papersize";
        lbl_setting_papersize.Size = new System.Drawing.Size(416, 16);
        lbl_setting_papersize.TabIndex = 16;
        // 
        // lbl_setting_printername
        // 
        lbl_setting_printername.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_setting_printername.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_setting_printername.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_setting_printername.Location = new System.Drawing.Point(24, 16);
        lbl_setting_printername.Name = "lbl_setting_printername";
        lbl_setting_printername.Size = new System.Drawing.Size(416, 16);
        lbl_setting_printername.TabIndex = 15;
        // 
        // Label10
        // 
        Label10.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label10.Font = new System.Drawing.Font("ＭＳ Ｐ明朝", 8.25f);
        Label10.ForeColor = System.Drawing.Color.Yellow;
        Label10.Location = new System.Drawing.Point(8, 32);
        Label10.Name = "Label10";
        Label10.Size = new System.Drawing.Size(16, 16);
        Label10.TabIndex = 14;
        Label10.Text = "②";
        // 
        // Label9
        // 
        Label9.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label9.Font = new System.Drawing.Font("ＭＳ Ｐ明朝", 8.25f);
        Label9.ForeColor = System.Drawing.Color.Yellow;
        Label9.Location = new System.Drawing.Point(8, 16);
        Label9.Name = "Label9";
        Label9.Size = new System.Drawing.Size(16, 16);
        Label9.TabIndex = 13;
        Label9.Text = "①";
        // 
        // cbbx_papername
        // 
        cbbx_papername.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        cbbx_papername.Location = new System.Drawing.Point(136, 64);
        cbbx_papername.Name = "cbbx_papername";
        cbbx_papername.Size = new System.Drawing.Size(208, 20);
        cbbx_papername.TabIndex = 2;
        // 
        // lbl_warning_mono
        // 
        lbl_warning_mono.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_warning_mono.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_warning_mono.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_warning_mono.Location = new System.Drawing.Point(360, 104);
        lbl_warning_mono.Name = "lbl_warning_mono";
        lbl_warning_mono.Size = new System.Drawing.Size(80, 16);
        lbl_warning_mono.TabIndex = 8;
        lbl_warning_mono.Text = "白黒で印刷中";
        // 
        // Label7
        // 
        Label7.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label7.Font = new System.Drawing.Font("ＭＳ Ｐ明朝", 8.25f);
        Label7.ForeColor = System.Drawing.Color.Yellow;
        Label7.Location = new System.Drawing.Point(40, 48);
        Label7.Name = "Label7";
        Label7.Size = new System.Drawing.Size(88, 16);
        Label7.TabIndex = 6;
        Label7.Text = "印刷用機器の用紙";
        // 
        // Label6
        // 
        Label6.BackColor = System.Drawing.Color.FromArgb((int)64, 0, 0);
        Label6.Font = new System.Drawing.Font("ＭＳ Ｐ明朝", 8.25f);
        Label6.ForeColor = System.Drawing.Color.Yellow;
        Label6.Location = new System.Drawing.Point(40, 88);
        Label6.Name = "Label6";
        Label6.Size = new System.Drawing.Size(88, 16);
        Label6.TabIndex = 6;
        Label6.Text = "印刷用機器の給紙口";
        // 
        // lbl_papersource
        // 
        lbl_papersource.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        lbl_papersource.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        lbl_papersource.ForeColor = System.Drawing.SystemColors.ActiveBorder;
        lbl_papersource.Location = new System.Drawing.Point(136, 104);
        lbl_papersource.Name = "lbl_papersource";
        lbl_papersource.Size = new System.Drawing.Size(208, 16);
        lbl_papersource.TabIndex = 4;
        // 
        // cbbx_sourcename
        // 
        cbbx_sourcename.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        cbbx_sourcename.Location = new System.Drawing.Point(136, 104);
        cbbx_sourcename.Name = "cbbx_sourcename";
        cbbx_sourcename.Size = new System.Drawing.Size(208, 20);
        cbbx_sourcename.TabIndex = 3;
        // 
        // btn_preview
        // 
        btn_preview.AccessibleDescription = "印刷プレビュー画面が開きます";
        btn_preview.AccessibleName = "";
        btn_preview.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        btn_preview.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        btn_preview.Font = new System.Drawing.Font("ＭＳ ゴシック", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        btn_preview.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
        btn_preview.Location = new System.Drawing.Point(8, 368);
        btn_preview.Name = "btn_preview";
        btn_preview.Size = new System.Drawing.Size(100, 40);
        btn_preview.TabIndex = 5;
        btn_preview.Text = "プレビュー";
        btn_preview.UseVisualStyleBackColor = false;
        // 
        // btn_print
        // 
        btn_print.AccessibleDescription = "印刷処理を開始します";
        btn_print.AccessibleName = "";
        btn_print.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
        btn_print.BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        btn_print.Enabled = false;
        btn_print.Font = new System.Drawing.Font("ＭＳ ゴシック", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        btn_print.ForeColor = System.Drawing.SystemColors.ActiveCaptionText;
        btn_print.Location = new System.Drawing.Point(168, 368);
        btn_print.Name = "btn_print";
        btn_print.Size = new System.Drawing.Size(104, 40);
        btn_print.TabIndex = 1;
        btn_print.Text = "印刷を開始";
        btn_print.UseVisualStyleBackColor = false;
        // 
        // FormPrint
        // 
        AccessibleDescription = "";
        AccessibleName = "";
        AutoScaleBaseSize = new System.Drawing.Size(6, 14);
        BackColor = System.Drawing.Color.FromArgb((int)64, (int)0, (int)0);
        CancelButton = btn_cancel;
        ClientSize = new System.Drawing.Size(496, 461);
        ControlBox = false;
        Controls.Add(btn_preview);
        Controls.Add(btn_print);
        Controls.Add(btn_cancel);
        Controls.Add(btn_save);
        Controls.Add(tabctrl_setting);
        Controls.Add(lbl_msg);
        Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 11.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)128);
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
        Location = new System.Drawing.Point(56, 59);
        Name = "FormPrint";
        StartPosition = System.Windows.Forms.FormStartPosition.Manual;
        Text = "印刷のオプション";
        tabctrl_setting.ResumeLayout(false);
        tab_generalsetting.ResumeLayout(false);
        GroupBox4.ResumeLayout(false);
        GroupBox2.ResumeLayout(false);
        Panel1.ResumeLayout(false);
        panel_orientation.ResumeLayout(false);
        ResumeLayout(false);
    }
}
}
