namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using Microsoft.Win32;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Data;
    using System.Data.SqlClient;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Text;
    using System.Windows.Forms;

    [DesignerGenerated]
    public partial class DialogCustRegisterEdit : Form
    {
        private IContainer components;

        // Controls
        [AccessedThroughProperty("TabControl1")]
        private TabControl _TabControl1;

        internal virtual TabControl TabControl1
        {
            get => this._TabControl1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.TabControl1_KeyDown);
                if (this._TabControl1 != null)
                {
                    this._TabControl1.KeyDown -= handler;
                }
                this._TabControl1 = value;
                if (this._TabControl1 != null)
                {
                    this._TabControl1.KeyDown += handler;
                }
            }
        }

        internal virtual TabPage TabPage1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_custnumber_set { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_title_numberset { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_title_numberset { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual LabelEx LabelEx1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual CheckBox cbx_contain_excluded { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label29 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual DataGridView dgv_result { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_resultinfo { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button Button5 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label24 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label23 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label22 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbx_blank_customer_no")]
        private ListBox _lbx_blank_customer_no;

        internal virtual ListBox lbx_blank_customer_no
        {
            get => this._lbx_blank_customer_no;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbx_blank_customer_no_DoubleClick);
                EventHandler handler2 = new EventHandler(this.lbx_blank_customer_no_SelectedIndexChanged);
                if (this._lbx_blank_customer_no != null)
                {
                    this._lbx_blank_customer_no.DoubleClick -= handler;
                    this._lbx_blank_customer_no.SelectedIndexChanged -= handler2;
                }
                this._lbx_blank_customer_no = value;
                if (this._lbx_blank_customer_no != null)
                {
                    this._lbx_blank_customer_no.DoubleClick += handler;
                    this._lbx_blank_customer_no.SelectedIndexChanged += handler2;
                }
            }
        }

        [AccessedThroughProperty("btn_rangesave")]
        private Button _btn_rangesave;

        internal virtual Button btn_rangesave
        {
            get => this._btn_rangesave;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_rangesave_Click);
                if (this._btn_rangesave != null)
                {
                    this._btn_rangesave.Click -= handler;
                }
                this._btn_rangesave = value;
                if (this._btn_rangesave != null)
                {
                    this._btn_rangesave.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_search")]
        private Button _btn_search;

        internal virtual Button btn_search
        {
            get => this._btn_search;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_search_Click);
                if (this._btn_search != null)
                {
                    this._btn_search.Click -= handler;
                }
                this._btn_search = value;
                if (this._btn_search != null)
                {
                    this._btn_search.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_clear")]
        private Button _btn_clear;

        internal virtual Button btn_clear
        {
            get => this._btn_clear;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_clear_Click);
                if (this._btn_clear != null)
                {
                    this._btn_clear.Click -= handler;
                }
                this._btn_clear = value;
                if (this._btn_clear != null)
                {
                    this._btn_clear.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_searchagain")]
        private Button _btn_searchagain;

        internal virtual Button btn_searchagain
        {
            get => this._btn_searchagain;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_searchagain_Click);
                if (this._btn_searchagain != null)
                {
                    this._btn_searchagain.Click -= handler;
                }
                this._btn_searchagain = value;
                if (this._btn_searchagain != null)
                {
                    this._btn_searchagain.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_search_freeword")]
        private TextBox _tbx_search_freeword;

        internal virtual TextBox tbx_search_freeword
        {
            get => this._tbx_search_freeword;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.tbx_search_KeyUp);
                KeyPressEventHandler handler2 = new KeyPressEventHandler(this.tbx_search_freeword_KeyPress);
                if (this._tbx_search_freeword != null)
                {
                    this._tbx_search_freeword.KeyUp -= handler;
                    this._tbx_search_freeword.KeyPress -= handler2;
                }
                this._tbx_search_freeword = value;
                if (this._tbx_search_freeword != null)
                {
                    this._tbx_search_freeword.KeyUp += handler;
                    this._tbx_search_freeword.KeyPress += handler2;
                }
            }
        }

        [AccessedThroughProperty("tbx_search_tel")]
        private TextBox _tbx_search_tel;

        internal virtual TextBox tbx_search_tel
        {
            get => this._tbx_search_tel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.tbx_search_KeyUp);
                if (this._tbx_search_tel != null)
                {
                    this._tbx_search_tel.KeyUp -= handler;
                }
                this._tbx_search_tel = value;
                if (this._tbx_search_tel != null)
                {
                    this._tbx_search_tel.KeyUp += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_nextnumber")]
        private Button _btn_nextnumber;

        internal virtual Button btn_nextnumber
        {
            get => this._btn_nextnumber;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_nextnumber_Click);
                if (this._btn_nextnumber != null)
                {
                    this._btn_nextnumber.Click -= handler;
                }
                this._btn_nextnumber = value;
                if (this._btn_nextnumber != null)
                {
                    this._btn_nextnumber.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_blank_no_start")]
        private TextBox _tbx_blank_no_start;

        internal virtual TextBox tbx_blank_no_start
        {
            get => this._tbx_blank_no_start;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.CustNo_TextChanged);
                KeyEventHandler handler2 = new KeyEventHandler(this.CustNo_KeyUp);
                if (this._tbx_blank_no_start != null)
                {
                    this._tbx_blank_no_start.TextChanged -= handler;
                    this._tbx_blank_no_start.KeyUp -= handler2;
                }
                this._tbx_blank_no_start = value;
                if (this._tbx_blank_no_start != null)
                {
                    this._tbx_blank_no_start.TextChanged += handler;
                    this._tbx_blank_no_start.KeyUp += handler2;
                }
            }
        }

        [AccessedThroughProperty("tbx_customer_no")]
        private TextBox _tbx_customer_no;

        internal virtual TextBox tbx_customer_no
        {
            get => this._tbx_customer_no;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.CustNo_TextChanged);
                KeyEventHandler handler2 = new KeyEventHandler(this.tbx_customer_no_KeyUp);
                KeyEventHandler handler3 = new KeyEventHandler(this.CustNo_KeyUp);
                EventHandler handler4 = new EventHandler(this.CustNo_Leave);
                if (this._tbx_customer_no != null)
                {
                    this._tbx_customer_no.TextChanged -= handler;
                    this._tbx_customer_no.KeyUp -= handler2;
                    this._tbx_customer_no.KeyUp -= handler3;
                    this._tbx_customer_no.Leave -= handler4;
                }
                this._tbx_customer_no = value;
                if (this._tbx_customer_no != null)
                {
                    this._tbx_customer_no.TextChanged += handler;
                    this._tbx_customer_no.KeyUp += handler2;
                    this._tbx_customer_no.KeyUp += handler3;
                    this._tbx_customer_no.Leave += handler4;
                }
            }
        }

        internal virtual Label lbl_next_cust_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label21 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label27 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_cust_no_cap { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual TabPage TabPage2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_cust_regist { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_title_custregit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_title_custregist { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual LabelEx LabelEx2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual ComboBox cbbx_prefectural { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("cbbx_cust_type")]
        private ComboBox _cbbx_cust_type;

        internal virtual ComboBox cbbx_cust_type
        {
            get => this._cbbx_cust_type;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.cbbx_cust_type_KeyPress);
                EventHandler handler2 = new EventHandler(this.cbbx_cust_type_Leave);
                EventHandler handler3 = new EventHandler(this.cbbx_cust_type_GotFocus);
                EventHandler handler4 = new EventHandler(this.cbbx_cust_type_Enter);
                if (this._cbbx_cust_type != null)
                {
                    this._cbbx_cust_type.KeyPress -= handler;
                    this._cbbx_cust_type.Leave -= handler2;
                    this._cbbx_cust_type.GotFocus -= handler3;
                    this._cbbx_cust_type.Enter -= handler4;
                }
                this._cbbx_cust_type = value;
                if (this._cbbx_cust_type != null)
                {
                    this._cbbx_cust_type.KeyPress += handler;
                    this._cbbx_cust_type.Leave += handler2;
                    this._cbbx_cust_type.GotFocus += handler3;
                    this._cbbx_cust_type.Enter += handler4;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype4")]
        private ComboBox _cbbx_teltype4;

        internal virtual ComboBox cbbx_teltype4
        {
            get => this._cbbx_teltype4;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype4_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype4_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype4_KeyPress);
                if (this._cbbx_teltype4 != null)
                {
                    this._cbbx_teltype4.Leave -= handler;
                    this._cbbx_teltype4.Enter -= handler2;
                    this._cbbx_teltype4.KeyPress -= handler3;
                }
                this._cbbx_teltype4 = value;
                if (this._cbbx_teltype4 != null)
                {
                    this._cbbx_teltype4.Leave += handler;
                    this._cbbx_teltype4.Enter += handler2;
                    this._cbbx_teltype4.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype3")]
        private ComboBox _cbbx_teltype3;

        internal virtual ComboBox cbbx_teltype3
        {
            get => this._cbbx_teltype3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype3_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype3_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype3_KeyPress);
                if (this._cbbx_teltype3 != null)
                {
                    this._cbbx_teltype3.Leave -= handler;
                    this._cbbx_teltype3.Enter -= handler2;
                    this._cbbx_teltype3.KeyPress -= handler3;
                }
                this._cbbx_teltype3 = value;
                if (this._cbbx_teltype3 != null)
                {
                    this._cbbx_teltype3.Leave += handler;
                    this._cbbx_teltype3.Enter += handler2;
                    this._cbbx_teltype3.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype2")]
        private ComboBox _cbbx_teltype2;

        internal virtual ComboBox cbbx_teltype2
        {
            get => this._cbbx_teltype2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype2_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype2_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype2_KeyPress);
                if (this._cbbx_teltype2 != null)
                {
                    this._cbbx_teltype2.Leave -= handler;
                    this._cbbx_teltype2.Enter -= handler2;
                    this._cbbx_teltype2.KeyPress -= handler3;
                }
                this._cbbx_teltype2 = value;
                if (this._cbbx_teltype2 != null)
                {
                    this._cbbx_teltype2.Leave += handler;
                    this._cbbx_teltype2.Enter += handler2;
                    this._cbbx_teltype2.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype1")]
        private ComboBox _cbbx_teltype1;

        internal virtual ComboBox cbbx_teltype1
        {
            get => this._cbbx_teltype1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype1_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype1_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype1_KeyPress);
                if (this._cbbx_teltype1 != null)
                {
                    this._cbbx_teltype1.Leave -= handler;
                    this._cbbx_teltype1.Enter -= handler2;
                    this._cbbx_teltype1.KeyPress -= handler3;
                }
                this._cbbx_teltype1 = value;
                if (this._cbbx_teltype1 != null)
                {
                    this._cbbx_teltype1.Leave += handler;
                    this._cbbx_teltype1.Enter += handler2;
                    this._cbbx_teltype1.KeyPress += handler3;
                }
            }
        }

        internal virtual CheckBox cbx_dm2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual CheckBox cbx_dm1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label16 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label18 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label17 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label15 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label14 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label13 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_dm2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label19 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_dm1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label12 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_cust_memo")]
        private TextBox _tbx_cust_memo;

        internal virtual TextBox tbx_cust_memo
        {
            get => this._tbx_cust_memo;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_cust_memo_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_cust_memo_Enter);
                if (this._tbx_cust_memo != null)
                {
                    this._tbx_cust_memo.Leave -= handler;
                    this._tbx_cust_memo.Enter -= handler2;
                }
                this._tbx_cust_memo = value;
                if (this._tbx_cust_memo != null)
                {
                    this._tbx_cust_memo.Leave += handler;
                    this._tbx_cust_memo.Enter += handler2;
                }
            }
        }

        [AccessedThroughProperty("tbx_email")]
        private TextBox _tbx_email;

        internal virtual TextBox tbx_email
        {
            get => this._tbx_email;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_email_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_email_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.tbx_email_KeyPress);
                if (this._tbx_email != null)
                {
                    this._tbx_email.Leave -= handler;
                    this._tbx_email.Enter -= handler2;
                    this._tbx_email.KeyPress -= handler3;
                }
                this._tbx_email = value;
                if (this._tbx_email != null)
                {
                    this._tbx_email.Leave += handler;
                    this._tbx_email.Enter += handler2;
                    this._tbx_email.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel4")]
        private TextBox _tbx_tel4;

        internal virtual TextBox tbx_tel4
        {
            get => this._tbx_tel4;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel4_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel4_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel4 != null)
                {
                    this._tbx_tel4.Leave -= handler;
                    this._tbx_tel4.Enter -= handler2;
                    this._tbx_tel4.KeyUp -= handler3;
                }
                this._tbx_tel4 = value;
                if (this._tbx_tel4 != null)
                {
                    this._tbx_tel4.Leave += handler;
                    this._tbx_tel4.Enter += handler2;
                    this._tbx_tel4.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel3")]
        private TextBox _tbx_tel3;

        internal virtual TextBox tbx_tel3
        {
            get => this._tbx_tel3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel3_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel3_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel3 != null)
                {
                    this._tbx_tel3.Leave -= handler;
                    this._tbx_tel3.Enter -= handler2;
                    this._tbx_tel3.KeyUp -= handler3;
                }
                this._tbx_tel3 = value;
                if (this._tbx_tel3 != null)
                {
                    this._tbx_tel3.Leave += handler;
                    this._tbx_tel3.Enter += handler2;
                    this._tbx_tel3.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel2")]
        private TextBox _tbx_tel2;

        internal virtual TextBox tbx_tel2
        {
            get => this._tbx_tel2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel2_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel2_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel2 != null)
                {
                    this._tbx_tel2.Leave -= handler;
                    this._tbx_tel2.Enter -= handler2;
                    this._tbx_tel2.KeyUp -= handler3;
                }
                this._tbx_tel2 = value;
                if (this._tbx_tel2 != null)
                {
                    this._tbx_tel2.Leave += handler;
                    this._tbx_tel2.Enter += handler2;
                    this._tbx_tel2.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel1")]
        private TextBox _tbx_tel1;

        internal virtual TextBox tbx_tel1
        {
            get => this._tbx_tel1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel1_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel1_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel1 != null)
                {
                    this._tbx_tel1.Leave -= handler;
                    this._tbx_tel1.Enter -= handler2;
                    this._tbx_tel1.KeyUp -= handler3;
                }
                this._tbx_tel1 = value;
                if (this._tbx_tel1 != null)
                {
                    this._tbx_tel1.Leave += handler;
                    this._tbx_tel1.Enter += handler2;
                    this._tbx_tel1.KeyUp += handler3;
                }
            }
        }

        internal virtual Panel pnl_animation_fore { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_searching { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_addr_to_postcode")]
        private Button _btn_addr_to_postcode;

        internal virtual Button btn_addr_to_postcode
        {
            get => this._btn_addr_to_postcode;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_addr_to_postcode_Click);
                if (this._btn_addr_to_postcode != null)
                {
                    this._btn_addr_to_postcode.Click -= handler;
                }
                this._btn_addr_to_postcode = value;
                if (this._btn_addr_to_postcode != null)
                {
                    this._btn_addr_to_postcode.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_custname_family")]
        private TextBox _tbx_custname_family;

        internal virtual TextBox tbx_custname_family
        {
            get => this._tbx_custname_family;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.tbx_custname_family_KeyUp);
                KeyEventHandler handler2 = new KeyEventHandler(this.tbx_custname_family_KeyDown);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.tbx_custname_family_KeyPress);
                EventHandler handler4 = new EventHandler(this.tbx_custname_family_TextChanged);
                EventHandler handler5 = new EventHandler(this.tbx_custname_family_Leave);
                EventHandler handler6 = new EventHandler(this.tbx_custname_family_Enter);
                if (this._tbx_custname_family != null)
                {
                    this._tbx_custname_family.KeyUp -= handler;
                    this._tbx_custname_family.KeyDown -= handler2;
                    this._tbx_custname_family.KeyPress -= handler3;
                    this._tbx_custname_family.TextChanged -= handler4;
                    this._tbx_custname_family.Leave -= handler5;
                    this._tbx_custname_family.Enter -= handler6;
                }
                this._tbx_custname_family = value;
                if (this._tbx_custname_family != null)
                {
                    this._tbx_custname_family.KeyUp += handler;
                    this._tbx_custname_family.KeyDown += handler2;
                    this._tbx_custname_family.KeyPress += handler3;
                    this._tbx_custname_family.TextChanged += handler4;
                    this._tbx_custname_family.Leave += handler5;
                    this._tbx_custname_family.Enter += handler6;
                }
            }
        }

        [AccessedThroughProperty("tbx_custname_family_kana")]
        private TextBox _tbx_custname_family_kana;

        internal virtual TextBox tbx_custname_family_kana
        {
            get => this._tbx_custname_family_kana;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_custname_family_kana_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_custname_family_kana_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_custname_family_kana_TextChanged);
                KeyPressEventHandler handler4 = new KeyPressEventHandler(this.tbx_custname_family_kana_KeyPress);
                if (this._tbx_custname_family_kana != null)
                {
                    this._tbx_custname_family_kana.Leave -= handler;
                    this._tbx_custname_family_kana.Enter -= handler2;
                    this._tbx_custname_family_kana.TextChanged -= handler3;
                    this._tbx_custname_family_kana.KeyPress -= handler4;
                }
                this._tbx_custname_family_kana = value;
                if (this._tbx_custname_family_kana != null)
                {
                    this._tbx_custname_family_kana.Leave += handler;
                    this._tbx_custname_family_kana.Enter += handler2;
                    this._tbx_custname_family_kana.TextChanged += handler3;
                    this._tbx_custname_family_kana.KeyPress += handler4;
                }
            }
        }

        [AccessedThroughProperty("tbx_custname_first_kana")]
        private TextBox _tbx_custname_first_kana;

        internal virtual TextBox tbx_custname_first_kana
        {
            get => this._tbx_custname_first_kana;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_custname_first_kana_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_custname_first_kana_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_custname_first_kana_TextChanged);
                KeyPressEventHandler handler4 = new KeyPressEventHandler(this.tbx_custname_first_kana_KeyPress);
                if (this._tbx_custname_first_kana != null)
                {
                    this._tbx_custname_first_kana.Leave -= handler;
                    this._tbx_custname_first_kana.Enter -= handler2;
                    this._tbx_custname_first_kana.TextChanged -= handler3;
                    this._tbx_custname_first_kana.KeyPress -= handler4;
                }
                this._tbx_custname_first_kana = value;
                if (this._tbx_custname_first_kana != null)
                {
                    this._tbx_custname_first_kana.Leave += handler;
                    this._tbx_custname_first_kana.Enter += handler2;
                    this._tbx_custname_first_kana.TextChanged += handler3;
                    this._tbx_custname_first_kana.KeyPress += handler4;
                }
            }
        }

        [AccessedThroughProperty("tbx_postcode")]
        private TextBox _tbx_postcode;

        internal virtual TextBox tbx_postcode
        {
            get => this._tbx_postcode;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_postcode_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_postcode_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_postcode_KeyUp);
                KeyPressEventHandler handler4 = new KeyPressEventHandler(this.tbx_postcode_KeyPress);
                PreviewKeyDownEventHandler handler5 = new PreviewKeyDownEventHandler(this.tbx_postcode_PreviewKeyDown);
                KeyEventHandler handler6 = new KeyEventHandler(this.tbx_postcode_KeyDown);
                if (this._tbx_postcode != null)
                {
                    this._tbx_postcode.Leave -= handler;
                    this._tbx_postcode.Enter -= handler2;
                    this._tbx_postcode.KeyUp -= handler3;
                    this._tbx_postcode.KeyPress -= handler4;
                    this._tbx_postcode.PreviewKeyDown -= handler5;
                    this._tbx_postcode.KeyDown -= handler6;
                }
                this._tbx_postcode = value;
                if (this._tbx_postcode != null)
                {
                    this._tbx_postcode.Leave += handler;
                    this._tbx_postcode.Enter += handler2;
                    this._tbx_postcode.KeyUp += handler3;
                    this._tbx_postcode.KeyPress += handler4;
                    this._tbx_postcode.PreviewKeyDown += handler5;
                    this._tbx_postcode.KeyDown += handler6;
                }
            }
        }

        [AccessedThroughProperty("tbx_custname_first")]
        private TextBox _tbx_custname_first;

        internal virtual TextBox tbx_custname_first
        {
            get => this._tbx_custname_first;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.tbx_custname_first_KeyUp);
                KeyEventHandler handler2 = new KeyEventHandler(this.tbx_custname_first_KeyDown);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.tbx_custname_first_KeyPress);
                EventHandler handler4 = new EventHandler(this.tbx_custname_first_TextChanged);
                EventHandler handler5 = new EventHandler(this.tbx_custname_first_Leave);
                EventHandler handler6 = new EventHandler(this.tbx_custname_first_Enter);
                if (this._tbx_custname_first != null)
                {
                    this._tbx_custname_first.KeyUp -= handler;
                    this._tbx_custname_first.KeyDown -= handler2;
                    this._tbx_custname_first.KeyPress -= handler3;
                    this._tbx_custname_first.TextChanged -= handler4;
                    this._tbx_custname_first.Leave -= handler5;
                    this._tbx_custname_first.Enter -= handler6;
                }
                this._tbx_custname_first = value;
                if (this._tbx_custname_first != null)
                {
                    this._tbx_custname_first.KeyUp += handler;
                    this._tbx_custname_first.KeyDown += handler2;
                    this._tbx_custname_first.KeyPress += handler3;
                    this._tbx_custname_first.TextChanged += handler4;
                    this._tbx_custname_first.Leave += handler5;
                    this._tbx_custname_first.Enter += handler6;
                }
            }
        }

        internal virtual Label Label4 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_address_select")]
        private Button _btn_address_select;

        internal virtual Button btn_address_select
        {
            get => this._btn_address_select;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_address_select_Click);
                if (this._btn_address_select != null)
                {
                    this._btn_address_select.Click -= handler;
                }
                this._btn_address_select = value;
                if (this._btn_address_select != null)
                {
                    this._btn_address_select.Click += handler;
                }
            }
        }

        internal virtual Label Label7 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label3 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_animation_back { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label8 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_address1")]
        private TextBox _tbx_address1;

        internal virtual TextBox tbx_address1
        {
            get => this._tbx_address1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_address1_TextChanged);
                EventHandler handler2 = new EventHandler(this.tbx_address1_Leave);
                EventHandler handler3 = new EventHandler(this.tbx_address1_Enter);
                KeyPressEventHandler handler4 = new KeyPressEventHandler(this.tbx_address1_KeyPress);
                if (this._tbx_address1 != null)
                {
                    this._tbx_address1.TextChanged -= handler;
                    this._tbx_address1.Leave -= handler2;
                    this._tbx_address1.Enter -= handler3;
                    this._tbx_address1.KeyPress -= handler4;
                }
                this._tbx_address1 = value;
                if (this._tbx_address1 != null)
                {
                    this._tbx_address1.TextChanged += handler;
                    this._tbx_address1.Leave += handler2;
                    this._tbx_address1.Enter += handler3;
                    this._tbx_address1.KeyPress += handler4;
                }
            }
        }

        [AccessedThroughProperty("tbx_address2")]
        private TextBox _tbx_address2;

        internal virtual TextBox tbx_address2
        {
            get => this._tbx_address2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_address2_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_address2_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_address2_KeyDown);
                EventHandler handler4 = new EventHandler(this.tbx_address2_TextChanged);
                KeyPressEventHandler handler5 = new KeyPressEventHandler(this.tbx_address2_KeyPress);
                if (this._tbx_address2 != null)
                {
                    this._tbx_address2.Leave -= handler;
                    this._tbx_address2.Enter -= handler2;
                    this._tbx_address2.KeyDown -= handler3;
                    this._tbx_address2.TextChanged -= handler4;
                    this._tbx_address2.KeyPress -= handler5;
                }
                this._tbx_address2 = value;
                if (this._tbx_address2 != null)
                {
                    this._tbx_address2.Leave += handler;
                    this._tbx_address2.Enter += handler2;
                    this._tbx_address2.KeyDown += handler3;
                    this._tbx_address2.TextChanged += handler4;
                    this._tbx_address2.KeyPress += handler5;
                }
            }
        }

        internal virtual Label Label9 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_searchresult { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("cbx_contain_pref_searchresult")]
        private CheckBox _cbx_contain_pref_searchresult;

        internal virtual CheckBox cbx_contain_pref_searchresult
        {
            get => this._cbx_contain_pref_searchresult;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbx_contain_pref_searchresult_CheckedChanged);
                if (this._cbx_contain_pref_searchresult != null)
                {
                    this._cbx_contain_pref_searchresult.CheckedChanged -= handler;
                }
                this._cbx_contain_pref_searchresult = value;
                if (this._cbx_contain_pref_searchresult != null)
                {
                    this._cbx_contain_pref_searchresult.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_cancel_searchresult")]
        private Button _btn_cancel_searchresult;

        internal virtual Button btn_cancel_searchresult
        {
            get => this._btn_cancel_searchresult;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_searchresult_Click);
                if (this._btn_cancel_searchresult != null)
                {
                    this._btn_cancel_searchresult.Click -= handler;
                }
                this._btn_cancel_searchresult = value;
                if (this._btn_cancel_searchresult != null)
                {
                    this._btn_cancel_searchresult.Click += handler;
                }
            }
        }

        internal virtual Label lbl_searchresult { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbx_searchresult")]
        private ListBox _lbx_searchresult;

        internal virtual ListBox lbx_searchresult
        {
            get => this._lbx_searchresult;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbx_searchresult_DoubleClick);
                EventHandler handler2 = new EventHandler(this.lbx_searchresult_SelectedIndexChanged);
                if (this._lbx_searchresult != null)
                {
                    this._lbx_searchresult.DoubleClick -= handler;
                    this._lbx_searchresult.SelectedIndexChanged -= handler2;
                }
                this._lbx_searchresult = value;
                if (this._lbx_searchresult != null)
                {
                    this._lbx_searchresult.DoubleClick += handler;
                    this._lbx_searchresult.SelectedIndexChanged += handler2;
                }
            }
        }

        internal virtual Panel pnl_samepostcode { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("cbx_contain_pref_samelist")]
        private CheckBox _cbx_contain_pref_samelist;

        internal virtual CheckBox cbx_contain_pref_samelist
        {
            get => this._cbx_contain_pref_samelist;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbx_contain_pref_samelist_CheckedChanged);
                if (this._cbx_contain_pref_samelist != null)
                {
                    this._cbx_contain_pref_samelist.CheckedChanged -= handler;
                }
                this._cbx_contain_pref_samelist = value;
                if (this._cbx_contain_pref_samelist != null)
                {
                    this._cbx_contain_pref_samelist.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_cancel_samepostcode")]
        private Button _btn_cancel_samepostcode;

        internal virtual Button btn_cancel_samepostcode
        {
            get => this._btn_cancel_samepostcode;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_samepostcode_Click);
                if (this._btn_cancel_samepostcode != null)
                {
                    this._btn_cancel_samepostcode.Click -= handler;
                }
                this._btn_cancel_samepostcode = value;
                if (this._btn_cancel_samepostcode != null)
                {
                    this._btn_cancel_samepostcode.Click += handler;
                }
            }
        }

        internal virtual Label Label26 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbx_addresslist")]
        private ListBox _lbx_addresslist;

        internal virtual ListBox lbx_addresslist
        {
            get => this._lbx_addresslist;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbx_addresslist_DoubleClick);
                EventHandler handler2 = new EventHandler(this.lbx_addresslist_SelectedIndexChanged);
                if (this._lbx_addresslist != null)
                {
                    this._lbx_addresslist.DoubleClick -= handler;
                    this._lbx_addresslist.SelectedIndexChanged -= handler2;
                }
                this._lbx_addresslist = value;
                if (this._lbx_addresslist != null)
                {
                    this._lbx_addresslist.DoubleClick += handler;
                    this._lbx_addresslist.SelectedIndexChanged += handler2;
                }
            }
        }

        internal virtual Panel pnl_addressregist { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_cancel_address")]
        private Button _btn_cancel_address;

        internal virtual Button btn_cancel_address
        {
            get => this._btn_cancel_address;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_address_Click);
                if (this._btn_cancel_address != null)
                {
                    this._btn_cancel_address.Click -= handler;
                }
                this._btn_cancel_address = value;
                if (this._btn_cancel_address != null)
                {
                    this._btn_cancel_address.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_add_address")]
        private Button _btn_add_address;

        internal virtual Button btn_add_address
        {
            get => this._btn_add_address;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_add_address_Click);
                if (this._btn_add_address != null)
                {
                    this._btn_add_address.Click -= handler;
                }
                this._btn_add_address = value;
                if (this._btn_add_address != null)
                {
                    this._btn_add_address.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("cbx_contain_prefname")]
        private CheckBox _cbx_contain_prefname;

        internal virtual CheckBox cbx_contain_prefname
        {
            get => this._cbx_contain_prefname;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbx_contain_prefname_CheckedChanged);
                if (this._cbx_contain_prefname != null)
                {
                    this._cbx_contain_prefname.CheckedChanged -= handler;
                }
                this._cbx_contain_prefname = value;
                if (this._cbx_contain_prefname != null)
                {
                    this._cbx_contain_prefname.CheckedChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_delete_address")]
        private Button _btn_delete_address;

        internal virtual Button btn_delete_address
        {
            get => this._btn_delete_address;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_delete_address_Click);
                if (this._btn_delete_address != null)
                {
                    this._btn_delete_address.Click -= handler;
                }
                this._btn_delete_address = value;
                if (this._btn_delete_address != null)
                {
                    this._btn_delete_address.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("cbbx_cityname")]
        private ComboBox _cbbx_cityname;

        internal virtual ComboBox cbbx_cityname
        {
            get => this._cbbx_cityname;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_cityname_SelectionChangeCommitted);
                EventHandler handler2 = new EventHandler(this.cbbx_cityname_SelectedIndexChanged);
                if (this._cbbx_cityname != null)
                {
                    this._cbbx_cityname.SelectionChangeCommitted -= handler;
                    this._cbbx_cityname.SelectedIndexChanged -= handler2;
                }
                this._cbbx_cityname = value;
                if (this._cbbx_cityname != null)
                {
                    this._cbbx_cityname.SelectionChangeCommitted += handler;
                    this._cbbx_cityname.SelectedIndexChanged += handler2;
                }
            }
        }

        [AccessedThroughProperty("cbbx_prefname")]
        private ComboBox _cbbx_prefname;

        internal virtual ComboBox cbbx_prefname
        {
            get => this._cbbx_prefname;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_prefname_SelectionChangeCommitted);
                EventHandler handler2 = new EventHandler(this.cbbx_prefname_SelectedIndexChanged);
                if (this._cbbx_prefname != null)
                {
                    this._cbbx_prefname.SelectionChangeCommitted -= handler;
                    this._cbbx_prefname.SelectedIndexChanged -= handler2;
                }
                this._cbbx_prefname = value;
                if (this._cbbx_prefname != null)
                {
                    this._cbbx_prefname.SelectionChangeCommitted += handler;
                    this._cbbx_prefname.SelectedIndexChanged += handler2;
                }
            }
        }

        internal virtual Label Label5 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbx_postcode_townname")]
        private ListBox _lbx_postcode_townname;

        internal virtual ListBox lbx_postcode_townname
        {
            get => this._lbx_postcode_townname;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbx_postcode_townname_SelectedIndexChanged);
                if (this._lbx_postcode_townname != null)
                {
                    this._lbx_postcode_townname.SelectedIndexChanged -= handler;
                }
                this._lbx_postcode_townname = value;
                if (this._lbx_postcode_townname != null)
                {
                    this._lbx_postcode_townname.SelectedIndexChanged += handler;
                }
            }
        }

        internal virtual Label Label6 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbx_area")]
        private ListBox _lbx_area;

        internal virtual ListBox lbx_area
        {
            get => this._lbx_area;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbx_area_SelectedIndexChanged);
                if (this._lbx_area != null)
                {
                    this._lbx_area.SelectedIndexChanged -= handler;
                }
                this._lbx_area = value;
                if (this._lbx_area != null)
                {
                    this._lbx_area.SelectedIndexChanged += handler;
                }
            }
        }

        internal virtual Label Label25 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_lastvisit")]
        private TextBox _tbx_lastvisit;

        internal virtual TextBox tbx_lastvisit
        {
            get => this._tbx_lastvisit;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.tbx_lastvisit_KeyPress);
                EventHandler handler2 = new EventHandler(this.tbx_lastvisit_Leave);
                EventHandler handler3 = new EventHandler(this.tbx_lastvisit_Enter);
                if (this._tbx_lastvisit != null)
                {
                    this._tbx_lastvisit.KeyPress -= handler;
                    this._tbx_lastvisit.Leave -= handler2;
                    this._tbx_lastvisit.Enter -= handler3;
                }
                this._tbx_lastvisit = value;
                if (this._tbx_lastvisit != null)
                {
                    this._tbx_lastvisit.KeyPress += handler;
                    this._tbx_lastvisit.Leave += handler2;
                    this._tbx_lastvisit.Enter += handler3;
                }
            }
        }

        internal virtual Button btn_newcust { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_addpet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_complete { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual CheckBox cbx_visitregist { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_lastvisit_confilm { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_newcust_pet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_addpet_pet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Button btn_complete_pet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual CheckBox cbx_visitregist_pet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_lastvisit_confilm_pet { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Timer Timer1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_btns { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        internal virtual Button btn_cancel
        {
            get => this._btn_cancel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if (this._btn_cancel != null)
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;

        internal virtual Button btn_ok
        {
            get => this._btn_ok;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_ok_Click);
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                if (this._btn_ok != null)
                {
                    this._btn_ok.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_back")]
        private Button _btn_back;

        internal virtual Button btn_back
        {
            get => this._btn_back;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_back_Click);
                if (this._btn_back != null)
                {
                    this._btn_back.Click -= handler;
                }
                this._btn_back = value;
                if (this._btn_back != null)
                {
                    this._btn_back.Click += handler;
                }
            }
        }

        internal virtual DataGridViewTextBoxColumn dgvcol_custnumber { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual DataGridViewTextBoxColumn dgvcol_custname { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual DataGridViewTextBoxColumn dgvcol_address { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_warn_kana { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_warn_custnamesize { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label10 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_lastvisit")]
        private Button _btn_lastvisit;

        internal virtual Button btn_lastvisit
        {
            get => this._btn_lastvisit;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_lastvisit_Click);
                if (this._btn_lastvisit != null)
                {
                    this._btn_lastvisit.Click -= handler;
                }
                this._btn_lastvisit = value;
                if (this._btn_lastvisit != null)
                {
                    this._btn_lastvisit.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_lastvisit_today")]
        private Button _btn_lastvisit_today;

        internal virtual Button btn_lastvisit_today
        {
            get => this._btn_lastvisit_today;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PaintEventHandler handler = new PaintEventHandler(this.btn_lastvisit_today_Paint);
                EventHandler handler2 = new EventHandler(this.btn_lastvisit_today_Click);
                if (this._btn_lastvisit_today != null)
                {
                    this._btn_lastvisit_today.Paint -= handler;
                    this._btn_lastvisit_today.Click -= handler2;
                }
                this._btn_lastvisit_today = value;
                if (this._btn_lastvisit_today != null)
                {
                    this._btn_lastvisit_today.Paint += handler;
                    this._btn_lastvisit_today.Click += handler2;
                }
            }
        }

        internal virtual TextBox TextBoxDummy { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_cust_no_manual { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_new_cust_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_new_cust_no_info { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("cbbx_attending")]
        private ComboBox _cbbx_attending;

        internal virtual ComboBox cbbx_attending
        {
            get => this._cbbx_attending;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_attending_GotFocus);
                if (this._cbbx_attending != null)
                {
                    this._cbbx_attending.GotFocus -= handler;
                }
                this._cbbx_attending = value;
                if (this._cbbx_attending != null)
                {
                    this._cbbx_attending.GotFocus += handler;
                }
            }
        }

        internal virtual Panel Panel1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual GroupBox GroupBox1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_owner_addr")]
        private TextBox _tbx_owner_addr;

        internal virtual TextBox tbx_owner_addr
        {
            get => this._tbx_owner_addr;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_owner_addr_TextChanged);
                if (this._tbx_owner_addr != null)
                {
                    this._tbx_owner_addr.TextChanged -= handler;
                }
                this._tbx_owner_addr = value;
                if (this._tbx_owner_addr != null)
                {
                    this._tbx_owner_addr.TextChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_owner_name_kana")]
        private TextBox _tbx_owner_name_kana;

        internal virtual TextBox tbx_owner_name_kana
        {
            get => this._tbx_owner_name_kana;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_owner_name_kana_TextChanged);
                if (this._tbx_owner_name_kana != null)
                {
                    this._tbx_owner_name_kana.TextChanged -= handler;
                }
                this._tbx_owner_name_kana = value;
                if (this._tbx_owner_name_kana != null)
                {
                    this._tbx_owner_name_kana.TextChanged += handler;
                }
            }
        }

        [AccessedThroughProperty("tbx_owner_name")]
        private TextBox _tbx_owner_name;

        internal virtual TextBox tbx_owner_name
        {
            get => this._tbx_owner_name;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_owner_name_TextChanged);
                if (this._tbx_owner_name != null)
                {
                    this._tbx_owner_name.TextChanged -= handler;
                }
                this._tbx_owner_name = value;
                if (this._tbx_owner_name != null)
                {
                    this._tbx_owner_name.TextChanged += handler;
                }
            }
        }

        internal virtual TextBox tbx_owner_tel { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label20 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label11 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label28 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_warn_owner_name { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_warn_owner_kana { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel Panel3 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel Panel2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel Panel5 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label32 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label31 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_owner_postcode")]
        private TextBox _tbx_owner_postcode;

        internal virtual TextBox tbx_owner_postcode
        {
            get => this._tbx_owner_postcode;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyEventHandler handler = new KeyEventHandler(this.tbx_owner_postcode_KeyUp);
                KeyPressEventHandler handler2 = new KeyPressEventHandler(this.tbx_owner_postcode_KeyPress);
                PreviewKeyDownEventHandler handler3 = new PreviewKeyDownEventHandler(this.tbx_owner_postcode_PreviewKeyDown);
                KeyEventHandler handler4 = new KeyEventHandler(this.tbx_owner_postcode_KeyDown);
                if (this._tbx_owner_postcode != null)
                {
                    this._tbx_owner_postcode.KeyUp -= handler;
                    this._tbx_owner_postcode.KeyPress -= handler2;
                    this._tbx_owner_postcode.PreviewKeyDown -= handler3;
                    this._tbx_owner_postcode.KeyDown -= handler4;
                }
                this._tbx_owner_postcode = value;
                if (this._tbx_owner_postcode != null)
                {
                    this._tbx_owner_postcode.KeyUp += handler;
                    this._tbx_owner_postcode.KeyPress += handler2;
                    this._tbx_owner_postcode.PreviewKeyDown += handler3;
                    this._tbx_owner_postcode.KeyDown += handler4;
                }
            }
        }

        internal virtual Label Label30 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_tcard_p2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label33 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_tcard_no")]
        private TextBox _tbx_tcard_no;

        internal virtual TextBox tbx_tcard_no
        {
            get => this._tbx_tcard_no;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tcard_no_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tcard_no_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_tcard_no_TextChanged);
                if (this._tbx_tcard_no != null)
                {
                    this._tbx_tcard_no.Leave -= handler;
                    this._tbx_tcard_no.Enter -= handler2;
                    this._tbx_tcard_no.TextChanged -= handler3;
                }
                this._tbx_tcard_no = value;
                if (this._tbx_tcard_no != null)
                {
                    this._tbx_tcard_no.Leave += handler;
                    this._tbx_tcard_no.Enter += handler2;
                    this._tbx_tcard_no.TextChanged += handler3;
                }
            }
        }

        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_search { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_tcard_p1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_tcard_btns { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_tcard_cancel")]
        private Button _btn_tcard_cancel;

        internal virtual Button btn_tcard_cancel
        {
            get => this._btn_tcard_cancel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_tcard_cancel_Click);
                if (this._btn_tcard_cancel != null)
                {
                    this._btn_tcard_cancel.Click -= handler;
                }
                this._btn_tcard_cancel = value;
                if (this._btn_tcard_cancel != null)
                {
                    this._btn_tcard_cancel.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_tcard_add")]
        private Button _btn_tcard_add;

        internal virtual Button btn_tcard_add
        {
            get => this._btn_tcard_add;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_tcard_add_Click);
                if (this._btn_tcard_add != null)
                {
                    this._btn_tcard_add.Click -= handler;
                }
                this._btn_tcard_add = value;
                if (this._btn_tcard_add != null)
                {
                    this._btn_tcard_add.Click += handler;
                }
            }
        }

        internal virtual Label Label42 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_tel { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_addr { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_cust_name { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("lbl_tcard_input")]
        private Label _lbl_tcard_input;

        internal virtual Label lbl_tcard_input
        {
            get => this._lbl_tcard_input;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbl_tcard_input_Click);
                if (this._lbl_tcard_input != null)
                {
                    this._lbl_tcard_input.Click -= handler;
                }
                this._lbl_tcard_input = value;
                if (this._lbl_tcard_input != null)
                {
                    this._lbl_tcard_input.Click += handler;
                }
            }
        }

        internal virtual Label lbl_tcard_msg { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("cbx_tcard_not_regist")]
        private CheckBox _cbx_tcard_not_regist;

        internal virtual CheckBox cbx_tcard_not_regist
        {
            get => this._cbx_tcard_not_regist;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbx_tcard_not_regist_CheckedChanged);
                if (this._cbx_tcard_not_regist != null)
                {
                    this._cbx_tcard_not_regist.CheckedChanged -= handler;
                }
                this._cbx_tcard_not_regist = value;
                if (this._cbx_tcard_not_regist != null)
                {
                    this._cbx_tcard_not_regist.CheckedChanged += handler;
                }
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_tcard_pet_list { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_no { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label38 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label37 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label39 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label35 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("pbx_tcard_icon")]
        private PictureBox _pbx_tcard_icon;

        internal virtual PictureBox pbx_tcard_icon
        {
            get => this._pbx_tcard_icon;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PaintEventHandler handler = new PaintEventHandler(this.pbx_tcard_icon_Paint);
                EventHandler handler2 = new EventHandler(this.pbx_tcard_icon_Click);
                if (this._pbx_tcard_icon != null)
                {
                    this._pbx_tcard_icon.Paint -= handler;
                    this._pbx_tcard_icon.Click -= handler2;
                }
                this._pbx_tcard_icon = value;
                if (this._pbx_tcard_icon != null)
                {
                    this._pbx_tcard_icon.Paint += handler;
                    this._pbx_tcard_icon.Click += handler2;
                }
            }
        }

        [AccessedThroughProperty("tbx_tcard_mag_read")]
        private TextBox _tbx_tcard_mag_read;

        internal virtual TextBox tbx_tcard_mag_read
        {
            get => this._tbx_tcard_mag_read;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.tbx_tcard_mag_read_KeyPress);
                EventHandler handler2 = new EventHandler(this.tbx_tcard_mag_read_TextChanged);
                EventHandler handler3 = new EventHandler(this.tbx_tcard_mag_read_Leave);
                if (this._tbx_tcard_mag_read != null)
                {
                    this._tbx_tcard_mag_read.KeyPress -= handler;
                    this._tbx_tcard_mag_read.TextChanged -= handler2;
                    this._tbx_tcard_mag_read.Leave -= handler3;
                }
                this._tbx_tcard_mag_read = value;
                if (this._tbx_tcard_mag_read != null)
                {
                    this._tbx_tcard_mag_read.KeyPress += handler;
                    this._tbx_tcard_mag_read.TextChanged += handler2;
                    this._tbx_tcard_mag_read.Leave += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tcard_no_input")]
        private TextBox _tbx_tcard_no_input;

        internal virtual TextBox tbx_tcard_no_input
        {
            get => this._tbx_tcard_no_input;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler handler = new KeyPressEventHandler(this.tbx_tcard_no_input_KeyPress);
                if (this._tbx_tcard_no_input != null)
                {
                    this._tbx_tcard_no_input.KeyPress -= handler;
                }
                this._tbx_tcard_no_input = value;
                if (this._tbx_tcard_no_input != null)
                {
                    this._tbx_tcard_no_input.KeyPress += handler;
                }
            }
        }

        [AccessedThroughProperty("lbl_tcard_input_clear")]
        private Label _lbl_tcard_input_clear;

        internal virtual Label lbl_tcard_input_clear
        {
            get => this._lbl_tcard_input_clear;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.lbl_tcard_input_clear_Click);
                if (this._lbl_tcard_input_clear != null)
                {
                    this._lbl_tcard_input_clear.Click -= handler;
                }
                this._lbl_tcard_input_clear = value;
                if (this._lbl_tcard_input_clear != null)
                {
                    this._lbl_tcard_input_clear.Click += handler;
                }
            }
        }

        internal virtual CheckBox cbx_tcard_add_cust_none_pos { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_worn { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual GroupBox gbx_tcard_cust_pet_info { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_no_disp { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("tbx_tcard_member_id")]
        private TextBox _tbx_tcard_member_id;

        internal virtual TextBox tbx_tcard_member_id
        {
            get => this._tbx_tcard_member_id;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tcard_member_id_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tcard_member_id_Enter);
                EventHandler handler3 = new EventHandler(this.tbx_tcard_member_id_TextChanged);
                if (this._tbx_tcard_member_id != null)
                {
                    this._tbx_tcard_member_id.Leave -= handler;
                    this._tbx_tcard_member_id.Enter -= handler2;
                    this._tbx_tcard_member_id.TextChanged -= handler3;
                }
                this._tbx_tcard_member_id = value;
                if (this._tbx_tcard_member_id != null)
                {
                    this._tbx_tcard_member_id.Leave += handler;
                    this._tbx_tcard_member_id.Enter += handler2;
                    this._tbx_tcard_member_id.TextChanged += handler3;
                }
            }
        }

        internal virtual Label Label34 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_member_id_disp { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_warn_member_id_dupe { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_tcard_warn_tcard_no_dupe { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_firstvisit_reserve { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_firstvisit_reserve")]
        private Button _btn_firstvisit_reserve;

        internal virtual Button btn_firstvisit_reserve
        {
            get => this._btn_firstvisit_reserve;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_firstvisit_reserve_Click);
                if (this._btn_firstvisit_reserve != null)
                {
                    this._btn_firstvisit_reserve.Click -= handler;
                }
                this._btn_firstvisit_reserve = value;
                if (this._btn_firstvisit_reserve != null)
                {
                    this._btn_firstvisit_reserve.Click += handler;
                }
            }
        }

        internal virtual Label Label40 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual GroupBox gbx_fvr_cust_pet_info { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_fvr_tel { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_fvr_addr { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_fvr_cust_name { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_fvr_pet_list { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label45 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label46 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label47 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label48 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label lbl_fvr_msg { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Panel pnl_fvr_btns { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("btn_fvr_cancel")]
        private Button _btn_fvr_cancel;

        internal virtual Button btn_fvr_cancel
        {
            get => this._btn_fvr_cancel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_fvr_cancel_Click);
                if (this._btn_fvr_cancel != null)
                {
                    this._btn_fvr_cancel.Click -= handler;
                }
                this._btn_fvr_cancel = value;
                if (this._btn_fvr_cancel != null)
                {
                    this._btn_fvr_cancel.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("btn_fvr_add_visit")]
        private Button _btn_fvr_add_visit;

        internal virtual Button btn_fvr_add_visit
        {
            get => this._btn_fvr_add_visit;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_fvr_add_visit_Click);
                if (this._btn_fvr_add_visit != null)
                {
                    this._btn_fvr_add_visit.Click -= handler;
                }
                this._btn_fvr_add_visit = value;
                if (this._btn_fvr_add_visit != null)
                {
                    this._btn_fvr_add_visit.Click += handler;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype8")]
        private ComboBox _cbbx_teltype8;

        internal virtual ComboBox cbbx_teltype8
        {
            get => this._cbbx_teltype8;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype8_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype8_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype8_KeyPress);
                if (this._cbbx_teltype8 != null)
                {
                    this._cbbx_teltype8.Leave -= handler;
                    this._cbbx_teltype8.Enter -= handler2;
                    this._cbbx_teltype8.KeyPress -= handler3;
                }
                this._cbbx_teltype8 = value;
                if (this._cbbx_teltype8 != null)
                {
                    this._cbbx_teltype8.Leave += handler;
                    this._cbbx_teltype8.Enter += handler2;
                    this._cbbx_teltype8.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype7")]
        private ComboBox _cbbx_teltype7;

        internal virtual ComboBox cbbx_teltype7
        {
            get => this._cbbx_teltype7;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype7_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype7_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype7_KeyPress);
                if (this._cbbx_teltype7 != null)
                {
                    this._cbbx_teltype7.Leave -= handler;
                    this._cbbx_teltype7.Enter -= handler2;
                    this._cbbx_teltype7.KeyPress -= handler3;
                }
                this._cbbx_teltype7 = value;
                if (this._cbbx_teltype7 != null)
                {
                    this._cbbx_teltype7.Leave += handler;
                    this._cbbx_teltype7.Enter += handler2;
                    this._cbbx_teltype7.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype6")]
        private ComboBox _cbbx_teltype6;

        internal virtual ComboBox cbbx_teltype6
        {
            get => this._cbbx_teltype6;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype6_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype6_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype6_KeyPress);
                if (this._cbbx_teltype6 != null)
                {
                    this._cbbx_teltype6.Leave -= handler;
                    this._cbbx_teltype6.Enter -= handler2;
                    this._cbbx_teltype6.KeyPress -= handler3;
                }
                this._cbbx_teltype6 = value;
                if (this._cbbx_teltype6 != null)
                {
                    this._cbbx_teltype6.Leave += handler;
                    this._cbbx_teltype6.Enter += handler2;
                    this._cbbx_teltype6.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("cbbx_teltype5")]
        private ComboBox _cbbx_teltype5;

        internal virtual ComboBox cbbx_teltype5
        {
            get => this._cbbx_teltype5;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.cbbx_teltype5_Leave);
                EventHandler handler2 = new EventHandler(this.cbbx_teltype5_Enter);
                KeyPressEventHandler handler3 = new KeyPressEventHandler(this.cbbx_teltype5_KeyPress);
                if (this._cbbx_teltype5 != null)
                {
                    this._cbbx_teltype5.Leave -= handler;
                    this._cbbx_teltype5.Enter -= handler2;
                    this._cbbx_teltype5.KeyPress -= handler3;
                }
                this._cbbx_teltype5 = value;
                if (this._cbbx_teltype5 != null)
                {
                    this._cbbx_teltype5.Leave += handler;
                    this._cbbx_teltype5.Enter += handler2;
                    this._cbbx_teltype5.KeyPress += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel8")]
        private TextBox _tbx_tel8;

        internal virtual TextBox tbx_tel8
        {
            get => this._tbx_tel8;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel5_8_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel5_8_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel8 != null)
                {
                    this._tbx_tel8.Leave -= handler;
                    this._tbx_tel8.Enter -= handler2;
                    this._tbx_tel8.KeyUp -= handler3;
                }
                this._tbx_tel8 = value;
                if (this._tbx_tel8 != null)
                {
                    this._tbx_tel8.Leave += handler;
                    this._tbx_tel8.Enter += handler2;
                    this._tbx_tel8.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel7")]
        private TextBox _tbx_tel7;

        internal virtual TextBox tbx_tel7
        {
            get => this._tbx_tel7;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel5_8_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel5_8_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel7 != null)
                {
                    this._tbx_tel7.Leave -= handler;
                    this._tbx_tel7.Enter -= handler2;
                    this._tbx_tel7.KeyUp -= handler3;
                }
                this._tbx_tel7 = value;
                if (this._tbx_tel7 != null)
                {
                    this._tbx_tel7.Leave += handler;
                    this._tbx_tel7.Enter += handler2;
                    this._tbx_tel7.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel6")]
        private TextBox _tbx_tel6;

        internal virtual TextBox tbx_tel6
        {
            get => this._tbx_tel6;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel5_8_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel5_8_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel6 != null)
                {
                    this._tbx_tel6.Leave -= handler;
                    this._tbx_tel6.Enter -= handler2;
                    this._tbx_tel6.KeyUp -= handler3;
                }
                this._tbx_tel6 = value;
                if (this._tbx_tel6 != null)
                {
                    this._tbx_tel6.Leave += handler;
                    this._tbx_tel6.Enter += handler2;
                    this._tbx_tel6.KeyUp += handler3;
                }
            }
        }

        [AccessedThroughProperty("tbx_tel5")]
        private TextBox _tbx_tel5;

        internal virtual TextBox tbx_tel5
        {
            get => this._tbx_tel5;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.tbx_tel5_8_Leave);
                EventHandler handler2 = new EventHandler(this.tbx_tel5_8_Enter);
                KeyEventHandler handler3 = new KeyEventHandler(this.tbx_tel_KeyUp);
                if (this._tbx_tel5 != null)
                {
                    this._tbx_tel5.Leave -= handler;
                    this._tbx_tel5.Enter -= handler2;
                    this._tbx_tel5.KeyUp -= handler3;
                }
                this._tbx_tel5 = value;
                if (this._tbx_tel5 != null)
                {
                    this._tbx_tel5.Leave += handler;
                    this._tbx_tel5.Enter += handler2;
                    this._tbx_tel5.KeyUp += handler3;
                }
            }
        }

        internal virtual Label Label44 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label43 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label41 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label36 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual GroupBox GroupBox2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual Label Label49 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        [AccessedThroughProperty("frm_addaddress")]
        private DialogAddAdress _frm_addaddress;

        private DialogAddAdress frm_addaddress
        {
            get => this._frm_addaddress;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormClosingEventHandler handler = new FormClosingEventHandler(this.frm_addaddress_FormClosing);
                if (this._frm_addaddress != null)
                {
                    this._frm_addaddress.FormClosing -= handler;
                }
                this._frm_addaddress = value;
                if (this._frm_addaddress != null)
                {
                    this._frm_addaddress.FormClosing += handler;
                }
            }
        }

        // Fields
        public static readonly int MODE_SET_CUSTNUMBER = 0;

        public static readonly int MODE_REGIST_CUSTDATA = 1;

        public static readonly int MODE_EDIT_CUSTDATA = 11;

        public static readonly int MODE_EDIT_CUSTDATA_SPLIT = 0x15;

        public static readonly int IDX_REGISTERED_ADDRESS = 0;

        internal global::w.CustomerRecord ObjFormState;

        public int mode;

        private float scale_factor;

        public bool is_registering;

        public bool is_registered;

        private ImeComposition.ImeYomiConversion ime_yomi_family;

        private ImeComposition.ImeYomiConversion ime_yomi_first;

        private List<string[]> ElementDef;

        private DataTable Normal_tabdt_newentrycauseadd_txt;

        private DataTable Normal_tabdt_newentrycauserel_txt;

        private Point saved_point;

        private int saved_value;

        public bool is_edit;

        internal bool edit_flag;

        private DataTable Normal_tabdt_numbering_zip_txt;

        private string work_str1;

        private string work_str2;

        private string work_str3;

        private string work_str4;

        private int registered_address_index;

        private DataTable address_list_table;

        private string cache_text1;

        private string cache_text2;

        private string cache_text3;

        private bool state_flag1;

        private readonly int item_count;

        private bool state_flag2;

        private int state_count;

        private bool state_flag3;

        private System.Windows.Forms.Timer work_timer;

        private string registry_base_key;

        private string lastvisit_text_cache;

        private DataTable tcard_data_table;

        internal bool tcard_flag1;

        internal bool tcard_flag2;

        internal bool tcard_flag3;

        private bool option_flag1;

        private bool option_flag2;

        internal DataRow current_cust_edit_adrs_row;

        internal List<string[]> current_cust_edit_adrs_list;

        internal bool fvr_flag;

        // Methods
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private void DialogCustRegisterEdit_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (this.is_registering && !this.ObjFormState.mf.Equals(""))
            {
                this.DeleteCustData(this.ObjFormState.mf);
            }
        }

        private void InitElementDef()
        {
            this.ElementDef.Add(new string[] { (string) global::g.kk.azmo() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.azmp(), (string) global::g.kk.azmq(), (string) global::g.kk.azmr(), (string) global::g.kk.azms(), (string) global::g.kk.azmt(), (string) global::g.kk.azmu() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.azmv(), (string) global::g.kk.azmw(), (string) global::g.kk.azmx(), (string) global::g.kk.azmy(), (string) global::g.kk.azmz(), (string) global::g.kk.azna(), (string) global::g.kk.aznb() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.aznc(), (string) global::g.kk.aznd(), (string) global::g.kk.azne(), (string) global::g.kk.aznf(), (string) global::g.kk.azng(), (string) global::g.kk.aznh(), (string) global::g.kk.azni(), (string) global::g.kk.aznj(), (string) global::g.kk.aznk() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.aznl(), (string) global::g.kk.aznm(), (string) global::g.kk.aznn(), (string) global::g.kk.azno(), (string) global::g.kk.aznp(), (string) global::g.kk.aznq(), (string) global::g.kk.aznr() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.azns(), (string) global::g.kk.aznt(), (string) global::g.kk.aznu(), (string) global::g.kk.aznv(), (string) global::g.kk.aznw() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.aznx(), (string) global::g.kk.azny(), (string) global::g.kk.aznz(), (string) global::g.kk.azoa() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.azob(), (string) global::g.kk.azoc(), (string) global::g.kk.azod(), (string) global::g.kk.azoe(), (string) global::g.kk.azof(), (string) global::g.kk.azog(), (string) global::g.kk.azoh() });
            this.ElementDef.Add(new string[] { (string) global::g.kk.azoi() });
        }

        private void lbx_blank_customer_no_DoubleClick(object sender, EventArgs e)
        {
            if (!global::w.ClinicSettings.xjk())
            {
                this.SelectBlankCustomerNo();
            }
        }

        private void CustNo_KeyUp(object sender, KeyEventArgs e)
        {
            TextBox objTarget = (TextBox) sender;
            if ((objTarget.TextLength == global::w.ClinicSettings.GetCustNoDigit()) && Versioned.IsNumeric(objTarget.Text) && (Conversions.ToInteger(objTarget.Text) == 0))
            {
                objTarget.Text = string.Format((string) global::g.kk.aboq() + Conversions.ToString(global::w.ClinicSettings.GetCustNoDigit()) + (string) global::g.kk.abor(), 1);
                objTarget.SelectionStart = objTarget.TextLength;
            }
        }

        private void LBL_NORMAL_CLEAR_ADDRESS_Click(string value)
        {
        }

        private void LBL_NORMAL_CLEAR_OVERALL_Click(string value)
        {
        }

        private void DeleteCustData(string PID)
        {
            try
            {
                SqlDataAdapter adapter = new SqlDataAdapter(((string) global::g.kk.ypv() + global::w.ac.TBL_CUSTDATA), global::w.ac.ConnectionString1);
                DataTable dataTable = new DataTable();
                adapter.Fill(dataTable);
                new SqlCommandBuilder(adapter);
                DataRow row = dataTable.Select(((string) global::g.kk.azlk() + PID) + (string) global::g.kk.ydw())[0];
                row.Delete();
                adapter.Update(dataTable);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }
        }

        private void btn_add_address_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.CheckLicense(true);
            this.frm_addaddress = new DialogAddAdress();
            this.frm_addaddress.ShowDialog();
        }

        private bool AppendNameVariants(string word, ref string condition)
        {
            bool flag = false;
            condition = condition + (string) global::g.kk.azkb() + word + (string) global::g.kk.yse();
            if (word.Contains((string) global::g.kk.azkc()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkc(), (string) global::g.kk.azke()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkc(), (string) global::g.kk.azkf()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkc(), (string) global::g.kk.azkg()) + (string) global::g.kk.yse();
                flag = true;
            }
            if (word.Contains((string) global::g.kk.azke()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azke(), (string) global::g.kk.azkc()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azke(), (string) global::g.kk.azkf()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azke(), (string) global::g.kk.azkg()) + (string) global::g.kk.yse();
                flag = true;
            }
            if (word.Contains((string) global::g.kk.azkf()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkf(), (string) global::g.kk.azke()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkf(), (string) global::g.kk.azkc()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkf(), (string) global::g.kk.azkg()) + (string) global::g.kk.yse();
                flag = true;
            }
            if (word.Contains((string) global::g.kk.azkg()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkg(), (string) global::g.kk.azke()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkg(), (string) global::g.kk.azkc()) + (string) global::g.kk.yse();
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkg(), (string) global::g.kk.azkf()) + (string) global::g.kk.yse();
                flag = true;
            }
            if (word.Contains((string) global::g.kk.azkh()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.azkh(), (string) global::g.kk.akbh()) + (string) global::g.kk.yse();
                flag = true;
            }
            if (word.Contains((string) global::g.kk.akbh()))
            {
                condition = condition + (string) global::g.kk.azkd() + word.Replace((string) global::g.kk.akbh(), (string) global::g.kk.azkh()) + (string) global::g.kk.yse();
                flag = true;
            }
            condition = condition + (string) global::g.kk.azki();
            return flag;
        }

        private void tbx_postcode_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (((e.KeyChar < '0') || (e.KeyChar > '9')) && (e.KeyChar != '\b'))
            {
                e.Handled = true;
                return;
            }
            TextBox box = (TextBox) sender;
            if (((Operators.CompareString(box.Text, "", false) == 0) && (e.KeyChar == '\b')) || ((box.TextLength == box.MaxLength) && (box.SelectionLength == 0) && (e.KeyChar >= '0') && (e.KeyChar <= '9')))
            {
                e.Handled = true;
                return;
            }
            int selectionStart = box.SelectionStart;
            string text = "";
            string str2 = box.Text.Substring(0, selectionStart);
            string str3 = box.Text.Substring(selectionStart + box.SelectionLength);
            if (e.KeyChar == '\b')
            {
                return;
            }
            text = str2 + Conversions.ToString(e.KeyChar) + str3;
            string newValue = "";
            if (text.Contains((string) global::g.kk.yif()))
            {
                string[] strArray = text.Split(new char[] { '-' });
                if (strArray[0].Length >= 4)
                {
                    newValue = text.Replace((string) global::g.kk.yif(), "").Substring(0, 3) + (string) global::g.kk.yif() + text.Replace((string) global::g.kk.yif(), "").Substring(3);
                }
                else if (strArray[1].Length >= 5)
                {
                    string str5 = text.Replace((string) global::g.kk.yif(), "");
                    newValue = Strings.Left(str5, Strings.Len(str5) - 4) + (string) global::g.kk.yif() + Strings.Right(str5, 4);
                }
                else
                {
                    newValue = text;
                }
            }
            else if (text.Length == 3)
            {
                newValue = Strings.Left(text, 3) + (string) global::g.kk.yif();
                selectionStart++;
            }
            else if (text.Length >= 4)
            {
                newValue = Strings.Left(text, 3) + (string) global::g.kk.yif() + Strings.Right(text, Strings.Len(text) - 3);
                if (Strings.Len(newValue) >= 9)
                {
                    newValue = Strings.Left(newValue, 8);
                }
                if (selectionStart >= 2)
                {
                    selectionStart++;
                }
            }
            else
            {
                return;
            }
            selectionStart++;
            box.Text = newValue;
            box.SelectionStart = (selectionStart > box.TextLength) ? box.TextLength : selectionStart;
            e.Handled = true;
        }

        private void EnableKeyPreview()
        {
            this.KeyPreview = true;
            this.KeyDown += new KeyEventHandler(this.DialogCustRegisterEdit_KeyDown);
        }

        private void UpdateExtraControls()
        {
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            base.Close();
        }

        private bool BarcodeDtl_Exist(string argbarcode)
        {
            bool flag = false;
            try
            {
                string[] strArray = new string[] { (string) global::g.kk.alvl(), global::w.ac.TBL_CUSTDATA, (string) global::g.kk.aaqe(), EscapeSql(argbarcode), (string) global::g.kk.ydw() };
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat(strArray), global::w.ac.ConnectionString1);
                DataTable dataTable = new DataTable();
                adapter.Fill(dataTable);
                flag = dataTable.Select((string) global::g.kk.azjh() + argbarcode).Length != 0;
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        private void c_NumberofLetterVisitCount()
        {
            DataTable table = global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet.Tables[global::w.ac.ZIP_REGIST_ADDRESS];
            DataRow row = table.Rows[this.registered_address_index];
            int count = Conversions.ToInteger(row[(string) global::g.kk.azjg()]);
            count = checked(count + 1);
            row[(string) global::g.kk.azjg()] = count.ToString();
            SqlDataAdapter dataAdapter = new SqlDataAdapter((string) global::g.kk.ypv() + global::w.ac.ZIP_REGIST_ADDRESS, global::w.ac.W);
            try
            {
                new SqlCommandBuilder(dataAdapter);
                dataAdapter.Update(table);
            }
            finally
            {
                if (dataAdapter != null)
                {
                    dataAdapter.Dispose();
                }
            }
        }

        private void ShowNotice(string message)
        {
            global::w.EtcFunction.frm_notice = new FormNotice(message);
            global::w.EtcFunction.frm_notice.Show();
            base.Activate();
        }

        private void TabControl1_Selecting(object sender, TabControlCancelEventArgs e)
        {
            e.Cancel = true;
        }

        private void CustNo_TextChanged(object sender, EventArgs e)
        {
            TextBox box = (TextBox) sender;
            if (Versioned.IsNumeric(box.Text) && (box.Text.Length < Encoding.GetEncoding(932).GetByteCount(box.Text)))
            {
                box.TextChanged -= new EventHandler(this.CustNo_TextChanged);
                box.Text = Strings.StrConv(box.Text, VbStrConv.Narrow, 0);
                box.TextChanged += new EventHandler(this.CustNo_TextChanged);
            }
        }

        private string GetStringFromReg(string valueName, string defaultValue)
        {
            this.registry_base_key = global::w.ac.REG_PATH;
            string keyName = this.registry_base_key + (string) global::g.kk.abon();
            object value = Registry.GetValue(keyName, valueName, defaultValue);
            return (value != null) ? value.ToString() : defaultValue;
        }

        private void SetStrToReg(string valueName, string value)
        {
            this.registry_base_key = global::w.ac.REG_PATH;
            string keyName = this.registry_base_key + (string) global::g.kk.abon();
            Registry.SetValue(keyName, valueName, value);
        }

        private void SetFocusColor(object sender, EventArgs e)
        {
            Color color = Color.LemonChiffon;
            if (sender is TextBox)
            {
                ((TextBox) sender).BackColor = color;
            }
            else if (sender is ComboBox)
            {
                ((ComboBox) sender).BackColor = color;
            }
            else if (sender is RichTextBox)
            {
                ((RichTextBox) sender).BackColor = color;
            }
        }

        private void SetLeaveColor(object sender, EventArgs e)
        {
            Color color = Color.White;
            if (sender is TextBox)
            {
                ((TextBox) sender).BackColor = color;
            }
            else if (sender is ComboBox)
            {
                ((ComboBox) sender).BackColor = color;
            }
            else if (sender is RichTextBox)
            {
                ((RichTextBox) sender).BackColor = color;
            }
        }

        private void tbx_custname_family_kana_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_custname_family_kana_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_custname_first_kana_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_custname_first_kana_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_postcode_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_postcode_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_address2_Enter(object sender, EventArgs e)
        {
        }

        private void tbx_address2_Leave(object sender, EventArgs e)
        {
        }

        private void tbx_tel1_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_tel1_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_tel2_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_tel2_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_tel3_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_tel3_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_tel4_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_tel4_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_tel5_8_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_tel5_8_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_email_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_email_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_cust_memo_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void tbx_cust_memo_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputA_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputA_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputB_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputB_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputC_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputC_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputD_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputD_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputE_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputE_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputF_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputF_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputG_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputG_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputH_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputH_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputI_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputI_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void InputJ_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void InputJ_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void cbbx_cust_type_Enter(object sender, EventArgs e)
        {
            this.SetFocusColor(sender, e);
        }

        private void cbbx_cust_type_Leave(object sender, EventArgs e)
        {
            this.SetLeaveColor(sender, e);
        }

        private void tbx_custname_family_kana_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_custname_first_kana_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_address1_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_address2_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_email_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
            if (e.KeyChar == '\'')
            {
                e.Handled = true;
            }
        }

        private void cbbx_cust_type_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_lastvisit_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_search_freeword_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
            {
                e.Handled = true;
            }
        }

        private void tbx_custname_family_kana_TextChanged(object sender, EventArgs e)
        {
            this.lbl_warn_kana.Visible = !this.IsKanaValid();
        }

        private void tbx_custname_first_kana_TextChanged(object sender, EventArgs e)
        {
            this.lbl_warn_kana.Visible = !this.IsKanaValid();
        }

        private void tbx_lastvisit_Enter(object sender, EventArgs e)
        {
            this.lastvisit_text_cache = ((TextBox) sender).Text;
        }

        private void tbx_lastvisit_Leave(object sender, EventArgs e)
        {
            TextBox box = (TextBox) sender;
            string text = box.Text;
            if (Operators.CompareString(text, "", false) != 0)
            {
                if (Information.IsDate(text))
                {
                    if (Conversion.Int(DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(text), DateAndTime.Today, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) < 0)
                    {
                        MessageBox.Show((string) global::g.kk.azje(), (string) global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                        box.Focus();
                        box.Text = this.lastvisit_text_cache;
                    }
                    else
                    {
                        box.Text = Conversions.ToDate(text).ToString((string) global::g.kk.ydn());
                    }
                }
                else
                {
                    string[] textArray1 = new string[] { (string) global::g.kk.abmz(), DateAndTime.Today.ToString((string) global::g.kk.ydn()), (string) global::g.kk.abnb(), DateAndTime.Today.ToString((string) global::g.kk.abgt()), (string) global::g.kk.abnc() };
                    new DialogDefault(string.Concat(textArray1), (string) global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation).ShowDialog(this);
                    box.Focus();
                    box.Text = this.lastvisit_text_cache;
                }
            }
        }

        private void CustNo_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox) sender;
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                string text = "";
                if (Versioned.IsNumeric(textBox.Text))
                {
                    long num = Conversions.ToLong(textBox.Text);
                    text = num.ToString((string) global::g.kk.abml() + Conversions.ToString(global::w.ClinicSettings.GetCustNoDigit()));
                }
                else
                {
                    text = "";
                }
                textBox.TextChanged -= new EventHandler(this.CustNo_TextChanged);
                textBox.Text = text;
                textBox.TextChanged += new EventHandler(this.CustNo_TextChanged);
            }
        }

        private void btn_lastvisit_today_Paint(object sender, PaintEventArgs e)
        {
            Button button = (Button) sender;
            if (button.BackgroundImage != null)
            {
                button.BackgroundImage.Dispose();
                button.BackgroundImage = null;
            }
            Graphics graphics = e.Graphics;
            float y = (MDIParentStart.APPSIZE != 1f) ? 2f : 1f;
            graphics.DrawString((string) global::g.kk.zmx(), button.Font, Brushes.Black, new PointF(2f, y));
        }

        private void tbx_owner_name_TextChanged(object sender, EventArgs e)
        {
            this.lbl_warn_owner_name.Visible = !this.IsOwnerNameValid();
        }

        private void tbx_owner_postcode_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (((e.KeyChar < '0') || (e.KeyChar > '9')) && (e.KeyChar != '\b'))
            {
                e.Handled = true;
                return;
            }
            TextBox box = (TextBox) sender;
            if (((Operators.CompareString(box.Text, "", false) == 0) && (e.KeyChar == '\b')) || ((box.TextLength == box.MaxLength) && (box.SelectionLength == 0) && (e.KeyChar >= '0') && (e.KeyChar <= '9')))
            {
                e.Handled = true;
                return;
            }
            int selectionStart = box.SelectionStart;
            string text = "";
            string str2 = box.Text.Substring(0, selectionStart);
            string str3 = box.Text.Substring(selectionStart + box.SelectionLength);
            if (e.KeyChar != '\b')
            {
                text = str2 + Conversions.ToString(e.KeyChar) + str3;
                string newValue = "";
                if (text.Contains((string) global::g.kk.yif()))
                {
                    string[] strArray = text.Split(new char[] { '-' });
                    if (strArray[0].Length >= 4)
                    {
                        newValue = text.Replace((string) global::g.kk.yif(), "").Substring(0, 3) + (string) global::g.kk.yif() + text.Replace((string) global::g.kk.yif(), "").Substring(3);
                    }
                    else if (strArray[1].Length >= 5)
                    {
                        string str5 = text.Replace((string) global::g.kk.yif(), "");
                        newValue = Strings.Left(str5, Strings.Len(str5) - 4) + (string) global::g.kk.yif() + Strings.Right(str5, 4);
                    }
                    else
                    {
                        newValue = text;
                    }
                }
                else if (text.Length == 3)
                {
                    newValue = Strings.Left(text, 3) + (string) global::g.kk.yif();
                    selectionStart++;
                }
                else
                {
                    if (text.Length < 4)
                    {
                        return;
                    }
                    newValue = Strings.Left(text, 3) + (string) global::g.kk.yif() + Strings.Right(text, Strings.Len(text) - 3);
                    if (Strings.Len(newValue) >= 9)
                    {
                        newValue = Strings.Left(newValue, 8);
                    }
                    if (selectionStart >= 2)
                    {
                        selectionStart++;
                    }
                }
                selectionStart++;
                box.Text = newValue;
                box.SelectionStart = (selectionStart > box.TextLength) ? box.TextLength : selectionStart;
                e.Handled = true;
            }
        }

        private void tbx_owner_postcode_KeyUp(object sender, KeyEventArgs e)
        {
        }

        private void btn_tcard_cancel_Click(object sender, EventArgs e)
        {
            this.tcard_flag1 = false;
            this.tcard_flag2 = false;
            this.tcard_flag3 = false;
            base.Close();
        }

        private void ClearTcardInfo()
        {
            this.tcard_data_table = null;
            this.lbl_tcard_no.Text = "";
            this.lbl_tcard_cust_name.Text = "";
            this.lbl_tcard_addr.Text = "";
            this.lbl_tcard_tel.Text = "";
            this.ClearTcardPetList();
            this.lbl_tcard_worn.Text = "";
        }

        private void tbx_tcard_mag_read_Leave(object sender, EventArgs e)
        {
            this.ReadTcardMagData(false);
        }

        private void tbx_tcard_mag_read_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (((e.KeyChar < '0') || (e.KeyChar > '9')) && ((e.KeyChar < 'a') || (e.KeyChar > 'z')) && ((e.KeyChar < 'A') || (e.KeyChar > 'Z')) && (e.KeyChar != '\b'))
            {
                e.Handled = true;
            }
        }

        private void tbx_tcard_member_id_Enter(object sender, EventArgs e)
        {
            this.lbl_tcard_warn_member_id_dupe.Visible = false;
        }

        private void tbx_tcard_no_Enter(object sender, EventArgs e)
        {
            this.lbl_tcard_warn_tcard_no_dupe.Visible = false;
        }

        internal void RefreshFirstVisitReserve()
        {
            this.SetFirstVisitReserveInfo(this.current_cust_edit_adrs_row, this.current_cust_edit_adrs_list);
        }

        private void ClearFirstVisitReserve()
        {
            if (this.current_cust_edit_adrs_row != null)
            {
                this.current_cust_edit_adrs_row = null;
            }
            if (this.current_cust_edit_adrs_list != null)
            {
                this.current_cust_edit_adrs_list.Clear();
                this.current_cust_edit_adrs_list = null;
            }
            this.lbl_fvr_cust_name.Text = "";
            this.lbl_fvr_addr.Text = "";
            this.lbl_fvr_tel.Text = "";
            this.ClearFvrPetList();
        }

        private void btn_fvr_cancel_Click(object sender, EventArgs e)
        {
            base.Close();
        }

        private string insert_SQLString(DataRow row, string cnumber, string zip_no)
        {
            string str2;
            StringBuilder builder = new StringBuilder();
            try
            {
                int num = Conversions.ToInteger(row[(string) global::g.kk.abrv()]);
                string str = Conversions.ToString(row[(string) global::g.kk.yhm()]);
                string str3 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string) global::g.kk.zqk()])) ? "" : Conversions.ToString(row[(string) global::g.kk.zqk()]);
                string str4 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string) global::g.kk.zql()])) ? "" : Conversions.ToString(row[(string) global::g.kk.zql()]);
                string str5 = str3 + ((Operators.CompareString(str4, "", false) != 0) ? (((string) global::g.kk.xtr()) + Conversions.ToString(row[(string) global::g.kk.zql()])) : "");
                string str6 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string) global::g.kk.aauk()])) ? "" : Conversions.ToString(row[(string) global::g.kk.aauk()]);
                int num2 = Conversions.ToInteger(row[(string) global::g.kk.yha()]);
                string str7 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string) global::g.kk.yhn()])) ? "" : Conversions.ToString(row[(string) global::g.kk.yhn()]);
                string str8 = Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string) global::g.kk.yku()])) ? "" : Conversions.ToString(row[(string) global::g.kk.yku()]);
                builder.Append(string.Concat((string) global::g.kk.zej(), global::w.ac.TBL_VISITOR));
                builder.Append((string) global::g.kk.aarr());
                builder.Append((string) global::g.kk.zgd());
                builder.Append((string) global::g.kk.zge());
                builder.Append((string) global::g.kk.agij());
                builder.Append((string) global::g.kk.agik());
                builder.Append((string) global::g.kk.agil());
                builder.Append((string) global::g.kk.agim());
                builder.Append((string) global::g.kk.agin());
                builder.Append((string) global::g.kk.agio());
                builder.Append((string) global::g.kk.azgp());
                builder.Append((string) global::g.kk.ycw());
                builder.Append((string) global::g.kk.agiq());
                builder.Append(string.Concat((string) global::g.kk.yht(), Conversions.ToString(num)));
                builder.Append(string.Concat((string) global::g.kk.ypo(), Conversions.ToString(num2)));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(str), (string) global::g.kk.ydw()));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(str5), (string) global::g.kk.ydw()));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(str6), (string) global::g.kk.ydw()));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(str7), (string) global::g.kk.ydw()));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(str8), (string) global::g.kk.ydw()));
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(zip_no), (string) global::g.kk.ydw()));
                builder.Append((string) global::g.kk.zfi() + DateAndTime.Now.ToString((string) global::g.kk.agir()) + (string) global::g.kk.ydw());
                builder.Append(string.Concat((string) global::g.kk.zfi(), EscapeSql(cnumber), (string) global::g.kk.ydw()));
                builder.Append((string) global::g.kk.ytg());
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                Exception exception = exception1;
                throw new Exception(exception.Message);
            }
            str2 = builder.ToString();
            return str2;
        }

        private bool RegistCustData(string cust_number)
        {
            bool flag = false;
            try
            {
                string custArg1 = global::w.ac.ui;
                string custArg2 = "";
                string custArg3 = (string) global::g.kk.aath();
                string petNumber = cust_number + (string) global::g.kk.alxf();
                string petArg1 = global::w.ac.ui;
                string petArg2 = (string) global::g.kk.aath();
                SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    connection.Open();
                    SqlCommand command = connection.CreateCommand();
                    command.Transaction = connection.BeginTransaction();
                    string[] textArray1 = new string[] { (string) global::g.kk.yxz(), global::w.ac.TBL_PETDATA, (string) global::g.kk.aaqe(), EscapeSql(cust_number), (string) global::g.kk.aapp() };
                    command.CommandText = string.Concat(textArray1);
                    if (Conversions.ToInteger(command.ExecuteScalar()) > 0)
                    {
                        textArray1 = new string[] { (string) global::g.kk.yyl(), global::w.ac.TBL_PETDATA, (string) global::g.kk.aaqe(), EscapeSql(cust_number), (string) global::g.kk.aapp() };
                        command.CommandText = string.Concat(textArray1);
                        command.ExecuteNonQuery();
                    }
                    string now = DateAndTime.Now.ToString((string) global::g.kk.aaov());
                    command.CommandText = global::w.EtcFunction.BuildCustomerInsertSql(command, cust_number, custArg1, custArg2, custArg3);
                    command.CommandText = command.CommandText + (string) global::g.kk.yyi();
                    this.ObjFormState.w = Conversions.ToInteger(command.ExecuteScalar());
                    textArray1 = new string[] { (string) global::g.kk.yyj(), global::w.ac.TBL_CUSTDATA, (string) global::g.kk.azgl(), EscapeSql(global::EvviZo.My.MyProject.Forms.MDIParentStart.m_pc_nickname), (string) global::g.kk.azgm(), now, (string) global::g.kk.alby(), Conversions.ToString(this.ObjFormState.w), (string) global::g.kk.yqa() };
                    command.CommandText = string.Concat(textArray1);
                    command.ExecuteNonQuery();
                    command.CommandText = global::w.EtcFunction.BuildPetInsertSql(command, this.ObjFormState.w, petNumber, petArg1, petArg2);
                    command.CommandText = command.CommandText + (string) global::g.kk.yyi();
                    int petId = Conversions.ToInteger(command.ExecuteScalar());
                    textArray1 = new string[] { (string) global::g.kk.yyj(), global::w.ac.TBL_PETDATA, (string) global::g.kk.azgn(), EscapeSql(global::EvviZo.My.MyProject.Forms.MDIParentStart.m_pc_nickname), (string) global::g.kk.azgm(), now, (string) global::g.kk.abgs(), Conversions.ToString(petId), (string) global::g.kk.yqa() };
                    command.CommandText = string.Concat(textArray1);
                    command.ExecuteNonQuery();
                    command.Transaction.Commit();
                }
                finally
                {
                    if (connection != null)
                    {
                        connection.Dispose();
                    }
                }
                flag = true;
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                flag = false;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        private bool KeepCheckingOff(int custid, string cnumber)
        {
            bool flag = false;
            try
            {
                SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
                try
                {
                    connection.Open();
                    SqlCommand command = connection.CreateCommand();
                    command.Transaction = connection.BeginTransaction();
                    string[] textArray1 = new string[] { (string) global::g.kk.yyj(), global::w.ac.TBL_CUSTDATA, (string) global::g.kk.azgj(), EscapeSql(cnumber), (string) global::g.kk.alby(), Conversions.ToString(custid), (string) global::g.kk.yqa() };
                    command.CommandText = string.Concat(textArray1);
                    command.ExecuteNonQuery();
                    string str = cnumber + (string) global::g.kk.alxf();
                    textArray1 = new string[] { (string) global::g.kk.yyj(), global::w.ac.TBL_PETDATA, (string) global::g.kk.azgj(), EscapeSql(cnumber), (string) global::g.kk.azgk(), EscapeSql(str), (string) global::g.kk.alby(), Conversions.ToString(custid), (string) global::g.kk.yqa() };
                    command.CommandText = string.Concat(textArray1);
                    command.ExecuteNonQuery();
                    command.Transaction.Commit();
                }
                finally
                {
                    if (connection != null)
                    {
                        connection.Dispose();
                    }
                }
                flag = true;
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                flag = false;
                ProjectData.ClearProjectError();
            }
            return flag;
        }

        private static string EscapeSql(string value)
        {
            return (value == null) ? null : value.Replace("'", "''");
        }
    }
}
