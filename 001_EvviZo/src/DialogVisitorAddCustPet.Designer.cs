namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogVisitorAddCustPet : System.Windows.Forms.Form
    {

        //Form is freeing resources after calling Dispose method
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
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

        private System.Windows.Forms.TextBox _tbx_cust_no_input;
        private System.Windows.Forms.Label _Label1;
        private System.Windows.Forms.NumericUpDown _updown_pet_count;
        private System.Windows.Forms.TextBox _tbx_custname_family;
        private System.Windows.Forms.Label _Label2;
        private System.Windows.Forms.Label _Label3;
        private System.Windows.Forms.Label _Label4;
        private System.Windows.Forms.TextBox _tbx_pet1;
        private System.Windows.Forms.TextBox _tbx_pet2;
        private System.Windows.Forms.Label _Label5;
        private System.Windows.Forms.Panel _pnl_pet2;
        private System.Windows.Forms.Panel _pnl_pet3;
        private System.Windows.Forms.Label _Label6;
        private System.Windows.Forms.TextBox _tbx_pet3;
        private System.Windows.Forms.Panel _pnl_pet4;
        private System.Windows.Forms.Label _Label7;
        private System.Windows.Forms.TextBox _tbx_pet4;
        private System.Windows.Forms.Panel _pnl_pet5;
        private System.Windows.Forms.Label _Label8;
        private System.Windows.Forms.TextBox _tbx_pet5;
        private System.Windows.Forms.Panel _pnl_pet1;
        private System.Windows.Forms.Button _btn_ok;
        private System.Windows.Forms.Button _btn_cancel;
        private System.Windows.Forms.Label _lbl_warn_custnamesize;
        private System.Windows.Forms.Label _lbl_warn_petnamesize;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.Panel _pnl_custpet_name;
        private System.Windows.Forms.Panel _pnl_cust_no_input;
        private System.Windows.Forms.Label _lbl_cust_name;
        private System.Windows.Forms.Panel _pnl_cust_no_new;
        private System.Windows.Forms.Label _Label9;
        private System.Windows.Forms.TextBox _tbx_customer_no;
        private System.Windows.Forms.Label _lbl_next_cust_no;
        private System.Windows.Forms.Button _btn_nextnumber;
        private System.Windows.Forms.Label _Label22;
        private System.Windows.Forms.Button _btn_rangesave;
        private System.Windows.Forms.Button _btn_searchagain;
        private System.Windows.Forms.TextBox _tbx_blank_no_start;
        private System.Windows.Forms.Label _Label21;
        private System.Windows.Forms.ListBox _lbx_blank_customer_no;
        private System.Windows.Forms.TextBox _tbx_custname_first;
        private System.Windows.Forms.Label _lbl_warn_cust_no_digit;
        private System.Windows.Forms.Label _lbl_warn_cust_no_notexist;

        internal virtual System.Windows.Forms.TextBox tbx_cust_no_input
        {
            get
            {
                return _tbx_cust_no_input;
            }
            set
            {
                if (_tbx_cust_no_input != null)
                {
                    _tbx_cust_no_input.TextChanged -= tbx_cust_no_input_TextChanged;
                }
                _tbx_cust_no_input = value;
                if (_tbx_cust_no_input != null)
                {
                    _tbx_cust_no_input.TextChanged += tbx_cust_no_input_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }
            set
            {
                _Label1 = value;
            }
        }

        internal virtual System.Windows.Forms.NumericUpDown updown_pet_count
        {
            get
            {
                return _updown_pet_count;
            }
            set
            {
                if (_updown_pet_count != null)
                {
                    _updown_pet_count.ValueChanged -= updown_pet_count_ValueChanged;
                }
                _updown_pet_count = value;
                if (_updown_pet_count != null)
                {
                    _updown_pet_count.ValueChanged += updown_pet_count_ValueChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_custname_family
        {
            get
            {
                return _tbx_custname_family;
            }
            set
            {
                if (_tbx_custname_family != null)
                {
                    _tbx_custname_family.TextChanged -= tbx_custname_family_TextChanged;
                }
                _tbx_custname_family = value;
                if (_tbx_custname_family != null)
                {
                    _tbx_custname_family.TextChanged += tbx_custname_family_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }
            set
            {
                _Label2 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return _Label3;
            }
            set
            {
                _Label3 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }
            set
            {
                _Label4 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_pet1
        {
            get
            {
                return _tbx_pet1;
            }
            set
            {
                if (_tbx_pet1 != null)
                {
                    _tbx_pet1.TextChanged -= textbox_TextChanged;
                }
                _tbx_pet1 = value;
                if (_tbx_pet1 != null)
                {
                    _tbx_pet1.TextChanged += textbox_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_pet2
        {
            get
            {
                return _tbx_pet2;
            }
            set
            {
                if (_tbx_pet2 != null)
                {
                    _tbx_pet2.TextChanged -= textbox_TextChanged;
                }
                _tbx_pet2 = value;
                if (_tbx_pet2 != null)
                {
                    _tbx_pet2.TextChanged += textbox_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label5
        {
            get
            {
                return _Label5;
            }
            set
            {
                _Label5 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_pet2
        {
            get
            {
                return _pnl_pet2;
            }
            set
            {
                _pnl_pet2 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_pet3
        {
            get
            {
                return _pnl_pet3;
            }
            set
            {
                _pnl_pet3 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label6
        {
            get
            {
                return _Label6;
            }
            set
            {
                _Label6 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_pet3
        {
            get
            {
                return _tbx_pet3;
            }
            set
            {
                if (_tbx_pet3 != null)
                {
                    _tbx_pet3.TextChanged -= textbox_TextChanged;
                }
                _tbx_pet3 = value;
                if (_tbx_pet3 != null)
                {
                    _tbx_pet3.TextChanged += textbox_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_pet4
        {
            get
            {
                return _pnl_pet4;
            }
            set
            {
                _pnl_pet4 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label7
        {
            get
            {
                return _Label7;
            }
            set
            {
                _Label7 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_pet4
        {
            get
            {
                return _tbx_pet4;
            }
            set
            {
                if (_tbx_pet4 != null)
                {
                    _tbx_pet4.TextChanged -= textbox_TextChanged;
                }
                _tbx_pet4 = value;
                if (_tbx_pet4 != null)
                {
                    _tbx_pet4.TextChanged += textbox_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_pet5
        {
            get
            {
                return _pnl_pet5;
            }
            set
            {
                _pnl_pet5 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label8
        {
            get
            {
                return _Label8;
            }
            set
            {
                _Label8 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_pet5
        {
            get
            {
                return _tbx_pet5;
            }
            set
            {
                if (_tbx_pet5 != null)
                {
                    _tbx_pet5.TextChanged -= textbox_TextChanged;
                }
                _tbx_pet5 = value;
                if (_tbx_pet5 != null)
                {
                    _tbx_pet5.TextChanged += textbox_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_pet1
        {
            get
            {
                return _pnl_pet1;
            }
            set
            {
                _pnl_pet1 = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_ok
        {
            get
            {
                return _btn_ok;
            }
            set
            {
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= btn_ok_Click;
                }
                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += btn_ok_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            set
            {
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= btn_cancel_Click;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += btn_cancel_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_custnamesize
        {
            get
            {
                return _lbl_warn_custnamesize;
            }
            set
            {
                _lbl_warn_custnamesize = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_petnamesize
        {
            get
            {
                return _lbl_warn_petnamesize;
            }
            set
            {
                _lbl_warn_petnamesize = value;
            }
        }

        internal virtual System.Windows.Forms.Panel Panel1
        {
            get
            {
                return _Panel1;
            }
            set
            {
                _Panel1 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_custpet_name
        {
            get
            {
                return _pnl_custpet_name;
            }
            set
            {
                _pnl_custpet_name = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_cust_no_input
        {
            get
            {
                return _pnl_cust_no_input;
            }
            set
            {
                _pnl_cust_no_input = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_cust_name
        {
            get
            {
                return _lbl_cust_name;
            }
            set
            {
                _lbl_cust_name = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_cust_no_new
        {
            get
            {
                return _pnl_cust_no_new;
            }
            set
            {
                _pnl_cust_no_new = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label9
        {
            get
            {
                return _Label9;
            }
            set
            {
                _Label9 = value;
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_customer_no
        {
            get
            {
                return _tbx_customer_no;
            }
            set
            {
                if (_tbx_customer_no != null)
                {
                    _tbx_customer_no.KeyUp -= tbx_physicalcard_input_KeyUp;
                    _tbx_customer_no.KeyUp -= tbx_customer_no_KeyUp;
                    _tbx_customer_no.TextChanged -= tbx_customer_no_TextChanged;
                }
                _tbx_customer_no = value;
                if (_tbx_customer_no != null)
                {
                    _tbx_customer_no.KeyUp += tbx_physicalcard_input_KeyUp;
                    _tbx_customer_no.KeyUp += tbx_customer_no_KeyUp;
                    _tbx_customer_no.TextChanged += tbx_customer_no_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_next_cust_no
        {
            get
            {
                return _lbl_next_cust_no;
            }
            set
            {
                _lbl_next_cust_no = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_nextnumber
        {
            get
            {
                return _btn_nextnumber;
            }
            set
            {
                if (_btn_nextnumber != null)
                {
                    _btn_nextnumber.Click -= btn_nextnumber_Click;
                }
                _btn_nextnumber = value;
                if (_btn_nextnumber != null)
                {
                    _btn_nextnumber.Click += btn_nextnumber_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label22
        {
            get
            {
                return _Label22;
            }
            set
            {
                _Label22 = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_rangesave
        {
            get
            {
                return _btn_rangesave;
            }
            set
            {
                if (_btn_rangesave != null)
                {
                    _btn_rangesave.Click -= btn_rangesave_Click;
                }
                _btn_rangesave = value;
                if (_btn_rangesave != null)
                {
                    _btn_rangesave.Click += btn_rangesave_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_searchagain
        {
            get
            {
                return _btn_searchagain;
            }
            set
            {
                if (_btn_searchagain != null)
                {
                    _btn_searchagain.Click -= btn_searchagain_Click;
                }
                _btn_searchagain = value;
                if (_btn_searchagain != null)
                {
                    _btn_searchagain.Click += btn_searchagain_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_blank_no_start
        {
            get
            {
                return _tbx_blank_no_start;
            }
            set
            {
                if (_tbx_blank_no_start != null)
                {
                    _tbx_blank_no_start.KeyUp -= tbx_customer_no_KeyUp;
                    _tbx_blank_no_start.TextChanged -= tbx_blank_no_start_TextChanged;
                }
                _tbx_blank_no_start = value;
                if (_tbx_blank_no_start != null)
                {
                    _tbx_blank_no_start.KeyUp += tbx_customer_no_KeyUp;
                    _tbx_blank_no_start.TextChanged += tbx_blank_no_start_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label21
        {
            get
            {
                return _Label21;
            }
            set
            {
                _Label21 = value;
            }
        }

        internal virtual System.Windows.Forms.ListBox lbx_blank_customer_no
        {
            get
            {
                return _lbx_blank_customer_no;
            }
            set
            {
                if (_lbx_blank_customer_no != null)
                {
                    _lbx_blank_customer_no.DoubleClick -= lbx_blank_customer_no_DoubleClick;
                    _lbx_blank_customer_no.SelectedIndexChanged -= lbx_blank_customer_no_SelectedIndexChanged;
                }
                _lbx_blank_customer_no = value;
                if (_lbx_blank_customer_no != null)
                {
                    _lbx_blank_customer_no.DoubleClick += lbx_blank_customer_no_DoubleClick;
                    _lbx_blank_customer_no.SelectedIndexChanged += lbx_blank_customer_no_SelectedIndexChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_custname_first
        {
            get
            {
                return _tbx_custname_first;
            }
            set
            {
                if (_tbx_custname_first != null)
                {
                    _tbx_custname_first.TextChanged -= tbx_custname_family_TextChanged;
                }
                _tbx_custname_first = value;
                if (_tbx_custname_first != null)
                {
                    _tbx_custname_first.TextChanged += tbx_custname_family_TextChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_cust_no_digit
        {
            get
            {
                return _lbl_warn_cust_no_digit;
            }
            set
            {
                _lbl_warn_cust_no_digit = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_cust_no_notexist
        {
            get
            {
                return _lbl_warn_cust_no_notexist;
            }
            set
            {
                _lbl_warn_cust_no_notexist = value;
            }
        }
    }
}
