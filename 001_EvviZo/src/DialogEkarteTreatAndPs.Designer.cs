using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogEkarteTreatAndPs
    {
        // Form は初期化コードを破棄するために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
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


        // デザイナで必要です。
        private System.ComponentModel.IContainer components;
        private Panel _pnl_btns;

        internal virtual Panel pnl_btns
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

        private Button _btn_ok;

        internal virtual Button btn_ok
        {
            get
            {
                return _btn_ok;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = btn_ok_Click;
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

        private Button _btn_cancel;

        internal virtual Button btn_cancel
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

        private Button _btn_edit;

        internal virtual Button btn_edit
        {
            get
            {
                return _btn_edit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_edit_Click);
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

        private Panel _pnl_medical_ls;

        internal virtual Panel pnl_medical_ls
        {
            get
            {
                return _pnl_medical_ls;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_medical_ls = value;
            }
        }

        private C1FlexGrid _c1fg_medicine_list;

        internal virtual C1FlexGrid c1fg_medicine_list
        {
            get
            {
                return _c1fg_medicine_list;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                BeforeMouseDownEventHandler value_BeforeDoubleClick = new BeforeMouseDownEventHandler(c1fg_RyoukinLs_BeforeMouseDown);
                MouseEventHandler value_MouseDown = new MouseEventHandler(c1fg_medicine_list_MouseDown);
                EventHandler value_SelChange = new EventHandler(c1fg_RyoukinLs_SelChange);
                EventHandler value_DoubleClick = new EventHandler(c1fg_medicine_list_DoubleClick);
                EventHandler value_Leave = new EventHandler(c1fg_medicine_list_Leave);
                EventHandler value_Enter = new EventHandler(c1fg_medicine_list_Enter);
                if (_c1fg_medicine_list != null)
                {
                    _c1fg_medicine_list.BeforeDoubleClick -= value_BeforeDoubleClick;
                    _c1fg_medicine_list.MouseDown -= value_MouseDown;
                    _c1fg_medicine_list.SelChange -= value_SelChange;
                    _c1fg_medicine_list.DoubleClick -= value_DoubleClick;
                    _c1fg_medicine_list.Leave -= value_Leave;
                    _c1fg_medicine_list.Enter -= value_Enter;
                }

                _c1fg_medicine_list = value;
                if (_c1fg_medicine_list != null)
                {
                    _c1fg_medicine_list.BeforeDoubleClick += value_BeforeDoubleClick;
                    _c1fg_medicine_list.MouseDown += value_MouseDown;
                    _c1fg_medicine_list.SelChange += value_SelChange;
                    _c1fg_medicine_list.DoubleClick += value_DoubleClick;
                    _c1fg_medicine_list.Leave += value_Leave;
                    _c1fg_medicine_list.Enter += value_Enter;
                }
            }
        }

        private Label _lbl_name;

        internal virtual Label lbl_name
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

        private Label _lbl_amount;

        internal virtual Label lbl_amount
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

        private Label _lbl_admin;

        internal virtual Label lbl_admin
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

        private Label _lbl_dose;

        internal virtual Label lbl_dose
        {
            get
            {
                return _lbl_dose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_dose = value;
            }
        }

        private TextBox _tbx_name;

        internal virtual TextBox tbx_name
        {
            get
            {
                return _tbx_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                CancelEventHandler value_Validating = new CancelEventHandler(tbx_name_Validating);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(tbx_name_KeyPress);
                if (_tbx_name != null)
                {
                    _tbx_name.Validating -= value_Validating;
                    _tbx_name.KeyPress -= value_KeyPress;
                }

                _tbx_name = value;
                if (_tbx_name != null)
                {
                    _tbx_name.Validating += value_Validating;
                    _tbx_name.KeyPress += value_KeyPress;
                }
            }
        }

        private TextBox _tbx_amount1;

        internal virtual TextBox tbx_amount1
        {
            get
            {
                return _tbx_amount1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_TextChanged = tbx_amount1_TextChanged;
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(tbx_amount1_KeyPress);
                if (_tbx_amount1 != null)
                {
                    _tbx_amount1.TextChanged -= value_TextChanged;
                    _tbx_amount1.KeyPress -= value_KeyPress;
                }

                _tbx_amount1 = value;
                if (_tbx_amount1 != null)
                {
                    _tbx_amount1.TextChanged += value_TextChanged;
                    _tbx_amount1.KeyPress += value_KeyPress;
                }
            }
        }

        private Panel _pnl_admin_method;

        internal virtual Panel pnl_admin_method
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

        private Panel _pnl_admin_count;

        internal virtual Panel pnl_admin_count
        {
            get
            {
                return _pnl_admin_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_admin_count = value;
            }
        }

        private NumericUpDown _updown_dose_days;

        internal virtual NumericUpDown updown_dose_days
        {
            get
            {
                return _updown_dose_days;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _updown_dose_days = value;
            }
        }

        private NumericUpDown _updown_dose_count;

        internal virtual NumericUpDown updown_dose_count
        {
            get
            {
                return _updown_dose_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _updown_dose_count = value;
            }
        }

        private RadioButton _rbtn_admin_IM;

        internal virtual RadioButton rbtn_admin_IM
        {
            get
            {
                return _rbtn_admin_IM;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_IM != null)
                {
                    _rbtn_admin_IM.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_IM = value;
                if (_rbtn_admin_IM != null)
                {
                    _rbtn_admin_IM.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_PO;

        internal virtual RadioButton rbtn_admin_PO
        {
            get
            {
                return _rbtn_admin_PO;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_PO != null)
                {
                    _rbtn_admin_PO.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_PO = value;
                if (_rbtn_admin_PO != null)
                {
                    _rbtn_admin_PO.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_IV;

        internal virtual RadioButton rbtn_admin_IV
        {
            get
            {
                return _rbtn_admin_IV;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_IV != null)
                {
                    _rbtn_admin_IV.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_IV = value;
                if (_rbtn_admin_IV != null)
                {
                    _rbtn_admin_IV.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_SC;

        internal virtual RadioButton rbtn_admin_SC
        {
            get
            {
                return _rbtn_admin_SC;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_SC != null)
                {
                    _rbtn_admin_SC.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_SC = value;
                if (_rbtn_admin_SC != null)
                {
                    _rbtn_admin_SC.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_QID;

        internal virtual RadioButton rbtn_admin_QID
        {
            get
            {
                return _rbtn_admin_QID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_QID != null)
                {
                    _rbtn_admin_QID.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_QID = value;
                if (_rbtn_admin_QID != null)
                {
                    _rbtn_admin_QID.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_SID;

        internal virtual RadioButton rbtn_admin_SID
        {
            get
            {
                return _rbtn_admin_SID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_SID != null)
                {
                    _rbtn_admin_SID.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_SID = value;
                if (_rbtn_admin_SID != null)
                {
                    _rbtn_admin_SID.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_TID;

        internal virtual RadioButton rbtn_admin_TID
        {
            get
            {
                return _rbtn_admin_TID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_TID != null)
                {
                    _rbtn_admin_TID.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_TID = value;
                if (_rbtn_admin_TID != null)
                {
                    _rbtn_admin_TID.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_BID;

        internal virtual RadioButton rbtn_admin_BID
        {
            get
            {
                return _rbtn_admin_BID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_BID != null)
                {
                    _rbtn_admin_BID.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_BID = value;
                if (_rbtn_admin_BID != null)
                {
                    _rbtn_admin_BID.KeyPress += value_KeyPress;
                }
            }
        }

        private Label _Label1;

        internal virtual Label Label1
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

        private Label _Label2;

        internal virtual Label Label2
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

        private Panel _pnl_dose0;

        internal virtual Panel pnl_dose0
        {
            get
            {
                return _pnl_dose0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_dose0 = value;
            }
        }

        private Panel _pnl_amount_unit;

        internal virtual Panel pnl_amount_unit
        {
            get
            {
                return _pnl_amount_unit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_amount_unit = value;
            }
        }

        private RadioButton _rbtn_unit_packet;

        internal virtual RadioButton rbtn_unit_packet
        {
            get
            {
                return _rbtn_unit_packet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_packet != null)
                {
                    _rbtn_unit_packet.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_packet = value;
                if (_rbtn_unit_packet != null)
                {
                    _rbtn_unit_packet.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_TANNI;

        internal virtual RadioButton rbtn_unit_TANNI
        {
            get
            {
                return _rbtn_unit_TANNI;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_TANNI != null)
                {
                    _rbtn_unit_TANNI.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_TANNI = value;
                if (_rbtn_unit_TANNI != null)
                {
                    _rbtn_unit_TANNI.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_count;

        internal virtual RadioButton rbtn_unit_count
        {
            get
            {
                return _rbtn_unit_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_count != null)
                {
                    _rbtn_unit_count.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_count = value;
                if (_rbtn_unit_count != null)
                {
                    _rbtn_unit_count.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_mg;

        internal virtual RadioButton rbtn_unit_mg
        {
            get
            {
                return _rbtn_unit_mg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_mg != null)
                {
                    _rbtn_unit_mg.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_mg = value;
                if (_rbtn_unit_mg != null)
                {
                    _rbtn_unit_mg.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_ml;

        internal virtual RadioButton rbtn_unit_ml
        {
            get
            {
                return _rbtn_unit_ml;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_ml != null)
                {
                    _rbtn_unit_ml.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_ml = value;
                if (_rbtn_unit_ml != null)
                {
                    _rbtn_unit_ml.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_One;

        internal virtual RadioButton rbtn_admin_One
        {
            get
            {
                return _rbtn_admin_One;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_One != null)
                {
                    _rbtn_admin_One.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_One = value;
                if (_rbtn_admin_One != null)
                {
                    _rbtn_admin_One.KeyPress += value_KeyPress;
                }
            }
        }

        private Panel _pnl_ps_input;

        internal virtual Panel pnl_ps_input
        {
            get
            {
                return _pnl_ps_input;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ps_input = value;
            }
        }

        private Button _btn_add;

        internal virtual Button btn_add
        {
            get
            {
                return _btn_add;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_add_Click);
                if (_btn_add != null)
                {
                    _btn_add.Click -= value_Click;
                }

                _btn_add = value;
                if (_btn_add != null)
                {
                    _btn_add.Click += value_Click;
                }
            }
        }

        private C1FlexGrid _c1fg_prescription_list;

        internal virtual C1FlexGrid c1fg_prescription_list
        {
            get
            {
                return _c1fg_prescription_list;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_DoubleClick = new EventHandler(c1fg_prescription_list_DoubleClick);
                EventHandler value_SelChange = new EventHandler(c1fg_prescription_list_SelChange);
                KeyEventHandler value_KeyDown = new KeyEventHandler(c1fg_prescription_list_KeyDown);
                RangeEventHandler value_BeforeSelChange = new RangeEventHandler(this.c1fg_prescription_list_BeforeSelChange);
                PaintEventHandler value_Paint = new PaintEventHandler(c1fg_prescription_list_Paint);
                if (_c1fg_prescription_list != null)
                {
                    _c1fg_prescription_list.DoubleClick -= value_DoubleClick;
                    _c1fg_prescription_list.SelChange -= value_SelChange;
                    _c1fg_prescription_list.KeyDown -= value_KeyDown;
                    _c1fg_prescription_list.BeforeSelChange -= value_BeforeSelChange;
                    _c1fg_prescription_list.Paint -= value_Paint;
                }

                _c1fg_prescription_list = value;
                if (_c1fg_prescription_list != null)
                {
                    _c1fg_prescription_list.DoubleClick += value_DoubleClick;
                    _c1fg_prescription_list.SelChange += value_SelChange;
                    _c1fg_prescription_list.KeyDown += value_KeyDown;
                    _c1fg_prescription_list.BeforeSelChange += value_BeforeSelChange;
                    _c1fg_prescription_list.Paint += value_Paint;
                }
            }
        }

        private Label _Label3;

        internal virtual Label Label3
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

        private TextBox _tbx_search;

        internal virtual TextBox tbx_search
        {
            get
            {
                return _tbx_search;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(tbx_search_KeyPress);
                EventHandler value_TextChanged = new EventHandler(tbx_search_TextChanged);
                if (_tbx_search != null)
                {
                    _tbx_search.KeyPress -= value_KeyPress;
                    _tbx_search.TextChanged -= value_TextChanged;
                }

                _tbx_search = value;
                if (_tbx_search != null)
                {
                    _tbx_search.KeyPress += value_KeyPress;
                    _tbx_search.TextChanged += value_TextChanged;
                }
            }
        }

        private ComboBox _cbbx_medical_type;

        internal virtual ComboBox cbbx_medical_type
        {
            get
            {
                return _cbbx_medical_type;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = cbbx_medical_type_SelectedIndexChanged;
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

        private Button _btn_all;

        internal virtual Button btn_all
        {
            get
            {
                return _btn_all;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_all_Click);
                if (_btn_all != null)
                {
                    _btn_all.Click -= value_Click;
                }

                _btn_all = value;
                if (_btn_all != null)
                {
                    _btn_all.Click += value_Click;
                }
            }
        }

        private Label _Label7;

        internal virtual Label Label7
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

        private Label _Label5;

        internal virtual Label Label5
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

        private Label _Label4;

        internal virtual Label Label4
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

        private ComboBox _cbbx_efficacy_type;

        internal virtual ComboBox cbbx_efficacy_type
        {
            get
            {
                return _cbbx_efficacy_type;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = cbbx_efficacy_type_SelectedIndexChanged;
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

        private Button _btn_edit_cancel;

        internal virtual Button btn_edit_cancel
        {
            get
            {
                return _btn_edit_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_edit_cancel_Click);
                if (_btn_edit_cancel != null)
                {
                    _btn_edit_cancel.Click -= value_Click;
                }

                _btn_edit_cancel = value;
                if (_btn_edit_cancel != null)
                {
                    _btn_edit_cancel.Click += value_Click;
                }
            }
        }

        private Label _Label6;

        internal virtual Label Label6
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

        private Panel _pnl_ps_ls;

        internal virtual Panel pnl_ps_ls
        {
            get
            {
                return _pnl_ps_ls;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ps_ls = value;
            }
        }

        private Label _lbl_msg;

        internal virtual Label lbl_msg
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

        private Label _lbl_efficacy;

        internal virtual Label lbl_efficacy
        {
            get
            {
                return _lbl_efficacy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_efficacy = value;
            }
        }

        private Label _Label9;

        internal virtual Label Label9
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

        private Label _Label10;

        internal virtual Label Label10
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

        private Label _lbl_admin_dose;

        internal virtual Label lbl_admin_dose
        {
            get
            {
                return _lbl_admin_dose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_admin_dose = value;
            }
        }

        private Panel _Panel1;

        internal virtual Panel Panel1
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

        private Button _btn_detail;

        internal virtual Button btn_detail
        {
            get
            {
                return _btn_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_detail_Click);
                if (_btn_detail != null)
                {
                    _btn_detail.Click -= value_Click;
                }

                _btn_detail = value;
                if (_btn_detail != null)
                {
                    _btn_detail.Click += value_Click;
                }
            }
        }

        private Label _Label8;

        internal virtual Label Label8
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

        private Panel _pnl_medical_detail;

        internal virtual Panel pnl_medical_detail
        {
            get
            {
                return _pnl_medical_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_medical_detail = value;
            }
        }

        private ComboBox _cbbx_amount2;

        internal virtual ComboBox cbbx_amount2
        {
            get
            {
                return _cbbx_amount2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(cbbx_amount2_KeyPress);
                if (_cbbx_amount2 != null)
                {
                    _cbbx_amount2.KeyPress -= value_KeyPress;
                }

                _cbbx_amount2 = value;
                if (_cbbx_amount2 != null)
                {
                    _cbbx_amount2.KeyPress += value_KeyPress;
                }
            }
        }


        private RadioButton _rbtn_unit_drop;

        internal virtual RadioButton rbtn_unit_drop
        {
            get
            {
                return _rbtn_unit_drop;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_drop != null)
                {
                    _rbtn_unit_drop.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_drop = value;
                if (_rbtn_unit_drop != null)
                {
                    _rbtn_unit_drop.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_tablet;

        internal virtual RadioButton rbtn_unit_tablet
        {
            get
            {
                return _rbtn_unit_tablet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_rbtn_unit_tablet != null)
                {
                    _rbtn_unit_tablet.KeyPress -= value_KeyPress;
                }

                _rbtn_unit_tablet = value;
                if (_rbtn_unit_tablet != null)
                {
                    _rbtn_unit_tablet.KeyPress += value_KeyPress;
                }
            }
        }

        private Button _btn_admin_user_count_week;

        internal virtual Button btn_admin_user_count_week
        {
            get
            {
                return _btn_admin_user_count_week;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PaintEventHandler value_Paint = new PaintEventHandler(Button1_Paint);
                EventHandler value_Click = new EventHandler(btn_admin_user_count_week_Click);
                if (_btn_admin_user_count_week != null)
                {
                    _btn_admin_user_count_week.Paint -= value_Paint;
                    _btn_admin_user_count_week.Click -= value_Click;
                }

                _btn_admin_user_count_week = value;
                if (_btn_admin_user_count_week != null)
                {
                    _btn_admin_user_count_week.Paint += value_Paint;
                    _btn_admin_user_count_week.Click += value_Click;
                }
            }
        }

        private RadioButton _rbtn_admin_ear;

        internal virtual RadioButton rbtn_admin_ear
        {
            get
            {
                return _rbtn_admin_ear;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_ear != null)
                {
                    _rbtn_admin_ear.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_ear = value;
                if (_rbtn_admin_ear != null)
                {
                    _rbtn_admin_ear.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_nose;

        internal virtual RadioButton rbtn_admin_nose
        {
            get
            {
                return _rbtn_admin_nose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_nose != null)
                {
                    _rbtn_admin_nose.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_nose = value;
                if (_rbtn_admin_nose != null)
                {
                    _rbtn_admin_nose.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_eye;

        internal virtual RadioButton rbtn_admin_eye
        {
            get
            {
                return _rbtn_admin_eye;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_method_KeyPress);
                if (_rbtn_admin_eye != null)
                {
                    _rbtn_admin_eye.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_eye = value;
                if (_rbtn_admin_eye != null)
                {
                    _rbtn_admin_eye.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_unit_user;

        internal virtual RadioButton rbtn_unit_user
        {
            get
            {
                return _rbtn_unit_user;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseClick = new MouseEventHandler(rbtn_unit_user_MouseClick);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                EventHandler value_Click = new EventHandler(rbtn_unit_user_Click);
                EventHandler value_CheckedChanged = new EventHandler(rbtn_User_CheckedChanged);
                if (_rbtn_unit_user != null)
                {
                    _rbtn_unit_user.MouseClick -= value_MouseClick;
                    _rbtn_unit_user.KeyPress -= value_KeyPress;
                    _rbtn_unit_user.Click -= value_Click;
                    _rbtn_unit_user.CheckedChanged -= value_CheckedChanged;
                }

                _rbtn_unit_user = value;
                if (_rbtn_unit_user != null)
                {
                    _rbtn_unit_user.MouseClick += value_MouseClick;
                    _rbtn_unit_user.KeyPress += value_KeyPress;
                    _rbtn_unit_user.Click += value_Click;
                    _rbtn_unit_user.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        private TextBox _tbx_admin_user_count;

        internal virtual TextBox tbx_admin_user_count
        {
            get
            {
                return _tbx_admin_user_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseUp = new MouseEventHandler(tbx_admin_user_count_MouseUp);
                MouseEventHandler value_MouseDown = new MouseEventHandler(tbx_admin_user_count_MouseDown);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_tbx_admin_user_count != null)
                {
                    _tbx_admin_user_count.MouseUp -= value_MouseUp;
                    _tbx_admin_user_count.MouseDown -= value_MouseDown;
                    _tbx_admin_user_count.KeyPress -= value_KeyPress;
                }

                _tbx_admin_user_count = value;
                if (_tbx_admin_user_count != null)
                {
                    _tbx_admin_user_count.MouseUp += value_MouseUp;
                    _tbx_admin_user_count.MouseDown += value_MouseDown;
                    _tbx_admin_user_count.KeyPress += value_KeyPress;
                }
            }
        }

        private RadioButton _rbtn_admin_user_count;

        internal virtual RadioButton rbtn_admin_user_count
        {
            get
            {
                return _rbtn_admin_user_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseClick = new MouseEventHandler(rbtn_admin_user_count_MouseClick);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                EventHandler value_Click = new EventHandler(rbtn_admin_user_count_Click);
                EventHandler value_CheckedChanged = new EventHandler(rbtn_admin_user_count_CheckedChanged);
                if (_rbtn_admin_user_count != null)
                {
                    _rbtn_admin_user_count.MouseClick -= value_MouseClick;
                    _rbtn_admin_user_count.KeyPress -= value_KeyPress;
                    _rbtn_admin_user_count.Click -= value_Click;
                    _rbtn_admin_user_count.CheckedChanged -= value_CheckedChanged;
                }

                _rbtn_admin_user_count = value;
                if (_rbtn_admin_user_count != null)
                {
                    _rbtn_admin_user_count.MouseClick += value_MouseClick;
                    _rbtn_admin_user_count.KeyPress += value_KeyPress;
                    _rbtn_admin_user_count.Click += value_Click;
                    _rbtn_admin_user_count.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        private TextBox _tbx_unit_user;

        internal virtual TextBox tbx_unit_user
        {
            get
            {
                return _tbx_unit_user;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_unit_KeyPress);
                if (_tbx_unit_user != null)
                {
                    _tbx_unit_user.KeyPress -= value_KeyPress;
                }

                _tbx_unit_user = value;
                if (_tbx_unit_user != null)
                {
                    _tbx_unit_user.KeyPress += value_KeyPress;
                }
            }
        }

        private Label _Label11;

        internal virtual Label Label11
        {
            get
            {
                return _Label11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label11 = value;
            }
        }

        private RadioButton _rbtn_admin_EOD;

        internal virtual RadioButton rbtn_admin_EOD
        {
            get
            {
                return _rbtn_admin_EOD;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(rbtn_admin_count_KeyPress);
                if (_rbtn_admin_EOD != null)
                {
                    _rbtn_admin_EOD.KeyPress -= value_KeyPress;
                }

                _rbtn_admin_EOD = value;
                if (_rbtn_admin_EOD != null)
                {
                    _rbtn_admin_EOD.KeyPress += value_KeyPress;
                }
            }
        }

        private Button _btn_ps_set3;

        internal virtual Button btn_ps_set3
        {
            get
            {
                return _btn_ps_set3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set3_Click);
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

        private Button _btn_ps_set2;

        internal virtual Button btn_ps_set2
        {
            get
            {
                return _btn_ps_set2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set2_Click);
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

        private Button _btn_ps_set1;

        internal virtual Button btn_ps_set1
        {
            get
            {
                return _btn_ps_set1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set1_Click);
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

        private Button _btn_ps_set1_add;

        internal virtual Button btn_ps_set1_add
        {
            get
            {
                return _btn_ps_set1_add;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set1_add_Click);
                if (_btn_ps_set1_add != null)
                {
                    _btn_ps_set1_add.Click -= value_Click;
                }

                _btn_ps_set1_add = value;
                if (_btn_ps_set1_add != null)
                {
                    _btn_ps_set1_add.Click += value_Click;
                }
            }
        }

        private Button _btn_ps_set3_add;

        internal virtual Button btn_ps_set3_add
        {
            get
            {
                return _btn_ps_set3_add;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set3_add_Click);
                if (_btn_ps_set3_add != null)
                {
                    _btn_ps_set3_add.Click -= value_Click;
                }

                _btn_ps_set3_add = value;
                if (_btn_ps_set3_add != null)
                {
                    _btn_ps_set3_add.Click += value_Click;
                }
            }
        }

        private Button _btn_ps_set2_add;

        internal virtual Button btn_ps_set2_add
        {
            get
            {
                return _btn_ps_set2_add;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_set2_add_Click);
                if (_btn_ps_set2_add != null)
                {
                    _btn_ps_set2_add.Click -= value_Click;
                }

                _btn_ps_set2_add = value;
                if (_btn_ps_set2_add != null)
                {
                    _btn_ps_set2_add.Click += value_Click;
                }
            }
        }

        private RadioButton _rbtn_admin_user_method;

        internal virtual RadioButton rbtn_admin_user_method
        {
            get
            {
                return _rbtn_admin_user_method;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_CheckedChanged = new EventHandler(rbtn_admin_user_method_CheckedChanged);
                EventHandler value_Click = new EventHandler(rbtn_admin_user_method_Click);
                if (_rbtn_admin_user_method != null)
                {
                    _rbtn_admin_user_method.CheckedChanged -= value_CheckedChanged;
                    _rbtn_admin_user_method.Click -= value_Click;
                }

                _rbtn_admin_user_method = value;
                if (_rbtn_admin_user_method != null)
                {
                    _rbtn_admin_user_method.CheckedChanged += value_CheckedChanged;
                    _rbtn_admin_user_method.Click += value_Click;
                }
            }
        }

        private ComboBox _cbbx_admin_user_method;

        internal virtual ComboBox cbbx_admin_user_method
        {
            get
            {
                return _cbbx_admin_user_method;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbbx_admin_user_method = value;
            }
        }

        private Panel _pnl_ps_set;

        internal virtual Panel pnl_ps_set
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

        private Button _btn_ps_last_do;

        internal virtual Button btn_ps_last_do
        {
            get
            {
                return _btn_ps_last_do;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_ps_last_do_Click);
                if (_btn_ps_last_do != null)
                {
                    _btn_ps_last_do.Click -= value_Click;
                }

                _btn_ps_last_do = value;
                if (_btn_ps_last_do != null)
                {
                    _btn_ps_last_do.Click += value_Click;
                }
            }
        }

        private TextBox _tbx_comment;

        internal virtual TextBox tbx_comment
        {
            get
            {
                return _tbx_comment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(tbx_comment_KeyPress);
                if (_tbx_comment != null)
                {
                    _tbx_comment.KeyPress -= value_KeyPress;
                }

                _tbx_comment = value;
                if (_tbx_comment != null)
                {
                    _tbx_comment.KeyPress += value_KeyPress;
                }
            }
        }

        private Label _Label12;

        internal virtual Label Label12
        {
            get
            {
                return _Label12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label12 = value;
            }
        }

        private Button _btn_del_ps_set;

        internal virtual Button btn_del_ps_set
        {
            get
            {
                return _btn_del_ps_set;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = new EventHandler(btn_del_ps_set_Click);
                if (_btn_del_ps_set != null)
                {
                    _btn_del_ps_set.Click -= value_Click;
                }

                _btn_del_ps_set = value;
                if (_btn_del_ps_set != null)
                {
                    _btn_del_ps_set.Click += value_Click;
                }
            }
        }

        private Label _Label13;

        internal virtual Label Label13
        {
            get
            {
                return _Label13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }

        private Label _lbl_ps_caution;

        internal virtual Label lbl_ps_caution
        {
            get
            {
                return _lbl_ps_caution;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ps_caution = value;
            }
        }

        private Panel _pnl_ps_caution;

        internal virtual Panel pnl_ps_caution
        {
            get
            {
                return _pnl_ps_caution;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ps_caution = value;
            }
        }

        private C1DockingTab _C1DockingTab1;

        internal virtual C1DockingTab C1DockingTab1
        {
            get
            {
                return _C1DockingTab1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                SelectedIndexChangingEventHandler value_SelectedIndexChanging = new SelectedIndexChangingEventHandler(C1DockingTab1_SelectedIndexChanging);
                if (_C1DockingTab1 != null)
                {
                    _C1DockingTab1.SelectedIndexChanging -= value_SelectedIndexChanging;
                }

                _C1DockingTab1 = value;
                if (_C1DockingTab1 != null)
                {
                    _C1DockingTab1.SelectedIndexChanging += value_SelectedIndexChanging;
                }
            }
        }

        private C1DockingTabPage _C1DockingTabPage2;

        internal virtual C1DockingTabPage C1DockingTabPage2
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

        private Panel _pnl_spec_detail_simple;

        internal virtual Panel pnl_spec_detail_simple
        {
            get
            {
                return _pnl_spec_detail_simple;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spec_detail_simple = value;
            }
        }

        private ComboBox _cbbx_specselect_edit_disp;

        internal virtual ComboBox cbbx_specselect_edit_disp
        {
            get
            {
                return _cbbx_specselect_edit_disp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = cbbx_specselect_edit_disp_SelectedIndexChanged;
                if (_cbbx_specselect_edit_disp != null)
                {
                    _cbbx_specselect_edit_disp.SelectedIndexChanged -= value_SelectedIndexChanged;
                }

                _cbbx_specselect_edit_disp = value;
                if (_cbbx_specselect_edit_disp != null)
                {
                    _cbbx_specselect_edit_disp.SelectedIndexChanged += value_SelectedIndexChanged;
                }
            }
        }

        private ComboBox _cbbx_specselect;

        internal virtual ComboBox cbbx_specselect
        {
            get
            {
                return _cbbx_specselect;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_SelectedIndexChanged = cbbx_specselect_SelectedIndexChanged;
                if (_cbbx_specselect != null)
                {
                    _cbbx_specselect.SelectedIndexChanged -= value_SelectedIndexChanged;
                }

                _cbbx_specselect = value;
                if (_cbbx_specselect != null)
                {
                    _cbbx_specselect.SelectedIndexChanged += value_SelectedIndexChanged;
                }
            }
        }

        private Label _Label23;

        internal virtual Label Label23
        {
            get
            {
                return _Label23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label23 = value;
            }
        }

        private C1FlexGrid _c1fg_spec_detail_simple;

        internal virtual C1FlexGrid c1fg_spec_detail_simple
        {
            get
            {
                return _c1fg_spec_detail_simple;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler value_MouseDoubleClick = new MouseEventHandler(c1fg_spec_detail_simple_MouseDoubleClick);
                if (_c1fg_spec_detail_simple != null)
                {
                    _c1fg_spec_detail_simple.MouseDoubleClick -= value_MouseDoubleClick;
                }

                _c1fg_spec_detail_simple = value;
                if (_c1fg_spec_detail_simple != null)
                {
                    _c1fg_spec_detail_simple.MouseDoubleClick += value_MouseDoubleClick;
                }
            }
        }

        private C1DockingTabPage _C1DockingTabPage3;

        internal virtual C1DockingTabPage C1DockingTabPage3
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

        private Panel _pnl_ekarte_account;

        internal virtual Panel pnl_ekarte_account
        {
            get
            {
                return _pnl_ekarte_account;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_ekarte_account = value;
            }
        }

        private Label _Label37;

        internal virtual Label Label37
        {
            get
            {
                return _Label37;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label37 = value;
            }
        }

        private Button _btn_dummy;

        internal virtual Button btn_dummy
        {
            get
            {
                return _btn_dummy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        private Label _lbl_DEBUG;

        internal virtual Label lbl_DEBUG
        {
            get
            {
                return _lbl_DEBUG;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_DEBUG = value;
            }
        }

        private C1DockingTabPage _C1DockingTabPage1;

        internal virtual C1DockingTabPage C1DockingTabPage1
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

        private Label _Label26;

        internal virtual Label Label26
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

        private Panel _pnl_treat_items;

        internal virtual Panel pnl_treat_items
        {
            get
            {
                return _pnl_treat_items;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_treat_items = value;
            }
        }

        private Panel _pnl_treat;

        internal virtual Panel pnl_treat
        {
            get
            {
                return _pnl_treat;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_treat = value;
            }
        }

        private Button _btn_treat_last_do;

        internal virtual Button btn_treat_last_do
        {
            get
            {
                return _btn_treat_last_do;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_treat_last_do = value;
            }
        }

        private Button _btn_treat_undo;

        internal virtual Button btn_treat_undo
        {
            get
            {
                return _btn_treat_undo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_treat_undo = value;
            }
        }

        private Label _Label14;

        internal virtual Label Label14
        {
            get
            {
                return _Label14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }

        private TextBox _tbx_treat;

        internal virtual TextBox tbx_treat
        {
            get
            {
                return _tbx_treat;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_treat = value;
            }
        }

        private Panel _pnl_spec_editing_by_btn;

        internal virtual Panel pnl_spec_editing_by_btn
        {
            get
            {
                return _pnl_spec_editing_by_btn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spec_editing_by_btn = value;
            }
        }

        private Label _lbl_spec_editing;

        internal virtual Label lbl_spec_editing
        {
            get
            {
                return _lbl_spec_editing;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_spec_editing = value;
            }
        }

        private ComboBox _cbbx_dose_count;

        internal virtual ComboBox cbbx_dose_count
        {
            get
            {
                return _cbbx_dose_count;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_TextChanged = new EventHandler(cbbx_dose_count_TextChanged);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(cbbx_dose_count_KeyPress);
                if (_cbbx_dose_count != null)
                {
                    _cbbx_dose_count.TextChanged -= value_TextChanged;
                    _cbbx_dose_count.KeyPress -= value_KeyPress;
                }

                _cbbx_dose_count = value;
                if (_cbbx_dose_count != null)
                {
                    _cbbx_dose_count.TextChanged += value_TextChanged;
                    _cbbx_dose_count.KeyPress += value_KeyPress;
                }
            }
        }

        private Panel _pnl_dose;

        internal virtual Panel pnl_dose
        {
            get
            {
                return _pnl_dose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_dose = value;
            }
        }

        private Label _Label15;

        internal virtual Label Label15
        {
            get
            {
                return _Label15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }

        private Label _Label16;

        internal virtual Label Label16
        {
            get
            {
                return _Label16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }

        private ComboBox _cbbx_dose_days;

        private ComboBox cbbx_dose_days
        {
            get
            {
                return _cbbx_dose_days;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_TextChanged = new EventHandler(cbbx_dose_days_TextChanged);
                KeyPressEventHandler value_KeyPress = new KeyPressEventHandler(cbbx_dose_days_KeyPress);
                if (_cbbx_dose_days != null)
                {
                    _cbbx_dose_days.TextChanged -= value_TextChanged;
                    _cbbx_dose_days.KeyPress -= value_KeyPress;
                }

                _cbbx_dose_days = value;
                if (_cbbx_dose_days != null)
                {
                    _cbbx_dose_days.TextChanged += value_TextChanged;
                    _cbbx_dose_days.KeyPress += value_KeyPress;
                }
            }
        }
    }
}
