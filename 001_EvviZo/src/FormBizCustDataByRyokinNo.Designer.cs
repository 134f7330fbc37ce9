namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormBizCustDataByRyokinNo : global::System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        private System.Windows.Forms.Button _btn_back;
        private System.Windows.Forms.Button _btn_pickup;
        private System.Windows.Forms.TextBox _tbx_ryokin_no;
        private System.Windows.Forms.Button _btn_this_month;
        private System.Windows.Forms.TextBox _tbx_begindate;
        private System.Windows.Forms.Button _btn_last_month;
        private System.Windows.Forms.TextBox _tbx_enddate;
        private System.Windows.Forms.Button _btn_last_year;
        private System.Windows.Forms.Button _btn_enddate;
        private System.Windows.Forms.Button _btn_begindate;
        private System.Windows.Forms.Button _btn_output_csv;
        private System.Windows.Forms.Button _btn_db_regist;
        private System.Windows.Forms.RadioButton _rbtn_by_pet;
        private System.Windows.Forms.RadioButton _rbtn_by_cust;
        private System.Windows.Forms.Button _btn_output_excel;
        private System.Windows.Forms.ComboBox _cbbx_dm_ischeck;
        private System.Windows.Forms.ComboBox _cbbx_dm;
        private System.Windows.Forms.CheckBox _cbx_dm;

        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        internal virtual System.Windows.Forms.Label Label43 { get; set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox2 { get; set; }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_result { get; set; }

        internal virtual System.Windows.Forms.Button btn_back
        {
            get { return _btn_back; }
            set
            {
                if (_btn_back != null)
                {
                    _btn_back.Click -= btn_back_Click;
                }
                _btn_back = value;
                if (_btn_back != null)
                {
                    _btn_back.Click += btn_back_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel Panel1 { get; set; }

        internal virtual System.Windows.Forms.Panel Panel2 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_result_cap { get; set; }

        internal virtual System.Windows.Forms.Button btn_pickup
        {
            get { return _btn_pickup; }
            set
            {
                if (_btn_pickup != null)
                {
                    _btn_pickup.Click -= btn_pickup_Click;
                }
                _btn_pickup = value;
                if (_btn_pickup != null)
                {
                    _btn_pickup.Click += btn_pickup_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_ryokin_no
        {
            get { return _tbx_ryokin_no; }
            set
            {
                if (_tbx_ryokin_no != null)
                {
                    _tbx_ryokin_no.TextChanged -= tbx_ryokin_no_TextChanged;
                    _tbx_ryokin_no.KeyPress -= tbx_ryokin_no_KeyPress;
                    _tbx_ryokin_no.Enter -= tbx_ryokin_no_Enter;
                }
                _tbx_ryokin_no = value;
                if (_tbx_ryokin_no != null)
                {
                    _tbx_ryokin_no.TextChanged += tbx_ryokin_no_TextChanged;
                    _tbx_ryokin_no.KeyPress += tbx_ryokin_no_KeyPress;
                    _tbx_ryokin_no.Enter += tbx_ryokin_no_Enter;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label1 { get; set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox1 { get; set; }

        internal virtual System.Windows.Forms.Panel Panel3 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_date_warn { get; set; }

        internal virtual System.Windows.Forms.Button btn_this_month
        {
            get { return _btn_this_month; }
            set
            {
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click -= btn_this_month_Click;
                }
                _btn_this_month = value;
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click += btn_this_month_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_begindate
        {
            get { return _tbx_begindate; }
            set
            {
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged -= tbx_begindate_TextChanged;
                    _tbx_begindate.KeyPress -= tbx_date_KeyPress;
                    _tbx_begindate.Leave -= tbx_begindate_Leave;
                    _tbx_begindate.Enter -= tbx_begindate_Enter;
                }
                _tbx_begindate = value;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.TextChanged += tbx_begindate_TextChanged;
                    _tbx_begindate.KeyPress += tbx_date_KeyPress;
                    _tbx_begindate.Leave += tbx_begindate_Leave;
                    _tbx_begindate.Enter += tbx_begindate_Enter;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_last_month
        {
            get { return _btn_last_month; }
            set
            {
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click -= btn_last_month_Click;
                }
                _btn_last_month = value;
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click += btn_last_month_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_enddate
        {
            get { return _tbx_enddate; }
            set
            {
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged -= tbx_enddate_TextChanged;
                    _tbx_enddate.KeyPress -= tbx_enddate_KeyPress;
                    _tbx_enddate.Leave -= tbx_enddate_Leave;
                    _tbx_enddate.Enter -= tbx_enddate_Enter;
                }
                _tbx_enddate = value;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.TextChanged += tbx_enddate_TextChanged;
                    _tbx_enddate.KeyPress += tbx_enddate_KeyPress;
                    _tbx_enddate.Leave += tbx_enddate_Leave;
                    _tbx_enddate.Enter += tbx_enddate_Enter;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_last_year
        {
            get { return _btn_last_year; }
            set
            {
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click -= btn_last_year_Click;
                }
                _btn_last_year = value;
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click += btn_last_year_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label3 { get; set; }

        internal virtual System.Windows.Forms.Button btn_enddate
        {
            get { return _btn_enddate; }
            set
            {
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click -= btn_enddate_Click;
                }
                _btn_enddate = value;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click += btn_enddate_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_begindate
        {
            get { return _btn_begindate; }
            set
            {
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click -= btn_begindate_Click;
                }
                _btn_begindate = value;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click += btn_begindate_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_output_csv
        {
            get { return _btn_output_csv; }
            set
            {
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click -= btn_output_csv_Click;
                }
                _btn_output_csv = value;
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click += btn_output_csv_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_db_regist
        {
            get { return _btn_db_regist; }
            set
            {
                if (_btn_db_regist != null)
                {
                    _btn_db_regist.Click -= btn_db_regist_Click;
                }
                _btn_db_regist = value;
                if (_btn_db_regist != null)
                {
                    _btn_db_regist.Click += btn_db_regist_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ryokin_name { get; set; }

        internal virtual System.Windows.Forms.Label Label5 { get; set; }

        internal virtual System.Windows.Forms.GroupBox gbx_cond { get; set; }

        internal virtual System.Windows.Forms.RadioButton rbtn_by_pet
        {
            get { return _rbtn_by_pet; }
            set
            {
                if (_rbtn_by_pet != null)
                {
                    _rbtn_by_pet.KeyPress -= rbtn_KeyPress;
                    _rbtn_by_pet.CheckedChanged -= rbtn_by_pet_CheckedChanged;
                }
                _rbtn_by_pet = value;
                if (_rbtn_by_pet != null)
                {
                    _rbtn_by_pet.KeyPress += rbtn_KeyPress;
                    _rbtn_by_pet.CheckedChanged += rbtn_by_pet_CheckedChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.RadioButton rbtn_by_cust
        {
            get { return _rbtn_by_cust; }
            set
            {
                if (_rbtn_by_cust != null)
                {
                    _rbtn_by_cust.KeyPress -= rbtn_KeyPress;
                    _rbtn_by_cust.CheckedChanged -= rbtn_by_cust_CheckedChanged;
                }
                _rbtn_by_cust = value;
                if (_rbtn_by_cust != null)
                {
                    _rbtn_by_cust.KeyPress += rbtn_KeyPress;
                    _rbtn_by_cust.CheckedChanged += rbtn_by_cust_CheckedChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_output_excel
        {
            get { return _btn_output_excel; }
            set
            {
                if (_btn_output_excel != null)
                {
                    _btn_output_excel.Click -= btn_output_excel_Click;
                }
                _btn_output_excel = value;
                if (_btn_output_excel != null)
                {
                    _btn_output_excel.Click += btn_output_excel_Click;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_output_xls_warning { get; set; }

        internal virtual System.Windows.Forms.GroupBox gbx_dm { get; set; }

        internal virtual System.Windows.Forms.ComboBox cbbx_dm_ischeck
        {
            get { return _cbbx_dm_ischeck; }
            set
            {
                if (_cbbx_dm_ischeck != null)
                {
                    _cbbx_dm_ischeck.KeyPress -= cbbx_dm_ischeck_KeyPress;
                    _cbbx_dm_ischeck.SelectedIndexChanged -= cbbx_dm_ischeck_SelectedIndexChanged;
                }
                _cbbx_dm_ischeck = value;
                if (_cbbx_dm_ischeck != null)
                {
                    _cbbx_dm_ischeck.KeyPress += cbbx_dm_ischeck_KeyPress;
                    _cbbx_dm_ischeck.SelectedIndexChanged += cbbx_dm_ischeck_SelectedIndexChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label11 { get; set; }

        internal virtual System.Windows.Forms.ComboBox cbbx_dm
        {
            get { return _cbbx_dm; }
            set
            {
                if (_cbbx_dm != null)
                {
                    _cbbx_dm.KeyPress -= cbbx_dm_KeyPress;
                    _cbbx_dm.SelectedIndexChanged -= cbbx_dm_SelectedIndexChanged;
                }
                _cbbx_dm = value;
                if (_cbbx_dm != null)
                {
                    _cbbx_dm.KeyPress += cbbx_dm_KeyPress;
                    _cbbx_dm.SelectedIndexChanged += cbbx_dm_SelectedIndexChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_dm
        {
            get { return _cbx_dm; }
            set
            {
                if (_cbx_dm != null)
                {
                    _cbx_dm.KeyPress -= cbx_dm_KeyPress;
                    _cbx_dm.CheckedChanged -= cbx_dm_CheckedChanged;
                }
                _cbx_dm = value;
                if (_cbx_dm != null)
                {
                    _cbx_dm.KeyPress += cbx_dm_KeyPress;
                    _cbx_dm.CheckedChanged += cbx_dm_CheckedChanged;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label21 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_count { get; set; }

        internal virtual System.Windows.Forms.Label lbl_info { get; set; }

        internal virtual System.Windows.Forms.Button btn_dummy { get; set; }

        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 { get; set; }

        internal virtual System.Windows.Forms.Panel pnl_DEBUG_multi_clinic { get; set; }

        internal virtual System.Windows.Forms.CheckBox cbx_DEBUG_multi_clinic { get; set; }

        internal virtual System.Windows.Forms.Label Label30 { get; set; }

        internal virtual System.Windows.Forms.Label lbl_multi_clinic_no_anicom { get; set; }
    }
}
