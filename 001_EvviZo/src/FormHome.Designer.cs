namespace EvviZo
{
    using C1.Win.C1Sizer;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.ComponentModel;
    using System.Data.SqlClient;
    using System.Diagnostics;
    using System.Drawing;
    using System.IO;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using ACTable = global::w.ac;
    using kk = global::g.kk;
    using PublicFunction = global::w.EtcFunction;
    using SystemSetting = global::w.ClinicSettings;

    [DesignerGenerated]
    public partial class FormHome : Form
    {
        public delegate void FormHidingEventHandler(object sender, EventArgs e);

        // Events
        public event FormHidingEventHandler FormHiding;

        // Fields
        private IContainer components;
        private bool timer_show_alert_licture;
        private Timer timer_alert;
        private ToolTip ds_tip;
        private ToolTip tip_alert;
        private Image alert_img;
        private byte[] alert_bin;

        private Button _btn_cust;
        private TextBox _tbx_search_keyword;
        private Button _btn_search;
        private Button _btn_sales;
        private Button _btn_dm;
        private Button _btn_visitor;
        private Button _btn_cust_new;
        private Button _btn_reserve;
        private Button _btn_hosp;
        private Button _btn_spec;
        private Button _btn_call_history;
        private TextBox _tbx_search_no;
        private Button _btn_initial;
        private Button _btn_remote;
        private Button _btn_manual;
        private Button _btn_B6order;
        private Label _lbl_url_support;
        private Label _lbl_mail;
        private PanelEx _pnl_support;
        private Button _btn_utility;
        private Button _btn_ins_rezept;
        private Button _btn_close;
        private Button _btn_change_appsize;
        private Button _btn_network;
        private Button _btn_syslic;
        private Label _lbl_news;
        private PictureBox _pbx_tcard;
        private Button _btn_srv_pc_setting;

        // Controls
        internal virtual Button btn_cust
        {
            get
            {
                return this._btn_cust;
            }
            set
            {
                if(this._btn_cust != null)
                {
                    this._btn_cust.MouseMove -= this.btn_cust_MouseMove;
                    this._btn_cust.MouseLeave -= this.btn_cust_MouseLeave;
                    this._btn_cust.Click -= this.btn_cust_Click;
                }
                this._btn_cust = value;
                if(this._btn_cust != null)
                {
                    this._btn_cust.MouseMove += this.btn_cust_MouseMove;
                    this._btn_cust.MouseLeave += this.btn_cust_MouseLeave;
                    this._btn_cust.Click += this.btn_cust_Click;
                }
            }
        }

        internal virtual TextBox tbx_search_keyword
        {
            get
            {
                return this._tbx_search_keyword;
            }
            set
            {
                if(this._tbx_search_keyword != null)
                {
                    this._tbx_search_keyword.KeyPress -= this.tbx_search_keyword_KeyPress;
                    this._tbx_search_keyword.Leave -= this.tbx_search_keyword_Leave;
                    this._tbx_search_keyword.Enter -= this.tbx_search_keyword_Enter;
                    this._tbx_search_keyword.TextChanged -= this.tbx_search_keyword_TextChanged;
                }
                this._tbx_search_keyword = value;
                if(this._tbx_search_keyword != null)
                {
                    this._tbx_search_keyword.KeyPress += this.tbx_search_keyword_KeyPress;
                    this._tbx_search_keyword.Leave += this.tbx_search_keyword_Leave;
                    this._tbx_search_keyword.Enter += this.tbx_search_keyword_Enter;
                    this._tbx_search_keyword.TextChanged += this.tbx_search_keyword_TextChanged;
                }
            }
        }

        internal virtual Button btn_search
        {
            get
            {
                return this._btn_search;
            }
            set
            {
                if(this._btn_search != null)
                {
                    this._btn_search.Click -= this.btn_search_Click;
                }
                this._btn_search = value;
                if(this._btn_search != null)
                {
                    this._btn_search.Click += this.btn_search_Click;
                }
            }
        }

        internal virtual Button btn_Debug_set_nickname { get; set; }

        internal virtual Label lbl_Debug_ip_addr { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Label lbl_Debug_pcnickname { get; set; }

        internal virtual Button btn_sales
        {
            get
            {
                return this._btn_sales;
            }
            set
            {
                if(this._btn_sales != null)
                {
                    this._btn_sales.Click -= this.btn_sales_Click;
                }
                this._btn_sales = value;
                if(this._btn_sales != null)
                {
                    this._btn_sales.Click += this.btn_sales_Click;
                }
            }
        }

        internal virtual Button btn_dm
        {
            get
            {
                return this._btn_dm;
            }
            set
            {
                if(this._btn_dm != null)
                {
                    this._btn_dm.Click -= this.btn_dm_Click;
                }
                this._btn_dm = value;
                if(this._btn_dm != null)
                {
                    this._btn_dm.Click += this.btn_dm_Click;
                }
            }
        }

        internal virtual Button btn_visitor
        {
            get
            {
                return this._btn_visitor;
            }
            set
            {
                if(this._btn_visitor != null)
                {
                    this._btn_visitor.MouseMove -= this.btn_visitor_MouseMove;
                    this._btn_visitor.MouseLeave -= this.btn_visitor_MouseLeave;
                    this._btn_visitor.Click -= this.btn_visitor_Click;
                }
                this._btn_visitor = value;
                if(this._btn_visitor != null)
                {
                    this._btn_visitor.MouseMove += this.btn_visitor_MouseMove;
                    this._btn_visitor.MouseLeave += this.btn_visitor_MouseLeave;
                    this._btn_visitor.Click += this.btn_visitor_Click;
                }
            }
        }

        internal virtual Button btn_cust_new
        {
            get
            {
                return this._btn_cust_new;
            }
            set
            {
                if(this._btn_cust_new != null)
                {
                    this._btn_cust_new.MouseLeave -= this.btn_cust_new_MouseLeave;
                    this._btn_cust_new.Click -= this.btn_cust_new_Click;
                    this._btn_cust_new.MouseLeave -= this.btn_cust_new_MouseLeave_Tip;
                    this._btn_cust_new.MouseEnter -= this.btn_cust_new_MouseEnter;
                    this._btn_cust_new.MouseMove -= this.btn_cust_new_MouseMove;
                }
                this._btn_cust_new = value;
                if(this._btn_cust_new != null)
                {
                    this._btn_cust_new.MouseLeave += this.btn_cust_new_MouseLeave;
                    this._btn_cust_new.Click += this.btn_cust_new_Click;
                    this._btn_cust_new.MouseLeave += this.btn_cust_new_MouseLeave_Tip;
                    this._btn_cust_new.MouseEnter += this.btn_cust_new_MouseEnter;
                    this._btn_cust_new.MouseMove += this.btn_cust_new_MouseMove;
                }
            }
        }

        internal virtual Button btn_reserve
        {
            get
            {
                return this._btn_reserve;
            }
            set
            {
                if(this._btn_reserve != null)
                {
                    this._btn_reserve.Click -= this.btn_reserve_Click;
                }
                this._btn_reserve = value;
                if(this._btn_reserve != null)
                {
                    this._btn_reserve.Click += this.btn_reserve_Click;
                }
            }
        }

        internal virtual Button btn_hosp
        {
            get
            {
                return this._btn_hosp;
            }
            set
            {
                if(this._btn_hosp != null)
                {
                    this._btn_hosp.MouseMove -= this.btn_hosp_MouseMove;
                    this._btn_hosp.MouseLeave -= this.btn_hosp_MouseLeave;
                    this._btn_hosp.Click -= this.btn_hosp_Click;
                }
                this._btn_hosp = value;
                if(this._btn_hosp != null)
                {
                    this._btn_hosp.MouseMove += this.btn_hosp_MouseMove;
                    this._btn_hosp.MouseLeave += this.btn_hosp_MouseLeave;
                    this._btn_hosp.Click += this.btn_hosp_Click;
                }
            }
        }

        internal virtual Button btn_spec
        {
            get
            {
                return this._btn_spec;
            }
            set
            {
                if(this._btn_spec != null)
                {
                    this._btn_spec.Click -= this.btn_spec_Click;
                }
                this._btn_spec = value;
                if(this._btn_spec != null)
                {
                    this._btn_spec.Click += this.btn_spec_Click;
                }
            }
        }

        internal virtual Button btn_call_history
        {
            get
            {
                return this._btn_call_history;
            }
            set
            {
                if(this._btn_call_history != null)
                {
                    this._btn_call_history.Click -= this.btn_call_history_Click;
                }
                this._btn_call_history = value;
                if(this._btn_call_history != null)
                {
                    this._btn_call_history.Click += this.btn_call_history_Click;
                }
            }
        }

        internal virtual PanelEx pnl_menu_visitor { get; set; }

        internal virtual PanelEx pnl_menu_cust { get; set; }

        internal virtual PanelEx pnl_menu_etc { get; set; }

        internal virtual Label lbl_search_keyword_cap { get; set; }

        internal virtual Label lbl_search_no_cap { get; set; }

        internal virtual TextBox tbx_search_no
        {
            get
            {
                return this._tbx_search_no;
            }
            set
            {
                if(this._tbx_search_no != null)
                {
                    this._tbx_search_no.TextChanged -= this.tbx_search_no_TextChanged;
                    this._tbx_search_no.Leave -= this.tbx_search_no_Leave;
                    this._tbx_search_no.Enter -= this.tbx_search_no_Enter;
                    this._tbx_search_no.KeyPress -= this.tbx_search_no_KeyPress;
                }
                this._tbx_search_no = value;
                if(this._tbx_search_no != null)
                {
                    this._tbx_search_no.TextChanged += this.tbx_search_no_TextChanged;
                    this._tbx_search_no.Leave += this.tbx_search_no_Leave;
                    this._tbx_search_no.Enter += this.tbx_search_no_Enter;
                    this._tbx_search_no.KeyPress += this.tbx_search_no_KeyPress;
                }
            }
        }

        internal virtual Label Label7 { get; set; }

        internal virtual Label Label6 { get; set; }

        internal virtual Label Label5 { get; set; }

        internal virtual Label Label9 { get; set; }

        internal virtual Label lbl_karte_no_last { get; set; }

        internal virtual Button btn_initial
        {
            get
            {
                return this._btn_initial;
            }
            set
            {
                if(this._btn_initial != null)
                {
                    this._btn_initial.Click -= this.btn_initial_Click;
                    this._btn_initial.MouseMove -= this.btn_initial_MouseMove;
                    this._btn_initial.MouseLeave -= this.btn_initial_MouseLeave;
                }
                this._btn_initial = value;
                if(this._btn_initial != null)
                {
                    this._btn_initial.Click += this.btn_initial_Click;
                    this._btn_initial.MouseMove += this.btn_initial_MouseMove;
                    this._btn_initial.MouseLeave += this.btn_initial_MouseLeave;
                }
            }
        }

        internal virtual Button btn_remote
        {
            get
            {
                return this._btn_remote;
            }
            set
            {
                if(this._btn_remote != null)
                {
                    this._btn_remote.Click -= this.btn_remote_Click;
                    this._btn_remote.MouseMove -= this.btn_remote_MouseMove;
                    this._btn_remote.MouseLeave -= this.btn_remote_MouseLeave;
                }
                this._btn_remote = value;
                if(this._btn_remote != null)
                {
                    this._btn_remote.Click += this.btn_remote_Click;
                    this._btn_remote.MouseMove += this.btn_remote_MouseMove;
                    this._btn_remote.MouseLeave += this.btn_remote_MouseLeave;
                }
            }
        }

        internal virtual Button btn_manual
        {
            get
            {
                return this._btn_manual;
            }
            set
            {
                if(this._btn_manual != null)
                {
                    this._btn_manual.Click -= this.btn_manual_Click;
                    this._btn_manual.MouseMove -= this.btn_manual_MouseMove;
                    this._btn_manual.MouseLeave -= this.btn_manual_MouseLeave;
                }
                this._btn_manual = value;
                if(this._btn_manual != null)
                {
                    this._btn_manual.Click += this.btn_manual_Click;
                    this._btn_manual.MouseMove += this.btn_manual_MouseMove;
                    this._btn_manual.MouseLeave += this.btn_manual_MouseLeave;
                }
            }
        }

        internal virtual Button btn_B6order
        {
            get
            {
                return this._btn_B6order;
            }
            set
            {
                if(this._btn_B6order != null)
                {
                    this._btn_B6order.Click -= this.btn_B6order_Click;
                    this._btn_B6order.MouseMove -= this.btn_B6order_MouseMove;
                    this._btn_B6order.MouseLeave -= this.btn_B6order_MouseLeave;
                }
                this._btn_B6order = value;
                if(this._btn_B6order != null)
                {
                    this._btn_B6order.Click += this.btn_B6order_Click;
                    this._btn_B6order.MouseMove += this.btn_B6order_MouseMove;
                    this._btn_B6order.MouseLeave += this.btn_B6order_MouseLeave;
                }
            }
        }

        internal virtual Label lbl_url_support
        {
            get
            {
                return this._lbl_url_support;
            }
            set
            {
                if(this._lbl_url_support != null)
                {
                    this._lbl_url_support.Click -= this.lbl_url_support_Click;
                }
                this._lbl_url_support = value;
                if(this._lbl_url_support != null)
                {
                    this._lbl_url_support.Click += this.lbl_url_support_Click;
                }
            }
        }

        internal virtual Label lbl_mail
        {
            get
            {
                return this._lbl_mail;
            }
            set
            {
                if(this._lbl_mail != null)
                {
                    this._lbl_mail.Click -= this.lbl_mail_Click;
                }
                this._lbl_mail = value;
                if(this._lbl_mail != null)
                {
                    this._lbl_mail.Click += this.lbl_mail_Click;
                }
            }
        }

        internal virtual PanelEx pnl_support
        {
            get
            {
                return this._pnl_support;
            }
            set
            {
                if(this._pnl_support != null)
                {
                    this._pnl_support.MouseMove -= this.pnl_support_MouseMove;
                }
                this._pnl_support = value;
                if(this._pnl_support != null)
                {
                    this._pnl_support.MouseMove += this.pnl_support_MouseMove;
                }
            }
        }

        internal virtual Label Label11 { get; set; }

        internal virtual Label lbl_ver_client { get; set; }

        internal virtual Label lbl_terminate_date { get; set; }

        internal virtual TextBox tbx_Debug_pcnickname { get; set; }

        internal virtual Button btn_utility
        {
            get
            {
                return this._btn_utility;
            }
            set
            {
                if(this._btn_utility != null)
                {
                    this._btn_utility.Click -= this.btn_utility_Click;
                    this._btn_utility.MouseMove -= this.btn_utility_MouseMove;
                    this._btn_utility.MouseLeave -= this.btn_utility_MouseLeave;
                }
                this._btn_utility = value;
                if(this._btn_utility != null)
                {
                    this._btn_utility.Click += this.btn_utility_Click;
                    this._btn_utility.MouseMove += this.btn_utility_MouseMove;
                    this._btn_utility.MouseLeave += this.btn_utility_MouseLeave;
                }
            }
        }

        internal virtual Panel pnl_cust_new { get; set; }

        internal virtual Button btn_DEBUG_usb_rename { get; set; }

        internal virtual TextBox TextBox1 { get; set; }

        internal virtual GroupBox gbx_DEBUG_pcinfo { get; set; }

        internal virtual GroupBox gbx_Debug_undo { get; set; }

        internal virtual Button btn_Debug_undo { get; set; }

        internal virtual TextBox tbx_Debug_undo_id { get; set; }

        internal virtual RadioButton rbtn_Debug_undo_pet { get; set; }

        internal virtual RadioButton rbtn_Debug_undo_cust { get; set; }

        internal virtual Button btn_ins_rezept
        {
            get
            {
                return this._btn_ins_rezept;
            }
            set
            {
                if(this._btn_ins_rezept != null)
                {
                    this._btn_ins_rezept.Click -= this.btn_ins_rezept_Click;
                }
                this._btn_ins_rezept = value;
                if(this._btn_ins_rezept != null)
                {
                    this._btn_ins_rezept.Click += this.btn_ins_rezept_Click;
                }
            }
        }

        internal virtual Button btn_close
        {
            get
            {
                return this._btn_close;
            }
            set
            {
                if(this._btn_close != null)
                {
                    this._btn_close.Click -= this.btn_close_Click;
                }
                this._btn_close = value;
                if(this._btn_close != null)
                {
                    this._btn_close.Click += this.btn_close_Click;
                }
            }
        }

        internal virtual Label lbl_product_from_code { get; set; }

        internal virtual Label lbl_trial_practice { get; set; }

        internal virtual Panel Label10 { get; set; }

        internal virtual Panel Panel1 { get; set; }

        internal virtual Label lbl_clinic_name { get; set; }

        internal virtual Button btn_change_appsize
        {
            get
            {
                return this._btn_change_appsize;
            }
            set
            {
                if(this._btn_change_appsize != null)
                {
                    this._btn_change_appsize.Click -= this.btn_change_appsize_Click;
                }
                this._btn_change_appsize = value;
                if(this._btn_change_appsize != null)
                {
                    this._btn_change_appsize.Click += this.btn_change_appsize_Click;
                }
            }
        }

        internal virtual Label lbl_sysinfo_product { get; set; }

        internal virtual PictureBox pbx_img_default { get; set; }

        internal virtual GroupBox GroupBox1 { get; set; }

        internal virtual Panel pnl_logo { get; set; }

        internal virtual PictureBox PictureBox3 { get; set; }

        internal virtual GroupBox gbx_change_appsize { get; set; }

        internal virtual Label Label8 { get; set; }

        internal virtual Label Label12 { get; set; }

        internal virtual Label lbl_schedule { get; set; }

        internal virtual Label lbl_yoyaku_num { get; set; }

        internal virtual Label Label13 { get; set; }

        internal virtual PanelEx pnl_yoyaku_today { get; set; }

        internal virtual Button btn_network
        {
            get
            {
                return this._btn_network;
            }
            set
            {
                if(this._btn_network != null)
                {
                    this._btn_network.Click -= this.btn_network_Click;
                    this._btn_network.MouseMove -= this.btn_network_MouseMove;
                    this._btn_network.MouseLeave -= this.btn_network_MouseLeave;
                }
                this._btn_network = value;
                if(this._btn_network != null)
                {
                    this._btn_network.Click += this.btn_network_Click;
                    this._btn_network.MouseMove += this.btn_network_MouseMove;
                    this._btn_network.MouseLeave += this.btn_network_MouseLeave;
                }
            }
        }

        internal virtual Button btn_syslic
        {
            get
            {
                return this._btn_syslic;
            }
            set
            {
                if(this._btn_syslic != null)
                {
                    this._btn_syslic.Click -= this.btn_syslic_Click;
                }
                this._btn_syslic = value;
                if(this._btn_syslic != null)
                {
                    this._btn_syslic.Click += this.btn_syslic_Click;
                }
            }
        }

        internal virtual Button btn_dummy { get; set; }

        internal virtual PictureBox pbx_img_user { get; set; }

        internal virtual Label lbl_srv_or_cli { get; set; }

        internal virtual Label Label14 { get; set; }

        internal virtual Label lbl_product_select { get; set; }

        internal virtual Label lbl_news
        {
            get
            {
                return this._lbl_news;
            }
            set
            {
                if(this._lbl_news != null)
                {
                    this._lbl_news.Click -= this.lbl_news_Click;
                }
                this._lbl_news = value;
                if(this._lbl_news != null)
                {
                    this._lbl_news.Click += this.lbl_news_Click;
                }
            }
        }

        internal virtual PictureBox pbx_tcard
        {
            get
            {
                return this._pbx_tcard;
            }
            set
            {
                if(this._pbx_tcard != null)
                {
                    this._pbx_tcard.Click -= this.pbx_tcard_Click;
                }
                this._pbx_tcard = value;
                if(this._pbx_tcard != null)
                {
                    this._pbx_tcard.Click += this.pbx_tcard_Click;
                }
            }
        }

        internal virtual C1SizerLight C1SizerLight1 { get; set; }

        internal virtual Button btn_DEBUG_petcone { get; set; }

        internal virtual GroupBox gbx_DEBUG_petcone { get; set; }

        internal virtual TextBox tbx_DEBUG_petcone_ymd { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual TextBox tbx_DEBUG_petcone_hhmm { get; set; }

        internal virtual Button btn_srv_pc_setting
        {
            get
            {
                return this._btn_srv_pc_setting;
            }
            set
            {
                if(this._btn_srv_pc_setting != null)
                {
                    this._btn_srv_pc_setting.MouseMove -= this.btn_srv_pc_setting_MouseMove;
                    this._btn_srv_pc_setting.MouseLeave -= this.btn_srv_pc_setting_MouseLeave;
                    this._btn_srv_pc_setting.Click -= this.btn_srv_pc_setting_Click;
                }
                this._btn_srv_pc_setting = value;
                if(this._btn_srv_pc_setting != null)
                {
                    this._btn_srv_pc_setting.MouseMove += this.btn_srv_pc_setting_MouseMove;
                    this._btn_srv_pc_setting.MouseLeave += this.btn_srv_pc_setting_MouseLeave;
                    this._btn_srv_pc_setting.Click += this.btn_srv_pc_setting_Click;
                }
            }
        }

        // Methods
        public FormHome()
        {
            this.Shown += new EventHandler(this.FormHome_Shown);
            this.KeyDown += new KeyEventHandler(this.FormHome_KeyDown);
            base.Activated += new EventHandler(this.FormHome_Activated);
            base.Load += new EventHandler(this.FormHome_Load);
            this.timer_show_alert_licture = false;
            this.alert_img = null;
            this.alert_bin = null;
            this.InitializeComponent();
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if(disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private void FormHome_KeyDown(object sender, KeyEventArgs e)
        {
            if(e.KeyCode == Keys.F10)
            {
                PublicFunction.ShowPCInfo();
                if(PublicFunction.IsDebugcode_confirm())
                {
                    PublicFunction.DEBUG_confirm_inpute();
                    e.Handled = true;
                }
            }
        }

        public void EraseBaloon()
        {
            ToolTip tip = this.ds_tip;
            if(tip != null)
            {
                tip.Dispose();
                this.ds_tip = null;
            }
        }

        private void RaiseFormHiding(object sender, EventArgs e)
        {
            this.EraseBaloon();
            FormHidingEventHandler hiding = this.FormHiding;
            if(hiding != null)
            {
                hiding(RuntimeHelpers.GetObjectValue(sender), e);
            }
        }

        private void btn_cust_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            PublicFunction.BeforeCustInfo();
            if(Operators.CompareString(My.MyProject.Forms.MDIParentStart.childFormCustInfo.current_cust.karte_no, "", false) != 0)
            {
                My.MyProject.Forms.MDIParentStart.m_karte_no = My.MyProject.Forms.MDIParentStart.childFormCustInfo.current_cust.karte_no;
            }
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_cust_new_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            My.MyProject.Forms.MDIParentStart.childFormCustInfo.is_cust_new = true;
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_cust_new_MouseEnter(object sender, EventArgs e)
        {
            if(this.ds_tip == null)
            {
                this.ShowCustNewTip();
            }
        }

        private void btn_reserve_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RESERVE;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_spec_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SPECLIST;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_call_history_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.btn_calling_history_Click(null, null);
        }

        private void btn_sales_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_dm_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_DM;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_ins_rezept_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_INSREZEPT;
            this.RaiseFormHiding(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void btn_syslic_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            PublicFunction.DSKillTimer();
            DialogSystemLicense license = new DialogSystemLicense();
            license.ShowDialog(this);
            this.RefreshLicenseInfo();
        }

        private int GetRemainRate()
        {
            int num = 1;
            SqlConnection connection = new SqlConnection(ACTable.G_CON_RECEPT);
            SqlCommand command = new SqlCommand((string)(kk.aijr() + ACTable.DB_RECEPT_NAME + kk.yqa()), connection);
            try
            {
                connection.Open();
                num = checked(100 - Conversions.ToInteger(command.ExecuteScalar()));
            }
            catch(Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                ProjectData.ClearProjectError();
            }
            finally
            {
                connection.Close();
                if(connection != null)
                {
                    connection.Dispose();
                }
            }
            return num;
        }

        private void lbl_url_support_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            Process.Start(ACTable.URL_SUPPORT);
        }

        private void btn_manual_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            DialogManual manual = new DialogManual();
            manual.ShowDialog(this);
            this.RefreshDisplay();
        }

        private void btn_remote_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            DialogRemote remote = new DialogRemote();
            remote.ShowDialog(this);
            this.RefreshDisplay();
        }

        private void btn_B6order_Click(object sender, EventArgs e)
        {
            this.EraseBaloon();
            DialogB6Order order = new DialogB6Order();
            order.ShowDialog(this);
            this.RefreshDisplay();
        }

        private string GetProductCode()
        {
            string code = "";
            string regValue = PublicFunction.GetRegValue(kk.abou(), kk.abov(), "");
            if(Operators.CompareString(regValue, "", false) == 0)
            {
                return "";
            }
            try
            {
                string data = Peaks.Common64.License.GetProductData(regValue);
                if(data == null)
                {
                    return "";
                }
                string[] parts = data.Split(new char[] { ',' });
                if(parts.Length != 3)
                {
                    return "";
                }
                code = parts[1];
            }
            catch(Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                ProjectData.ClearProjectError();
                return "";
            }
            return code;
        }

        private void lbl_news_Click(object sender, EventArgs e)
        {
            Process.Start(kk.aijc());
        }

        private void btn_network_Click(object sender, EventArgs e)
        {
            if(this.ds_tip != null)
            {
                this.ds_tip.Dispose();
                this.ds_tip = null;
            }
            this.StartNetworkSetting();
        }

        private void StartNetworkSetting()
        {
            string fullPath = Path.GetFullPath(ACTable.PATH_NETWORK);
            if(!File.Exists(fullPath))
            {
                string str2 = "ビューア起動プログラムが指定パスにありません。apsizeは該当機能を使用できません。" + fullPath + "を確認してください。。";
                MessageBox.Show(str2, "患者・顧客ビューア", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                My.MyProject.Forms.MDIParentStart.Visible = false;
                My.MyProject.Forms.MDIParentStart.is_launch_network = true;
                Process process = new Process();
                process.StartInfo.FileName = fullPath;
                string str = "";
                int index = 0;
                int num3 = My.MyProject.Forms.MDIParentStart.cmd_args.Length - 1;
                int num2 = index;
                while(num2 <= num3)
                {
                    string str3 = My.MyProject.Forms.MDIParentStart.cmd_args[num2];
                    if(num2 != 0)
                    {
                        str = str + " ";
                    }
                    str = str + "\"" + str3 + "\"";
                    num2++;
                }
                process.StartInfo.Arguments = str;
                process.Start();
                My.MyProject.Forms.MDIParentStart.Close();
            }
        }

        private void RestoreOnIdle(object sender, EventArgs e)
        {
            Application.Idle -= new EventHandler(this.RestoreOnIdle);
            My.MyProject.Forms.MDIParentStart.Visible = true;
            this.Focus();
            this.Activate();
        }

        private void btn_utility_Click(object sender, EventArgs e)
        {
            DialogUtilitySelect select = new DialogUtilitySelect();
            select.ShowDialog();
        }

        private void ReactivateOnIdle(object sender, EventArgs e)
        {
            Application.Idle -= new EventHandler(this.ReactivateOnIdle);
            My.MyProject.Forms.MDIParentStart.Visible = true;
            this.Focus();
            this.Activate();
        }

        private void btn_change_appsize_Click(object sender, EventArgs e)
        {
            DialogAppSize size = new DialogAppSize();
            if(size.ShowDialog(this) == DialogResult.OK)
            {
                ProcessStartInfo startInfo = new ProcessStartInfo
                {
                    FileName = kk.aiix(),
                    Arguments = kk.aiiy(),
                    CreateNoWindow = true,
                    UseShellExecute = false
                };
                Process process1 = Process.Start(startInfo);
            }
        }

        private void btn_visitor_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_受付;
            Point point = new Point(10, 10);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_visitor_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_受付;
            Point point = new Point(10, 10);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_hosp_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_入院;
            Point point = new Point(0x11, 4);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_hosp_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_入院;
            Point point = new Point(0x11, 4);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_cust_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_顧客管理;
            Point point = new Point(0x11, 7);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsGreenBtnOnMouse);
        }

        private void btn_cust_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_顧客管理;
            Point point = new Point(0x11, 7);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_cust_new_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_新規登録;
            Point point = new Point(0x11, 7);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsGreenBtnOnMouse);
        }

        private void btn_cust_new_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_新規登録;
            Point point = new Point(0x11, 7);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsGreenBtnNormal, ACTable.colorsOrangeBtnOnMouse);
        }

        private void btn_remote_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_remote;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_remote_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_remote;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_manual_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_manual;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_manual_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_manual;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_B6order_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_b6order;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_B6order_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_b6order;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_utility_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_utility;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_utility_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_utility;
            Point point = new Point(4, 0);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_initial_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_初期設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_initial_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_初期設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_network_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_ネットワーク設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_network_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_ネットワーク設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void pnl_support_MouseMove(object sender, EventArgs e)
        {
            this.RefreshDisplay();
        }

        private void btn_srv_pc_setting_Click(object sender, EventArgs e)
        {
            if(!File.Exists(Path.GetFullPath(ACTable.PATH_SRV_PC_SETTING)))
            {
                MessageBox.Show("みんなの身分証が出力プログラムが指定パスにありません。reservationは該当機能を使用できません。", "予約確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                try
                {
                    this.Cursor = Cursors.WaitCursor;
                    using(Process process = new Process())
                    {
                        process.StartInfo.FileName = Path.GetFullPath(ACTable.PATH_SRV_PC_SETTING);
                        process.Start();
                        process.WaitForInputIdle();
                        process.Close();
                    }
                }
                catch(Exception exception1)
                {
                    ProjectData.SetProjectError(exception1);
                    Exception exception = exception1;
                    MessageBox.Show(exception.Message);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    this.Cursor = Cursors.Default;
                }
            }
        }

        private void btn_srv_pc_setting_MouseLeave(object sender, EventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_初期設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void btn_srv_pc_setting_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap bits = EvviZo.My.Resources.Resources.img_初期設定;
            Point point = new Point(8, 6);
            Size size = new Size(checked((int)Math.Round(unchecked((float)bits.Width * MDIParentStart.APPSIZE))), checked((int)Math.Round(unchecked((float)bits.Height * MDIParentStart.APPSIZE))));
            RectangleF rect = new RectangleF(point, size);
            PublicFunction.DrawImgGradBtn((Button)sender, bits, rect, ACTable.colorsBlueBtnNormal, ACTable.colorsBlueBtnOnMouse);
        }

        private void RefreshSettingsAndNotify()
        {
            this.RefreshSettings();
            if(SystemSetting.IsUsePetcone())
            {
                PublicFunction.sendAquaReceiptConfigration();
            }
        }

        private void EmptyHandler(object sender, EventArgs e)
        {
        }
    }
}
