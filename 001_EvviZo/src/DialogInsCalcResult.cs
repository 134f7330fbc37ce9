/*
 * Windows Forms dialog that holds the figures of an insurance calculation (a header string,
 * coverage rate, subtotals, discount, self-pay amount and limit) next to the panels and labels
 * declared here. The constructor first puts default values in every amount field and reads the tax
 * type and tax rate from ClinicSettings. It then builds the controls with InitializeComponent and
 * only afterwards overwrites the amounts with its arguments. The Load event is wired to frm_Load
 * at the start, but it fires only when the form is shown, by which time every field holds the
 * caller's values. Each control sits behind a property whose setter locks the form instance, and
 * only the btn_close setter also moves a Click handler, which closes the form.
 */
#pragma warning disable 1591

using System;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogInsCalcResult : System.Windows.Forms.Form
	{
        //Form は ComponentModel.Component を継承しています
        //Form がコンポーネントのリストをクリーンアップするのに使用している
        //'dispose' をオーバーライドしてコードを注入すると Dispose
        //メソッドが作成されます。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even when disposing the container throws, so
            // the Form's own resources are released in every case.
            try
            {
                // Managed components are released only on an explicit Dispose call (disposing
                // true), not from the finalizer path; the null check covers a form whose
                // components field was never assigned.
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

        /// <summary>
        /// Container released by Dispose above; it stays null until something assigns it.
        /// </summary>
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Backing fields for the controls. Each is reached through the property of the same name
        /// without the leading underscore, and code should go through the property so the setter's
        /// locking and, for btn_close, the event wiring apply.
        /// </summary>
        private System.Windows.Forms.Panel _Panel1;
        /// <summary>
        /// Only this control has a handler attached by its property setter; setting the field
        /// directly would skip that wiring and leave the button without its Click handler.
        /// </summary>
        private System.Windows.Forms.Button _btn_close;
        private System.Windows.Forms.Button _btn_dummy;
        private System.Windows.Forms.Label _lbl_ins_subtotal_cap;
        private System.Windows.Forms.Label _lbl_ins_subtotal;
        private System.Windows.Forms.Label _lbl_warn_discount_distribute;
        private System.Windows.Forms.Label _Label18;
        private System.Windows.Forms.Label _lbl_disclaimer;
        private System.Windows.Forms.Label _lbl_ins_discount;
        private System.Windows.Forms.Label _Label27;
        private System.Windows.Forms.Label _lbl_ins_total_cap;
        private System.Windows.Forms.Label _lbl_ins_total;
        private System.Windows.Forms.Label _lbl_cap_ins_payment;
        private System.Windows.Forms.Label _Label6;
        private System.Windows.Forms.Label _lbl_ins_payment;
        private System.Windows.Forms.Label _Label32;
        private System.Windows.Forms.Label _Label35;
        private System.Windows.Forms.Panel _Panel5;
        private System.Windows.Forms.Label _Label2;
        private System.Windows.Forms.Label _Label4;
        private System.Windows.Forms.Label _Label7;
        private System.Windows.Forms.Label _Label8;
        private System.Windows.Forms.Label _Label13;
        private System.Windows.Forms.Panel _pnl_disclaimer;
        private System.Windows.Forms.Panel _pnl_result;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private System.Windows.Forms.Label _Label1;
        private System.Windows.Forms.Label _lbl_ins_pay_max;

        /// <summary>
        /// Calculation inputs copied from the constructor arguments; the defaults given in the
        /// constructor are in place only while InitializeComponent runs.
        /// </summary>
        private string _ins_plan_code_header;
        private decimal _coverage_rate;
        private decimal _subtotal;
        /// <summary>
        /// _discount and _ins_max are int while the other amounts are decimal; C# converts an int
        /// to decimal implicitly, so mixed arithmetic with them yields decimal without any loss.
        /// </summary>
        private int _discount;
        private decimal _ins_subtotal;
        private decimal _disclaimer;
        private int _ins_max;
        /// <summary>
        /// Tax type and rate are read once per instance in the constructor, so a settings change
        /// made while this dialog is open only shows up in the next instance.
        /// </summary>
        private w.ClinicSettings.TaxType _tax_type;
        private decimal _tax_rate;

        /// <summary>
        /// Plain accessor pattern used by every control property here: the getter returns the
        /// field, and the setter stores the new control under the Synchronized lock, which
        /// serialises setter calls on this form instance.
        /// </summary>
        internal virtual System.Windows.Forms.Panel Panel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        /// <summary>
        /// Accessor that also keeps btn_close_Click attached to whichever button is currently
        /// stored.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_close
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_close;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A new delegate for the same method on the same form compares equal to the one
                // added earlier, so the -= below removes the handler attached by a previous set.
                EventHandler obj = this.btn_close_Click;
                // Detaching from the old button first means that replacing the button, or
                // assigning the same button again, leaves one handler from this setter rather than
                // two; assigning null only detaches.
                if (_btn_close != null)
                {
                    _btn_close.Click -= obj;
                }

                _btn_close = value;
                // Attaching only when non-null keeps a null assignment from throwing.
                if (_btn_close != null)
                {
                    _btn_close.Click += obj;
                }
            }
        }

        /// <summary>
        /// Unlike btn_close, this setter wires no event, so clicking this button runs no code from
        /// this form.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_dummy
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_dummy;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_subtotal_cap
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_subtotal_cap;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_subtotal_cap = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_subtotal
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_subtotal;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_subtotal = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_discount_distribute
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_warn_discount_distribute;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_warn_discount_distribute = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label18
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label18;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label18 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_disclaimer
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_disclaimer;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_disclaimer = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_discount
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_discount;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_discount = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label27
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label27;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label27 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_total_cap
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_total_cap;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_total_cap = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_total
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_total;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_total = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_cap_ins_payment
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_cap_ins_payment;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_cap_ins_payment = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label6;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_payment
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_payment;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_payment = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label32
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label32;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label32 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label35
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label35;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label35 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel Panel5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel5;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel5 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label2;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label4;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label7;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label7 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label8
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label8;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label13
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label13;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_disclaimer
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_disclaimer;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_disclaimer = value;
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_result
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pnl_result;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pnl_result = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_ins_pay_max
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ins_pay_max;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ins_pay_max = value;
            }
        }

        /// <summary>
        /// Arguments are stored as given, with no range or null checks, so a negative discount, any
        /// coverage_rate or a null header string is kept as is. Example: new
        /// DialogInsCalcResult("A", 0.7m, 10000m, 500, 7000m, 3000m, 5000) leaves _coverage_rate at
        /// 0.7m instead of the 0.5m default and _ins_max at 5000.
        /// </summary>
        public DialogInsCalcResult(string ins_plan_code_header, decimal coverage_rate, decimal subtotal, int discount, decimal ins_subtotal, decimal disclaimer, int ins_max)
        {
            // Attached before the fields get their values, which is fine because Load fires only
            // when the form is first shown, after the constructor has returned.
            Load += frm_Load;
            // These defaults are overwritten a few lines below; the 0.5m coverage rate and the
            // zero amounts only matter to code that reads the fields during InitializeComponent.
            _ins_plan_code_header = "";
            _coverage_rate = 0.5m;
            _subtotal = 0m;
            _discount = 0;
            _ins_subtotal = 0m;
            _disclaimer = 0m;
            _ins_max = 0;
            // Both values come from ClinicSettings and are not overwritten by any argument, so the
            // caller cannot pass a different tax setting to this dialog.
            _tax_type = w.ClinicSettings.GetTaxType();
            _tax_rate = w.ClinicSettings.GetTaxRate();
            //This call is required by the designer.
            InitializeComponent();
            // From here on every amount field holds the caller's value; nothing rechecks the
            // values later.
            _ins_plan_code_header = ins_plan_code_header;
            //保険料率
            _coverage_rate = coverage_rate;
            //小計 (税抜)
            _subtotal = subtotal;
            //割引額 (税込)
            _discount = discount;
            //保険請求小計 (税込)
            _ins_subtotal = ins_subtotal;
            //自己負担額 (税込)
            _disclaimer = disclaimer;
            //限度額 (単位: 円)
            _ins_max = ins_max;
        }

        /// <summary>
        /// Closes without setting DialogResult, so the caller learns nothing beyond the dialog
        /// having been closed.
        /// </summary>
        private void btn_close_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
