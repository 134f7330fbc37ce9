namespace EvviZo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using global::Microsoft.VisualBasic;
    using global::Microsoft.VisualBasic.CompilerServices;

    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogEkarteMedicalMemo : global::System.Windows.Forms.Form
    {
        //Form overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCode()]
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
        private global::System.ComponentModel.IContainer components;
        private global::System.Windows.Forms.Panel _pnl_btns;

        internal virtual global::System.Windows.Forms.Panel pnl_btns
        {
            get
            {
                return _pnl_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_btns = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_ok;

        internal virtual global::System.Windows.Forms.Button btn_ok
        {
            get
            {
                return _btn_ok;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_ok_Click;

                if (_btn_ok != null)
                {
                    _btn_ok.Click -= value_Click;
                }

                _btn_ok = value;

                if (_btn_ok != null)
                {
                    _btn_ok.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Button _btn_cancel;

        internal virtual global::System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_cancel_Click;

                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= value_Click;
                }

                _btn_cancel = value;

                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Button _btn_edit;

        internal virtual global::System.Windows.Forms.Button btn_edit
        {
            get
            {
                return _btn_edit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_edit_Click;

                if (_btn_edit != null)
                {
                    _btn_edit.Click -= value_Click;
                }

                _btn_edit = value;

                if (_btn_edit != null)
                {
                    _btn_edit.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Label _Label3;

        internal virtual global::System.Windows.Forms.Label Label3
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
        private global::System.Windows.Forms.TextBox _tbx_memo;

        internal virtual global::System.Windows.Forms.TextBox tbx_memo
        {
            get
            {
                return _tbx_memo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_memo = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_undo;

        internal virtual global::System.Windows.Forms.Button btn_undo
        {
            get
            {
                return _btn_undo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_undo = value;
            }
        }
        private global::System.Windows.Forms.Panel _pnl_ekarte_input;

        internal virtual global::System.Windows.Forms.Panel pnl_ekarte_input
        {
            get
            {
                return _pnl_ekarte_input;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ekarte_input = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTab _C1DockingTab1;

        internal virtual global::C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            get
            {
                return _C1DockingTab1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTab1 = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;

        internal virtual global::C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
        {
            get
            {
                return _C1DockingTabPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage1 = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_cc_category;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc_category
        {
            get
            {
                return _c1fg_cc_category;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_cc_category = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_cc;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc
        {
            get
            {
                return _c1fg_cc;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_cc = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;

        internal virtual global::C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
        {
            get
            {
                return _C1DockingTabPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage2 = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sx_category;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx_category
        {
            get
            {
                return _c1fg_sx_category;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_sx_category = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sx;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx
        {
            get
            {
                return _c1fg_sx;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_sx = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage3;

        internal virtual global::C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3
        {
            get
            {
                return _C1DockingTabPage3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage3 = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_diag_category;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag_category
        {
            get
            {
                return _c1fg_diag_category;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_diag_category = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_diag;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag
        {
            get
            {
                return _c1fg_diag;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_diag = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage4;

        internal virtual global::C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4
        {
            get
            {
                return _C1DockingTabPage4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage4 = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_treat;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat
        {
            get
            {
                return _c1fg_treat;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_treat = value;
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_treat_category;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat_category
        {
            get
            {
                return _c1fg_treat_category;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_treat_category = value;
            }
        }
        private global::C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage5;

        internal virtual global::C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5
        {
            get
            {
                return _C1DockingTabPage5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage5 = value;
            }
        }
        private global::System.Windows.Forms.Panel _Panel2;

        internal virtual global::System.Windows.Forms.Panel Panel2
        {
            get
            {
                return _Panel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel2 = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_medicine_add;

        internal virtual global::System.Windows.Forms.Button btn_medicine_add
        {
            get
            {
                return _btn_medicine_add;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_medicine_add_Click;

                if (_btn_medicine_add != null)
                {
                    _btn_medicine_add.Click -= value_Click;
                }

                _btn_medicine_add = value;

                if (_btn_medicine_add != null)
                {
                    _btn_medicine_add.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Label _lbl_admin;

        internal virtual global::System.Windows.Forms.Label lbl_admin
        {
            get
            {
                return _lbl_admin;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_admin = value;
            }
        }
        private global::System.Windows.Forms.Panel _pnl_admin_method;

        internal virtual global::System.Windows.Forms.Panel pnl_admin_method
        {
            get
            {
                return _pnl_admin_method;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_admin_method = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_ear;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_ear
        {
            get
            {
                return _rbtn_admin_ear;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_ear = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_nose;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_nose
        {
            get
            {
                return _rbtn_admin_nose;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_nose = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_eye;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_eye
        {
            get
            {
                return _rbtn_admin_eye;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_eye = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_PO;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_PO
        {
            get
            {
                return _rbtn_admin_PO;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_PO = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_SC;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_SC
        {
            get
            {
                return _rbtn_admin_SC;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_SC = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_medicine_amount1;

        internal virtual global::System.Windows.Forms.TextBox tbx_medicine_amount1
        {
            get
            {
                return _tbx_medicine_amount1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_TextChanged = this.tbx_medicine_amount1_TextChanged;
                KeyPressEventHandler value_KeyPress = this.medine_Amount1_KeyPress;

                if (_tbx_medicine_amount1 != null)
                {
                    _tbx_medicine_amount1.TextChanged -= value_TextChanged;
                    _tbx_medicine_amount1.KeyPress -= value_KeyPress;
                }

                _tbx_medicine_amount1 = value;

                if (_tbx_medicine_amount1 != null)
                {
                    _tbx_medicine_amount1.TextChanged += value_TextChanged;
                    _tbx_medicine_amount1.KeyPress += value_KeyPress;
                }
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_medicine_amount2;

        internal virtual global::System.Windows.Forms.ComboBox cbbx_medicine_amount2
        {
            get
            {
                return _cbbx_medicine_amount2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = this.cbbx_medicine_amount2_KeyPress;

                if (_cbbx_medicine_amount2 != null)
                {
                    _cbbx_medicine_amount2.KeyPress -= value_KeyPress;
                }

                _cbbx_medicine_amount2 = value;

                if (_cbbx_medicine_amount2 != null)
                {
                    _cbbx_medicine_amount2.KeyPress += value_KeyPress;
                }
            }
        }
        private global::System.Windows.Forms.Panel _pnl_medicine_amount_unit;

        internal virtual global::System.Windows.Forms.Panel pnl_medicine_amount_unit
        {
            get
            {
                return _pnl_medicine_amount_unit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_medicine_amount_unit = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_user;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_user
        {
            get
            {
                return _rbtn_unit_user;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.rbtn_unit_user_Click;
                EventHandler value_CheckedChanged = this.rbtn_unit_user_CheckedChanged;

                if (_rbtn_unit_user != null)
                {
                    _rbtn_unit_user.Click -= value_Click;
                    _rbtn_unit_user.CheckedChanged -= value_CheckedChanged;
                }

                _rbtn_unit_user = value;

                if (_rbtn_unit_user != null)
                {
                    _rbtn_unit_user.Click += value_Click;
                    _rbtn_unit_user.CheckedChanged += value_CheckedChanged;
                }
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_drop;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_drop
        {
            get
            {
                return _rbtn_unit_drop;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_drop = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_packet;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_packet
        {
            get
            {
                return _rbtn_unit_packet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_packet = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_TANNI;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_TANNI
        {
            get
            {
                return _rbtn_unit_TANNI;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_TANNI = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_count;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_count
        {
            get
            {
                return _rbtn_unit_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_count = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_tablet;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_tablet
        {
            get
            {
                return _rbtn_unit_tablet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_tablet = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_mg;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_mg
        {
            get
            {
                return _rbtn_unit_mg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_mg = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_unit_ml;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_unit_ml
        {
            get
            {
                return _rbtn_unit_ml;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_unit_ml = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_medicine_unit_user;

        internal virtual global::System.Windows.Forms.TextBox tbx_medicine_unit_user
        {
            get
            {
                return _tbx_medicine_unit_user;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_medicine_unit_user = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_amount;

        internal virtual global::System.Windows.Forms.Label lbl_amount
        {
            get
            {
                return _lbl_amount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_amount = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_medicine_name;

        internal virtual global::System.Windows.Forms.TextBox tbx_medicine_name
        {
            get
            {
                return _tbx_medicine_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_medicine_name = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_name;

        internal virtual global::System.Windows.Forms.Label lbl_name
        {
            get
            {
                return _lbl_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_name = value;
            }
        }
        private global::System.Windows.Forms.Panel _Panel1;

        internal virtual global::System.Windows.Forms.Panel Panel1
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
        private global::System.Windows.Forms.Label _Label8;

        internal virtual global::System.Windows.Forms.Label Label8
        {
            get
            {
                return _Label8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_medicine_detail;

        internal virtual global::System.Windows.Forms.Button btn_medicine_detail
        {
            get
            {
                return _btn_medicine_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_medicine_detail_Click;

                if (_btn_medicine_detail != null)
                {
                    _btn_medicine_detail.Click -= value_Click;
                }

                _btn_medicine_detail = value;

                if (_btn_medicine_detail != null)
                {
                    _btn_medicine_detail.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Label _Label10;

        internal virtual global::System.Windows.Forms.Label Label10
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
        private global::System.Windows.Forms.Label _Label9;

        internal virtual global::System.Windows.Forms.Label Label9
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
        private global::System.Windows.Forms.Label _lbl_medicine_admin_dose;

        internal virtual global::System.Windows.Forms.Label lbl_medicine_admin_dose
        {
            get
            {
                return _lbl_medicine_admin_dose;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_medicine_admin_dose = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_medicine_efficacy;

        internal virtual global::System.Windows.Forms.Label lbl_medicine_efficacy
        {
            get
            {
                return _lbl_medicine_efficacy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_medicine_efficacy = value;
            }
        }
        private global::System.Windows.Forms.Label _Label5;

        internal virtual global::System.Windows.Forms.Label Label5
        {
            get
            {
                return _Label5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label4;

        internal virtual global::System.Windows.Forms.Label Label4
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
        private global::System.Windows.Forms.Button _btn_medicine_all;

        internal virtual global::System.Windows.Forms.Button btn_medicine_all
        {
            get
            {
                return _btn_medicine_all;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_medicine_all_Click;

                if (_btn_medicine_all != null)
                {
                    _btn_medicine_all.Click -= value_Click;
                }

                _btn_medicine_all = value;

                if (_btn_medicine_all != null)
                {
                    _btn_medicine_all.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Label _Label7;

        internal virtual global::System.Windows.Forms.Label Label7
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
        private global::System.Windows.Forms.TextBox _tbx_medicine_search;

        internal virtual global::System.Windows.Forms.TextBox tbx_medicine_search
        {
            get
            {
                return _tbx_medicine_search;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_TextChanged = this.tbx_search_TextChanged;

                if (_tbx_medicine_search != null)
                {
                    _tbx_medicine_search.TextChanged -= value_TextChanged;
                }

                _tbx_medicine_search = value;

                if (_tbx_medicine_search != null)
                {
                    _tbx_medicine_search.TextChanged += value_TextChanged;
                }
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_efficacy_type;

        internal virtual global::System.Windows.Forms.ComboBox cbbx_efficacy_type
        {
            get
            {
                return _cbbx_efficacy_type;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = this.cbbx_efficacy_type_SelectedIndexChanged;

                if (_cbbx_efficacy_type != null)
                {
                    _cbbx_efficacy_type.SelectedIndexChanged -= value_SelectedIndexChanged;
                }

                _cbbx_efficacy_type = value;

                if (_cbbx_efficacy_type != null)
                {
                    _cbbx_efficacy_type.SelectedIndexChanged += value_SelectedIndexChanged;
                }
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_medical_type;

        internal virtual global::System.Windows.Forms.ComboBox cbbx_medical_type
        {
            get
            {
                return _cbbx_medical_type;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = this.cbbx_medical_type_SelectedIndexChanged;

                if (_cbbx_medical_type != null)
                {
                    _cbbx_medical_type.SelectedIndexChanged -= value_SelectedIndexChanged;
                }

                _cbbx_medical_type = value;

                if (_cbbx_medical_type != null)
                {
                    _cbbx_medical_type.SelectedIndexChanged += value_SelectedIndexChanged;
                }
            }
        }
        private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_medicine_list;

        internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_medicine_list
        {
            get
            {
                return _c1fg_medicine_list;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelChange = this.c1fg_medicine_list_SelChange;
                EventHandler value_DoubleClick = this.horse_list_DoubleClick;
                EventHandler value_Leave = this.c1flexGrid_Leave;
                EventHandler value_Enter = this.c1flexGrid_Enter;

                if (_c1fg_medicine_list != null)
                {
                    _c1fg_medicine_list.SelChange -= value_SelChange;
                    _c1fg_medicine_list.DoubleClick -= value_DoubleClick;
                    _c1fg_medicine_list.Leave -= value_Leave;
                    _c1fg_medicine_list.Enter -= value_Enter;
                }

                _c1fg_medicine_list = value;

                if (_c1fg_medicine_list != null)
                {
                    _c1fg_medicine_list.SelChange += value_SelChange;
                    _c1fg_medicine_list.DoubleClick += value_DoubleClick;
                    _c1fg_medicine_list.Leave += value_Leave;
                    _c1fg_medicine_list.Enter += value_Enter;
                }
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_IV;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_IV
        {
            get
            {
                return _rbtn_admin_IV;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_IV = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_IM;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_IM
        {
            get
            {
                return _rbtn_admin_IM;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_IM = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_IVH;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_IVH
        {
            get
            {
                return _rbtn_admin_IVH;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_IVH = value;
            }
        }
        private global::System.Windows.Forms.Label _Label26;

        internal virtual global::System.Windows.Forms.Label Label26
        {
            get
            {
                return _Label26;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label26 = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_rectum;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_rectum
        {
            get
            {
                return _rbtn_admin_rectum;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_rectum = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_inhalant;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_inhalant
        {
            get
            {
                return _rbtn_admin_inhalant;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_inhalant = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_patch;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_patch
        {
            get
            {
                return _rbtn_admin_patch;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_patch = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_user;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_user
        {
            get
            {
                return _rbtn_admin_user;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.rbtn_admin_user_Click;
                EventHandler value_CheckedChanged = this.rbtn_admin_user_CheckedChanged;

                if (_rbtn_admin_user != null)
                {
                    _rbtn_admin_user.Click -= value_Click;
                    _rbtn_admin_user.CheckedChanged -= value_CheckedChanged;
                }

                _rbtn_admin_user = value;

                if (_rbtn_admin_user != null)
                {
                    _rbtn_admin_user.Click += value_Click;
                    _rbtn_admin_user.CheckedChanged += value_CheckedChanged;
                }
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_foreskin;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_foreskin
        {
            get
            {
                return _rbtn_admin_foreskin;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_foreskin = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_vagina;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_vagina
        {
            get
            {
                return _rbtn_admin_vagina;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_vagina = value;
            }
        }
        private global::System.Windows.Forms.RadioButton _rbtn_admin_external;

        internal virtual global::System.Windows.Forms.RadioButton rbtn_admin_external
        {
            get
            {
                return _rbtn_admin_external;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_admin_external = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_admin_user;

        internal virtual global::System.Windows.Forms.TextBox tbx_admin_user
        {
            get
            {
                return _tbx_admin_user;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_admin_user = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_ps_set3;

        internal virtual global::System.Windows.Forms.Button btn_ps_set3
        {
            get
            {
                return _btn_ps_set3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_ps_set3_Click;

                if (_btn_ps_set3 != null)
                {
                    _btn_ps_set3.Click -= value_Click;
                }

                _btn_ps_set3 = value;

                if (_btn_ps_set3 != null)
                {
                    _btn_ps_set3.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Button _btn_ps_set2;

        internal virtual global::System.Windows.Forms.Button btn_ps_set2
        {
            get
            {
                return _btn_ps_set2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_ps_set2_Click;

                if (_btn_ps_set2 != null)
                {
                    _btn_ps_set2.Click -= value_Click;
                }

                _btn_ps_set2 = value;

                if (_btn_ps_set2 != null)
                {
                    _btn_ps_set2.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Button _btn_ps_set1;

        internal virtual global::System.Windows.Forms.Button btn_ps_set1
        {
            get
            {
                return _btn_ps_set1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_ps_set1_Click;

                if (_btn_ps_set1 != null)
                {
                    _btn_ps_set1.Click -= value_Click;
                }

                _btn_ps_set1 = value;

                if (_btn_ps_set1 != null)
                {
                    _btn_ps_set1.Click += value_Click;
                }
            }
        }
        private global::System.Windows.Forms.Panel _pnl_ps_set;

        internal virtual global::System.Windows.Forms.Panel pnl_ps_set
        {
            get
            {
                return _pnl_ps_set;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ps_set = value;
            }
        }
        private global::System.Windows.Forms.Button _btn_last_do;

        internal virtual global::System.Windows.Forms.Button btn_last_do
        {
            get
            {
                return _btn_last_do;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btn_last_do_Click;

                if (_btn_last_do != null)
                {
                    _btn_last_do.Click -= value_Click;
                }

                _btn_last_do = value;

                if (_btn_last_do != null)
                {
                    _btn_last_do.Click += value_Click;
                }
            }
        }
    }
}
