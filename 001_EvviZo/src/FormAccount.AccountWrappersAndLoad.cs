/*
 * Wraps the form's designer controls in properties and sets up the form's starting state in the
 * constructor. It also loads clinic settings and the fee tables when the form loads, and handles
 * leaving the form and clicks on fee category buttons. Setters for controls that have handlers
 * detach the handler from the old control and attach it to the new one, so a handler follows
 * whichever control the property holds. The constructor gives every field its starting value
 * before InitializeComponent() runs. Load then runs LoadMasterData() and wmu() in that order.
 * LoadRyokinMaster() fills _ryokinTable and _selectedRows, and RyokinButton_MouseClick later
 * filters that same table into _selectedRows by category.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormAccount : System.Windows.Forms.Form
    {
        /// <summary>
        /// Wrappers like this one only read and write the backing field and attach no handler.
        /// MethodImplOptions.Synchronized makes each setter lock on the form instance, so two
        /// setters on the same form never run at the same time.
        /// </summary>
        internal virtual System.Windows.Forms.Label AccountLabel1
        {
            get
            {
                return _lbl_multi_deposit_total;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_deposit_total = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel2
        {
            get
            {
                return _lbl_multi_deposit_remain;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_deposit_remain = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel3
        {
            get
            {
                return _Label76;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label76 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel4
        {
            get
            {
                return _Label77;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label77 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel5
        {
            get
            {
                return _Label79;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label79 = value;
            }
        }

        /// <summary>
        /// This is a plain panel wrapper with no event wiring, so replacing the panel moves
        /// nothing.
        /// </summary>
        internal virtual System.Windows.Forms.Panel AccountPanel1
        {
            get
            {
                return _pnl_multi_unpaid;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_multi_unpaid = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel6
        {
            get
            {
                return _Label81;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label81 = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox AccountCheckBox1
        {
            get
            {
                return _cbx_multi_unpaid_notpay;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is detached from the old control before the new one is stored.
                // Replacing the control therefore never leaves cbx_multi_unpaid_notpay_CheckedChanged attached twice or still attached
                // to a discarded checkbox.
                EventHandler obj = cbx_multi_unpaid_notpay_CheckedChanged;
                // On the first assignment the backing field is still null, so only the attach step
                // below runs.
                if (_cbx_multi_unpaid_notpay != null)
                {
                    _cbx_multi_unpaid_notpay.CheckedChanged -= obj;
                }

                _cbx_multi_unpaid_notpay = value;
                // Assigning null ends with no checkbox holding the handler, and the getter then
                // returns null.
                if (_cbx_multi_unpaid_notpay != null)
                {
                    _cbx_multi_unpaid_notpay.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel7
        {
            get
            {
                return _Label83;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label83 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel8
        {
            get
            {
                return _lbl_multi_unpaid_withdrawal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_unpaid_withdrawal = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel2
        {
            get
            {
                return _pnl_multi_payment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_multi_payment = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel9
        {
            get
            {
                return _lbl_multi_payment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // TextChanged moves with the label when it is reassigned. Assigning null simply
                // detaches lbl_multi_payment_TextChanged.
                EventHandler obj = lbl_multi_payment_TextChanged;
                if (_lbl_multi_payment != null)
                {
                    _lbl_multi_payment.TextChanged -= obj;
                }

                // TextChanged fires whenever Text changes to a different value, including
                // assignments made from code, so lbl_multi_payment_TextChanged runs on
                // programmatic updates as well as user-driven ones.
                _lbl_multi_payment = value;
                if (_lbl_multi_payment != null)
                {
                    _lbl_multi_payment.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel10
        {
            get
            {
                return _lbl_multi_open_paymentedit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Clicks on this label run lbl_multi_open_paymentedit_Click. The handler is
                // detached from the old label, the field is stored, then the handler is attached
                // to the new label, in the same order as the other event-carrying wrappers.
                EventHandler obj = lbl_multi_open_paymentedit_Click;
                if (_lbl_multi_open_paymentedit != null)
                {
                    _lbl_multi_open_paymentedit.Click -= obj;
                }

                _lbl_multi_open_paymentedit = value;
                if (_lbl_multi_open_paymentedit != null)
                {
                    _lbl_multi_open_paymentedit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel11
        {
            get
            {
                return _lbl_multi_cap_payment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_cap_payment = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel12
        {
            get
            {
                return _lbl_multi_payment_title;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // lbl_multi_payment_title_TextChanged runs on every change to this label's text.
                // Storing a new label moves that subscription to it.
                EventHandler obj = lbl_multi_payment_title_TextChanged;
                if (_lbl_multi_payment_title != null)
                {
                    _lbl_multi_payment_title.TextChanged -= obj;
                }

                _lbl_multi_payment_title = value;
                if (_lbl_multi_payment_title != null)
                {
                    _lbl_multi_payment_title.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel13
        {
            get
            {
                return _lbl_multi_payment_creditcardcorp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_payment_creditcardcorp = value;
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton1
        {
            get
            {
                return _btn_multi_next_prev;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_multi_next_prev_Click is the only handler this wrapper manages. Other
                // handlers added to the button elsewhere are not touched by the detach step.
                EventHandler obj = btn_multi_next_prev_Click;
                if (_btn_multi_next_prev != null)
                {
                    _btn_multi_next_prev.Click -= obj;
                }

                _btn_multi_next_prev = value;
                if (_btn_multi_next_prev != null)
                {
                    _btn_multi_next_prev.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel3
        {
            get
            {
                return _pnl_multi_spec_list;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_multi_spec_list = value;
            }
        }

        internal virtual System.Windows.Forms.VScrollBar AccountVScrollBar1
        {
            get
            {
                return _scrollbar_multi_spec;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _scrollbar_multi_spec = value;
            }
        }

        /// <summary>
        /// A radio button raises CheckedChanged both when it becomes checked and when it becomes
        /// unchecked, so rbtn_pet_multi_CheckedChanged runs on both transitions and has to read
        /// Checked to tell them apart.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton AccountRadioButton1
        {
            get
            {
                return _rbtn_pet_multi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = rbtn_pet_multi_CheckedChanged;
                if (_rbtn_pet_multi != null)
                {
                    _rbtn_pet_multi.CheckedChanged -= obj;
                }

                _rbtn_pet_multi = value;
                if (_rbtn_pet_multi != null)
                {
                    _rbtn_pet_multi.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel14
        {
            get
            {
                return _lbl_multi_payment_edit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_payment_edit = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel15
        {
            get
            {
                return _lbl_multi_payment_edit_cap;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_payment_edit_cap = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel16
        {
            get
            {
                return _lbl_open_depositedit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The open and close labels for the deposit edit each have their own click
                // handler. Each wrapper moves only its own handler.
                EventHandler obj = lbl_open_depositedit_Click;
                if (_lbl_open_depositedit != null)
                {
                    _lbl_open_depositedit.Click -= obj;
                }

                _lbl_open_depositedit = value;
                if (_lbl_open_depositedit != null)
                {
                    _lbl_open_depositedit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel17
        {
            get
            {
                return _lbl_close_depositedit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = lbl_close_depositedit_Click;
                if (_lbl_close_depositedit != null)
                {
                    _lbl_close_depositedit.Click -= obj;
                }

                _lbl_close_depositedit = value;
                if (_lbl_close_depositedit != null)
                {
                    _lbl_close_depositedit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel18
        {
            get
            {
                return _lbl_open_paymentedit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The payment edit has the same open and close pair of wrappers, wired to
                // lbl_open_paymentedit_Click and lbl_close_paymentedit_Click.
                EventHandler obj = lbl_open_paymentedit_Click;
                if (_lbl_open_paymentedit != null)
                {
                    _lbl_open_paymentedit.Click -= obj;
                }

                _lbl_open_paymentedit = value;
                if (_lbl_open_paymentedit != null)
                {
                    _lbl_open_paymentedit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel19
        {
            get
            {
                return _lbl_close_paymentedit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = lbl_close_paymentedit_Click;
                if (_lbl_close_paymentedit != null)
                {
                    _lbl_close_paymentedit.Click -= obj;
                }

                _lbl_close_paymentedit = value;
                if (_lbl_close_paymentedit != null)
                {
                    _lbl_close_paymentedit.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel20
        {
            get
            {
                return _lbl_multi_payment_info;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_payment_info = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel4
        {
            get
            {
                return _pnl_payment_spread1_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_payment_spread1_msg = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel5
        {
            get
            {
                return _pnl_multi_payment_spread1_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_multi_payment_spread1_msg = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel21
        {
            get
            {
                return _lbl_spread1_msg2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_spread1_msg2 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel22
        {
            get
            {
                return _lbl_spread1_msg1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_spread1_msg1 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel6
        {
            get
            {
                return _Panel6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel6 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel7
        {
            get
            {
                return _Panel7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel7 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel23
        {
            get
            {
                return _Label65;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label65 = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel24
        {
            get
            {
                return _Label85;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label85 = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox AccountGroupBox1
        {
            get
            {
                return _gbx_multi_spread1_anicom;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_multi_spread1_anicom = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel25
        {
            get
            {
                return _Label86;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label86 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel8
        {
            get
            {
                return _pnl_spec_editing;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spec_editing = value;
            }
        }

        /// <summary>
        /// SelectedIndexChanged also fires when SelectedIndex is set from code or when the items
        /// are replaced, not only when the user picks an entry.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox AccountComboBox1
        {
            get
            {
                return _cbbx_specselect_edit_disp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each selection change on the combo box calls cbbx_specselect_edit_disp_SelectedIndexChanged. The handler is moved when the
                // control is replaced.
                EventHandler obj = cbbx_specselect_edit_disp_SelectedIndexChanged;
                if (_cbbx_specselect_edit_disp != null)
                {
                    _cbbx_specselect_edit_disp.SelectedIndexChanged -= obj;
                }

                _cbbx_specselect_edit_disp = value;
                if (_cbbx_specselect_edit_disp != null)
                {
                    _cbbx_specselect_edit_disp.SelectedIndexChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton2
        {
            get
            {
                return _btn_copy_spec_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_copy_spec_detail_Click is attached to whichever button this property holds
                // at the time of the click.
                EventHandler obj = btn_copy_spec_detail_Click;
                if (_btn_copy_spec_detail != null)
                {
                    _btn_copy_spec_detail.Click -= obj;
                }

                _btn_copy_spec_detail = value;
                if (_btn_copy_spec_detail != null)
                {
                    _btn_copy_spec_detail.Click += obj;
                }
            }
        }

        /// <summary>
        /// Enter fires when focus arrives in the text box and Leave fires when focus goes.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox AccountTextBox1
        {
            get
            {
                return _tbx_diagnosis1_anicom_ipet_disp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This text box carries two handlers, Leave to tbx_diagnosis1_anicom_ipet_disp_Leave and Enter to tbx_diagnosis1_anicom_ipet_disp_Enter. Both are
                // detached together and reattached together, so they stay paired.
                EventHandler obj = tbx_diagnosis1_anicom_ipet_disp_Leave;
                EventHandler obj2 = tbx_diagnosis1_anicom_ipet_disp_Enter;
                if (_tbx_diagnosis1_anicom_ipet_disp != null)
                {
                    _tbx_diagnosis1_anicom_ipet_disp.Leave -= obj;
                    _tbx_diagnosis1_anicom_ipet_disp.Enter -= obj2;
                }

                _tbx_diagnosis1_anicom_ipet_disp = value;
                if (_tbx_diagnosis1_anicom_ipet_disp != null)
                {
                    _tbx_diagnosis1_anicom_ipet_disp.Leave += obj;
                    _tbx_diagnosis1_anicom_ipet_disp.Enter += obj2;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox AccountTextBox2
        {
            get
            {
                return _tbx_diagnosis2_anicom_ipet_disp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This follows the same paired Leave and Enter pattern, with tbx_diagnosis2_anicom_ipet_disp_Leave and tbx_diagnosis2_anicom_ipet_disp_Enter.
                EventHandler obj = tbx_diagnosis2_anicom_ipet_disp_Leave;
                EventHandler obj2 = tbx_diagnosis2_anicom_ipet_disp_Enter;
                if (_tbx_diagnosis2_anicom_ipet_disp != null)
                {
                    _tbx_diagnosis2_anicom_ipet_disp.Leave -= obj;
                    _tbx_diagnosis2_anicom_ipet_disp.Enter -= obj2;
                }

                _tbx_diagnosis2_anicom_ipet_disp = value;
                if (_tbx_diagnosis2_anicom_ipet_disp != null)
                {
                    _tbx_diagnosis2_anicom_ipet_disp.Leave += obj;
                    _tbx_diagnosis2_anicom_ipet_disp.Enter += obj2;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel26
        {
            get
            {
                return _lbl_multi_selfreg_print_info;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_multi_selfreg_print_info = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel27
        {
            get
            {
                return _lbl_selfreg_print_info;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_selfreg_print_info = value;
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton3
        {
            get
            {
                return _btn_print_specsheet_setting_only;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each of the three settings-only print buttons has its own handler. The wrappers
                // follow the same detach, store, attach order.
                EventHandler obj = btn_print_specsheet_setting_only_Click;
                if (_btn_print_specsheet_setting_only != null)
                {
                    _btn_print_specsheet_setting_only.Click -= obj;
                }

                _btn_print_specsheet_setting_only = value;
                if (_btn_print_specsheet_setting_only != null)
                {
                    _btn_print_specsheet_setting_only.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton4
        {
            get
            {
                return _btn_multi_print_specsheet_setting_only;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btn_multi_print_specsheet_setting_only_Click;
                if (_btn_multi_print_specsheet_setting_only != null)
                {
                    _btn_multi_print_specsheet_setting_only.Click -= obj;
                }

                _btn_multi_print_specsheet_setting_only = value;
                if (_btn_multi_print_specsheet_setting_only != null)
                {
                    _btn_multi_print_specsheet_setting_only.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton5
        {
            get
            {
                return _btn_print_receipt_withdrawal_setting_only;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btn_print_receipt_withdrawal_setting_only_Click;
                if (_btn_print_receipt_withdrawal_setting_only != null)
                {
                    _btn_print_receipt_withdrawal_setting_only.Click -= obj;
                }

                _btn_print_receipt_withdrawal_setting_only = value;
                if (_btn_print_receipt_withdrawal_setting_only != null)
                {
                    _btn_print_receipt_withdrawal_setting_only.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox AccountPictureBox1
        {
            get
            {
                return _pbx_ins_payment_detail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This handler is a MouseEventHandler rather than an EventHandler, so
                // pbx_ins_payment_detail_MouseClick receives the click position and mouse button
                // in MouseEventArgs.
                MouseEventHandler obj = pbx_ins_payment_detail_MouseClick;
                if (_pbx_ins_payment_detail != null)
                {
                    _pbx_ins_payment_detail.MouseClick -= obj;
                }

                _pbx_ins_payment_detail = value;
                if (_pbx_ins_payment_detail != null)
                {
                    _pbx_ins_payment_detail.MouseClick += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel28
        {
            get
            {
                return _lbl_disclaimer_specsheet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_disclaimer_specsheet = value;
            }
        }

        /// <summary>
        /// The static constructor runs once per application domain, before the first FormAccount is
        /// created or any static member is used. It sets krs to 1 and fills six static strings from
        /// g.kk.
        /// </summary>
        static FormAccount()
        {
            krs = 1;
            krt = (string)global::g.kk.zkq();
            kru = (string)global::g.kk.zkr();
            krv = (string)global::g.kk.zks();
            krw = (string)global::g.kk.zkt();
            krx = (string)global::g.kk.ashk();
            ksf = (string)global::g.kk.zku();
        }

        /// <summary>
        /// Like the three print-setting form properties below, this reads and writes through
        /// Accessors rather than through a field in this class, and its setter is synchronized on
        /// the instance.
        /// </summary>
        private FormCalendar frm_calendar
        {
            get
            {
                // The calendar form reference is stored through Accessors, not in a field declared in this
                // file.
                return FormAccount.Accessors.GetFormCalendar((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Accessors.SetFormCalendar((object)this, value);
            }
        }

        public virtual FormPrintSettingSpecSheet frm_printsetting_specsheet
        {
            get
            {
                return FormAccount.Accessors.GetFormPrintSettingSpecSheet((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The getter reads through GetFormPrintSettingSpecSheet and the setter writes through
                // SetFormPrintSettingSpecSheet.
                FormAccount.Accessors.SetFormPrintSettingSpecSheet((object)this, value);
            }
        }

        public virtual FormPrintSettingReceipt frm_printsetting_receipt
        {
            get
            {
                return FormAccount.Accessors.GetFormPrintSettingReceipt((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Accessors.SetFormPrintSettingReceipt((object)this, value);
            }
        }

        public virtual FormPrintSettingBill frm_printsetting_bill
        {
            get
            {
                return FormAccount.Accessors.GetFormPrintSettingBill((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Accessors.SetFormPrintSettingBill((object)this, value);
            }
        }

        /// <summary>
        /// Activated, Load and Shown are subscribed before any other work, so the Load handler's
        /// LoadMasterData() and wmu() run later, when the form is first shown, not inside this
        /// constructor.
        /// </summary>
        public FormAccount()
        {
            Activated += FormAccount_Activated;
            Load += FormAccount_Load;
            Shown += FormAccount_Shown;

            // Sizes are scaled by MDIParentStart.APPSIZE and rounded with Math.Round's default
            // round-half-to-even. For example, with APPSIZE 1.25, 250 × 1.25 = 312.5 rounds to
            // 312, and 350 × 1.25 = 437.5 rounds to 438. The checked cast throws OverflowException
            // if a product falls outside the int range.
            kry = checked((int)Math.Round((double)(250f * MDIParentStart.APPSIZE)));
            krz = checked((int)Math.Round((double)(350f * MDIParentStart.APPSIZE)));
            // ksa and ksc hold the same colour (255, 230, 255), and ksb is set to the same value
            // (238, 255, 238) that ksd receives at the end of the constructor.
            ksa = Color.FromArgb(255, 230, 255);
            ksb = Color.FromArgb(238, 255, 238);
            ksc = Color.FromArgb(255, 230, 255);
            kse = Color.FromArgb(240, 240, 255);
            ksg = Color.FromArgb(0, 96, 0);

            // The four secondary forms start with no instance. Their property setters run here, so
            // the backing storage behind Accessors is set explicitly.
            frm_calendar = null;
            frm_printsetting_specsheet = null;
            frm_printsetting_receipt = null;
            frm_printsetting_bill = null;

            // Both fee tables are created empty here. LoadRyokinMaster() and
            // LoadRyokinCategoryMaster() clear and fill these same instances, so the tables have
            // to exist before Load fires.
            _ryokinTable = new DataTable();
            _ryokinCategoryTable = new DataTable();
            // _detailSubtotal is a decimal, while _discountAmount and _discountRate start as
            // integer zeros.
            _detailSubtotal = 0m;
            _discountAmount = 0;
            _discountRate = 0;
            ksq = 0;
            ksr = 0;
            kss = 0;
            kst = 0;
            ksu = 0;
            ksv = 0;
            _depositApplied = 0;
            ksx = 0;
            ksy = 0m;
            ksz = 0;
            _billAmount = 0;
            _cashPayment = 0;
            _cardPayment = 0;
            ktd = 0;
            kte = 0;
            ktf = false;
            // _coverageRate starts at 0.5 as a decimal, not at zero like the neighbouring counters.
            _coverageRate = 0.5m;
            kth = 0;
            kti = 0;
            ktj = 0;
            ktk = 0;
            _isDiscountRate = false;

            // This uses the same scaling rule as kry. ktx is the only negative base, so with
            // APPSIZE 1.5 it becomes -615, and with APPSIZE 1.25 -512.5 rounds to even, giving
            // -512.
            kts = checked((int)Math.Round((double)(10f * MDIParentStart.APPSIZE)));
            ktt = checked((int)Math.Round((double)(195f * MDIParentStart.APPSIZE)));
            ktu = checked((int)Math.Round((double)(80f * MDIParentStart.APPSIZE)));
            ktv = checked((int)Math.Round((double)(120f * MDIParentStart.APPSIZE)));
            ktw = checked((int)Math.Round((double)(100f * MDIParentStart.APPSIZE)));
            ktx = checked((int)Math.Round((double)(-410f * MDIParentStart.APPSIZE)));
            kty = checked((int)Math.Round((double)(50f * MDIParentStart.APPSIZE)));
            ktz = true;

            kua = new DataTable();
            // The pet and customer records start as new, empty objects rather than null, so code
            // reading their members before any data loads does not hit a null reference.
            kub = new global::w.PetRecord();
            kuc = new global::w.CustomerRecord();
            kud = new List<global::w.PetRecord>();
            kue = new global::w.PetRecord();
            // default(...) yields null if DataSet_SpecIns is a reference type, or a zero-filled
            // value if it is a struct.
            _specIns = default(global::w.ac.DataSet_SpecIns);
            kuh = "";
            _accountDataList = new List<FormAccount.AccountDataSet>();
            // kuj and kum start at 1. kum equal to 1 is the value that makes ReturnToSpecList run
            // its ConfirmLeave() check.
            kuj = 1;
            kuk = new Hashtable();
            _isMulti = false;
            kum = 1;
            kun = new DataTable();
            kuo = new List<global::w.ac.DataSet_SpecDetailCopyPaste>();
            spec_detail_copy_itemlist = new List<object[]>();
            kup = false;
            kuq = false;
            kur = "";
            kuu = 0;
            // _categoryIndex is -1 until a category button is clicked. RyokinButton_MouseClick then
            // overwrites it with the button's category id.
            _categoryIndex = -1;
            kuz = "";
            kva = "";
            kvb = "";
            kvc = false;
            kvd = false;

            // The values from here through kvt are fixed and are not scaled by APPSIZE, unlike the
            // pixel sizes above and below.
            kvg = 400d;
            kvh = 8900d;
            kvi = 1500d;
            kvj = 240d;
            kvk = 240d;
            kvl = 8f;
            kvm = 5500d;
            kvn = 3250d;
            kvo = 16;
            kvp = 50;
            kvq = 48;
            kvr = 4300d;
            kvs = 850d;
            kvt = 1;

            kvv = new global::w.SpecSheetSetting();
            kvw = false;
            kvx = false;
            kvy = 0m;
            kvz = 0m;
            kwa = "";
            kwb = "";
            _textBeforeEdit = "";
            kwd = false;
            kwe = new List<object[]>();
            kwf = false;
            _specTimeStamps = new Dictionary<int, string>();
            kwh = false;
            kwi = "";
            kwj = false;
            kwk = false;
            kwl = "";
            kwm = null;
            _specSheets = new List<global::w.SpecSheetData>();

            // These three sizes follow the same APPSIZE scaling and rounding as the earlier
            // groups.
            kwo = checked((int)Math.Round((double)(10f * MDIParentStart.APPSIZE)));
            kwp = checked((int)Math.Round((double)(104f * MDIParentStart.APPSIZE)));
            kwq = checked((int)Math.Round((double)(100f * MDIParentStart.APPSIZE)));

            kwr = null;
            kws = null;
            kwt = 0m;
            kwu = 0m;
            kwv = 0m;
            kww = 0m;
            kwx = 0m;
            kwy = 0m;
            kwz = 0m;
            kxa = 0m;
            kxb = 0m;
            kxc = 0m;
            kxd = 0m;
            kxe = 0m;
            kxf = 0m;
            _multiAccountDateBeforeEdit = "";
            kxh = 0m;
            kxi = 0m;
            kxj = "";
            kxk = 0m;
            kxl = null;
            kxm = false;
            // A new System.Windows.Forms.Timer starts disabled, so _timerTooltip does not tick
            // until something enables or starts it.
            _timerTooltip = new System.Windows.Forms.Timer();
            kxo = null;
            kxp = null;
            kxq = (string)global::g.kk.zkn();
            kxr = 1;
            kxs = true;
            kxt = 0;
            kxu = (string)global::g.kk.ashj();
            kxv = (string)global::g.kk.zko();
            kxw = (string)global::g.kk.zkp();
            _tickTimer = null;
            kxy = false;
            kxz = new List<string[]>();
            kya = 220;
            // string.Concat adds no separator, so the path in kyb is exactly
            // Application.StartupPath followed by the text returned from g.kk.alqz().
            kyb = string.Concat(Application.StartupPath, (string)global::g.kk.alqz());
            _debugLog = null;

            // InitializeComponent() runs after every field above has been given its starting value.
            InitializeComponent();
            // ksd is assigned only after InitializeComponent() returns. Anything InitializeComponent() reads from ksd still has
            // the default Color.
            ksd = Color.FromArgb(238, 255, 238);
        }

        // マスタ・設定の読み込み
        private void LoadMasterData()
        {
            // Clinic data is loaded from the database first. The fee master and fee category
            // master are then filled before woa(). LoadInsInfo() and LoadInsPlan() run twice in
            // this sequence, once before O(), c(), L() and wmv(), and again after wmv(), before
            // W() and xkv().
            global::w.ClinicSettings.LoadClinicDataFromDB();
            global::w.ClinicSettings.rsz();
            global::w.ClinicSettings.rta();
            global::w.ClinicSettings.J();
            LoadRyokinMaster();
            LoadRyokinCategoryMaster();
            woa();
            global::w.ClinicSettings.LoadSpecAccntSettingFromDB();
            global::w.ClinicSettings.LoadCreditCardFromDB();
            global::w.ClinicSettings.LoadSpecCoFromDB();
            global::w.ClinicSettings.LoadProvisoFromDB();
            global::w.ClinicSettings.LoadInsInfo();
            global::w.ClinicSettings.LoadInsPlan();
            global::w.ClinicSettings.O();
            global::w.EtcFunction.c();
            global::w.ClinicSettings.L();
            wmv();
            global::w.ClinicSettings.LoadInsInfo();
            global::w.ClinicSettings.LoadInsPlan();
            global::w.ClinicSettings.W();
            global::w.ClinicSettings.xkv();
        }

        /// <summary>
        /// LoadMasterData() completes before wmu() is called, so wmu() runs with _ryokinTable,
        /// _ryokinCategoryTable and the clinic settings already loaded.
        /// </summary>
        private void FormAccount_Load(object sender, EventArgs e)
        {
            LoadMasterData();
            wmu();
        }

        /// <summary>
        /// The sender is cast directly, so attaching this handler to anything other than a TextBox
        /// throws InvalidCastException when the event fires.
        /// </summary>
        private void TextBox_SelectAll(object sender, EventArgs e)
        {
            ((System.Windows.Forms.TextBox)sender).SelectAll();
        }

        private void ReturnToHome(object sender, EventArgs e)
        {
            // w.EtcFunction.BeforeModeChange() always runs. w.EtcFunction.CloseSubDisplays() follows only when w.EtcFunction.IsSubDisplayConnected() reports true.
            global::w.EtcFunction.BeforeModeChange();
            if (global::w.EtcFunction.IsSubDisplayConnected())
            {
                global::w.EtcFunction.CloseSubDisplays();
            }

            // kup is reset to false on the way home. ReturnToSpecList leaves kup as it is.
            kup = false;
            // The mode is switched to home before RaiseFormHiding runs, so subscribers to
            // FormHiding already see MODE_HOME.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
            RaiseFormHiding(sender, e);
        }

        private void ReturnToSpecList(object sender, EventArgs e)
        {
            // When kum is 1, leaving for the record list depends on ConfirmLeave(). If it returns true,
            // wE() runs first. If it returns false, the method returns and the mode and hiding
            // event are left unchanged.
            if (kum == 1)
            {
                if (ConfirmLeave())
                {
                    wE();
                }
                else
                {
                    return;
                }
            }

            // On this path BeforeModeChange() runs after the confirmation step. Unlike
            // ReturnToHome, sub displays are not checked or closed here.
            global::w.EtcFunction.BeforeModeChange();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SPECLIST;
            RaiseFormHiding(sender, e);
        }

        /// <summary>
        /// Subscribing and unsubscribing both go through Accessors, and each accessor is
        /// synchronized on the form instance.
        /// </summary>
        public event FormAccount.FormHidingEventHandler FormHiding
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                FormAccount.Accessors.AddFormHiding((object)this, value);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                FormAccount.Accessors.RemoveFormHiding((object)this, value);
            }
        }

        private void RaiseFormHiding(object sender, EventArgs e)
        {
            // ClosePopups() runs before any subscriber is notified. It also runs when no subscriber
            // exists.
            ClosePopups();
            // The delegate is copied to a local before the null check, so a subscriber removed
            // between the check and the call cannot turn the invoke into a null call.
            FormAccount.FormHidingEventHandler handler = FormHidingEvent;
            if (handler != null)
            {
                handler.Invoke(sender, e);
            }
        }

        /// <summary>
        /// Only the chart number is passed on. Nothing on the form is redrawn inside this method.
        /// </summary>
        public void RefreshSpecData(string karte_no)
        {
            // The chart number is handed to Accessors.SetPetId. An empty string is passed through unchanged.
            FormAccount.Accessors.SetPetId((object)this, karte_no);
        }

        // 料金マスタの読み込み
        private void LoadRyokinMaster()
        {
            // The table is cleared before filling, so reloading does not duplicate rows. If the
            // query throws, the exception is swallowed and _ryokinTable stays empty.
            _ryokinTable.Clear();
            // With a connection string, SqlDataAdapter.Fill creates, opens and closes its own
            // connection, so no connection outlives this block.
            try
            {
                // The query text is the prefix from g.kk.ypv() followed by the table name, run on
                // the connection in w.ac.ConnectionString2.
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)global::g.kk.ypv(), global::w.ac.MST_RYOKIN), global::w.ac.ConnectionString2);
                // Fill appends rows to the table's current contents, which is why the Clear()
                // above comes first.
                adapter.Fill(_ryokinTable);
            }
            catch (Exception)
            {
            }

            // The default selection always runs, even after a failed fill. In that case _selectedRows
            // becomes an empty array rather than null.
            _selectedRows = _ryokinTable.Select((string)global::g.kk.zkm());
        }

        // 料金カテゴリマスタの読み込み
        private void LoadRyokinCategoryMaster()
        {
            // This is cleared before filling for the same reason as the fee table. A failed query
            // leaves _ryokinCategoryTable empty without any error reaching the user.
            _ryokinCategoryTable.Clear();
            try
            {
                // This uses the same query prefix from g.kk.ypv() and the same connection string
                // as the fee master. Only the table name differs.
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)global::g.kk.ypv(), global::w.ac.MST_RYOKIN_CATEGORY), global::w.ac.ConnectionString2);
                adapter.Fill(_ryokinCategoryTable);
            }
            catch (Exception)
            {
            }
        }

        private DropDownItems frm_item
        {
            get
            {
                // The drop-down reference is read through GetDropDownItems and written through SetDropDownItems. It holds
                // only the most recently created DropDownItems.
                return FormAccount.Accessors.GetDropDownItems((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Accessors.SetDropDownItems((object)this, value);
            }
        }

        private void RyokinButton_MouseClick(object sender, MouseEventArgs e)
        {
            // The sender must be a Button whose Tag is set. A null Tag throws
            // NullReferenceException, and Conversions.ToInteger throws InvalidCastException when
            // the Tag text is not numeric. A Tag of "3" gives category 3.
            System.Windows.Forms.Button button = (System.Windows.Forms.Button)sender;
            int categoryId = Conversions.ToInteger(button.Tag.ToString());
            // The category is recorded before the branch, so both the drop-down path and the
            // filter path leave _categoryIndex pointing at the last category clicked.
            _categoryIndex = categoryId;

            // A click in the rightmost 25 pixels opens the drop-down, and a click anywhere else
            // filters the list. For a button 120 wide, X = 95 opens the drop-down and X = 94
            // filters.
            if (e.X >= checked(button.Width - 25))
            {
                // PointToScreen turns the client point (-1, Height - 2) into screen coordinates,
                // which places the drop-down at the button's left edge, two pixels above its
                // bottom.
                Point location = button.PointToScreen(new Point(-1, checked(button.Height - 2)));
                // Each item from SetCategory must have at least two elements, an id at index 0 and
                // a name at index 1. A shorter array throws IndexOutOfRangeException. ids and
                // names stay parallel, so position n in both arrays describes the same item.
                List<string[]> items = this.SetCategory(categoryId);
                List<string> ids = new List<string>();
                List<string> names = new List<string>();
                foreach (string[] item in items)
                {
                    ids.Add(item[0]);
                    names.Add(item[1]);
                }

                // The screen location, the button's width and the parallel id and name arrays are
                // passed to DropDownItems, and the new instance is shown straight away.
                frm_item = new DropDownItems(location, button.Width, ids.ToArray(), names.ToArray());
                frm_item.Show();
            }
            else
            {
                // The category id is appended to the filter prefix to build the DataTable.Select
                // expression. For example, category 3 produces the prefix followed by "3". The
                // resulting rows replace _selectedRows before they are passed on.
                _selectedRows = _ryokinTable.Select(string.Concat((string)global::g.kk.zef(), Conversions.ToString(categoryId)));
                this.ShowRyokinList(_selectedRows);
            }
        }

        /// <summary>
        /// Attaching this empty handler gives an event a subscriber that does nothing when it
        /// fires.
        /// </summary>
        private void IgnoreEvent(object sender, EventArgs e)
        {
        }
    }
}
