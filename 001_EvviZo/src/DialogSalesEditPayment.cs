/*
 * Holds a sales DataRow handed in by the caller and runs DisplayInputItems and then SetupComboBox
 * when the form loads. Both check boxes, the card-company combo box, the after-change card label
 * and the OK and Cancel buttons get their handlers from their property setters. Each setter moves
 * the handler from the old control to the new one whenever a control is assigned. The row is
 * stored by reference in sales_row, so anything written through it lands in the caller's row.
 * Cancel returns DialogResult.Cancel to the caller and closes the form.
 */
using System;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogSalesEditPayment : Form
    {
        private System.ComponentModel.IContainer components;
        private Panel _Panel3;
        private CheckBox _cbx_change_card_corp;
        private System.Windows.Forms.Label _Label1;
        private ComboBox _cbbx_card_corp;
        private System.Windows.Forms.Label _Label2;
        private CheckBox _cbx_exchange_payment;
        private Panel _Panel2;
        private Label _lbl_card_corp_after;
        private Label _lbl_card_corp_before;
        private System.Windows.Forms.Label _Label32;
        private Label _lbl_card_after;
        private Label _lbl_card_before;
        private System.Windows.Forms.Label _Label5;
        private System.Windows.Forms.Label _Label26;
        private System.Windows.Forms.Label _Label4;
        private System.Windows.Forms.Label _Label3;
        private System.Windows.Forms.Label _Label27;
        private Label _lbl_cash_after;
        private Label _lbl_cash_before;
        private Panel _Panel1;
        private Button _btn_cancel;
        private Button _btn_ok;

        // Windowオーバーライドは、コンポーネント一覧に後処理のクリーンアップを実行します。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // base.Dispose runs in the finally block even if disposing the container throws, and a
            // container that was never created is skipped.
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        internal virtual Panel Panel3
        {
            get
            {
                return _Panel3;
            }

            // Synchronized setters lock on the form instance, so assignments to these properties
            // from different threads run one at a time. The getters take no lock, so a read can
            // overlap an assignment.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel3 = value;
            }
        }

        internal virtual CheckBox cbx_change_card_corp
        {
            get
            {
                return _cbx_change_card_corp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Removing the handler from the old check box before adding it to the new one
                // leaves cbx_change_card_corp_CheckedChanged subscribed exactly once, and setting
                // the property to null unhooks it. CheckedChanged is raised for changes made in
                // code as well as by the user, so setting Checked anywhere runs the handler.
                System.EventHandler handler = cbx_change_card_corp_CheckedChanged;
                if (_cbx_change_card_corp != null)
                    _cbx_change_card_corp.CheckedChanged -= handler;

                _cbx_change_card_corp = value;
                if (_cbx_change_card_corp != null)
                    _cbx_change_card_corp.CheckedChanged += handler;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual ComboBox cbbx_card_corp
        {
            get
            {
                return _cbbx_card_corp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Once a combo box is assigned here, any selection change made in code, including
                // one made during DisplayInputItems or SetupComboBox, also reaches
                // cbbx_card_corp_SelectedIndexChanged, not just changes the user makes.
                System.EventHandler handler = cbbx_card_corp_SelectedIndexChanged;
                if (_cbbx_card_corp != null)
                    _cbbx_card_corp.SelectedIndexChanged -= handler;

                _cbbx_card_corp = value;
                if (_cbbx_card_corp != null)
                    _cbbx_card_corp.SelectedIndexChanged += handler;
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual CheckBox cbx_exchange_payment
        {
            get
            {
                return _cbx_exchange_payment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach pattern as the other check box, so replacing
                // cbx_exchange_payment moves cbx_exchange_payment_CheckedChanged to the new
                // control rather than adding a second subscription.
                System.EventHandler handler = cbx_exchange_payment_CheckedChanged;
                if (_cbx_exchange_payment != null)
                    _cbx_exchange_payment.CheckedChanged -= handler;

                _cbx_exchange_payment = value;
                if (_cbx_exchange_payment != null)
                    _cbx_exchange_payment.CheckedChanged += handler;
            }
        }

        internal virtual Panel Panel2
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

        internal virtual Label lbl_card_corp_after
        {
            get
            {
                return _lbl_card_corp_after;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_card_corp_after = value;
            }
        }

        internal virtual Label lbl_card_corp_before
        {
            get
            {
                return _lbl_card_corp_before;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_card_corp_before = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label32
        {
            get
            {
                return _Label32;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label32 = value;
            }
        }

        internal virtual Label lbl_card_after
        {
            get
            {
                return _lbl_card_after;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Among the labels, this is the one whose setter wires a handler. A label is not
                // edited by the user, so lbl_card_after_TextChanged runs when code assigns
                // lbl_card_after.Text.
                System.EventHandler handler = lbl_card_after_TextChanged;
                if (_lbl_card_after != null)
                    _lbl_card_after.TextChanged -= handler;

                _lbl_card_after = value;
                if (_lbl_card_after != null)
                    _lbl_card_after.TextChanged += handler;
            }
        }

        internal virtual Label lbl_card_before
        {
            get
            {
                return _lbl_card_before;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_card_before = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label5
        {
            get
            {
                return _Label5;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label26
        {
            get
            {
                return _Label26;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label26 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return _Label3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label27
        {
            get
            {
                return _Label27;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label27 = value;
            }
        }

        internal virtual Label lbl_cash_after
        {
            get
            {
                return _lbl_cash_after;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_cash_after = value;
            }
        }

        internal virtual Label lbl_cash_before
        {
            get
            {
                return _lbl_cash_before;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_cash_before = value;
            }
        }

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

        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_cancel_Click stays attached to whichever button is currently assigned, and
                // null detaches it.
                System.EventHandler handler = btn_cancel_Click;
                if (_btn_cancel != null)
                    _btn_cancel.Click -= handler;

                _btn_cancel = value;
                if (_btn_cancel != null)
                    _btn_cancel.Click += handler;
            }
        }

        internal virtual Button btn_ok
        {
            get
            {
                return _btn_ok;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_ok_Click moves with the assigned OK button in the same way, so replacing
                // btn_ok through this property does not add a second click subscription.
                System.EventHandler handler = btn_ok_Click;
                if (_btn_ok != null)
                    _btn_ok.Click -= handler;

                _btn_ok = value;
                if (_btn_ok != null)
                    _btn_ok.Click += handler;
            }
        }

        /// <summary>
        /// Internal, so other code in the assembly can read or replace the row. It is null until
        /// the constructor's last statement, and the row passed in is not checked for null.
        /// </summary>
        internal DataRow sales_row;
        public DialogSalesEditPayment(DataRow row)
        {
            // Load is hooked first so DialogSalesEditPayment_Load runs before the form is first
            // displayed. sales_row is assigned only after InitializeComponent returns, so it is
            // still null during InitializeComponent but set by the time Load fires.
            Load += new System.EventHandler(DialogSalesEditPayment_Load);
            sales_row = null;
            InitializeComponent();
            sales_row = row;
        }

        // フォームロード
        private void DialogSalesEditPayment_Load(object parameterObject, System.EventArgs parameterEventArgs)
        {
            // The two calls run in this order, before the form is first displayed and after the
            // constructor has set sales_row.
            DisplayInputItems();

            SetupComboBox();
        }

        // キャンセル
        private void btn_cancel_Click(object parameterObject, System.EventArgs parameterEventArgs)
        {
            // Setting DialogResult on a form shown with ShowDialog already ends the modal loop and
            // hands Cancel back to the caller. The Close call that follows also closes the form
            // when it was opened with Show.
            this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.Close();
        }
    }
}
