/*
 * A Windows Forms dialog built around one DataRow handed to its constructor, whose controls are
 * laid out by InitializeComponent and kept in underscore-prefixed fields behind wrapper
 * properties. The constructor attaches the Load handler, runs InitializeComponent and only then
 * stores the row, so the row is there by the time the form is shown and Load fires. The btn_close
 * property wires its button's Click to btn_close_Click, which closes the form. GetWorkInsurerText
 * reads one comma-separated column of the stored row and turns the fields set to a marker value
 * into line-separated text.
 */
#pragma warning disable 1591

namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogSalesInsData : global::System.Windows.Forms.Form {
        /// <summary>
        /// Holds designer-created components that need disposing; it stays null when none were
        /// added, which is why Dispose tests it before use.
        /// </summary>
        private global::System.ComponentModel.IContainer components;
        /// <summary>
        /// Each backing field carries AccessedThroughProperty naming the property that wraps it, so
        /// the property without the leading underscore is the way in and the field is only storage.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private global::System.Windows.Forms.Panel _Panel1;
        /// <summary>
        /// The numbered Label fields, like the lbl_ ones, are plain storage: none of their property
        /// setters attach event handlers.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private global::System.Windows.Forms.Label _Label1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private global::System.Windows.Forms.Label _Label2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private global::System.Windows.Forms.Label _Label3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label36")]
        private global::System.Windows.Forms.Label _Label36;
        /// <summary>
        /// This is the one backing field in this form whose property setter does more than store
        /// the value.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_close")]
        private global::System.Windows.Forms.Button _btn_close;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_karte_no")]
        private global::System.Windows.Forms.Label _lbl_karte_no;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pet_name")]
        private global::System.Windows.Forms.Label _lbl_pet_name;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_sales_date")]
        private global::System.Windows.Forms.Label _lbl_sales_date;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private global::System.Windows.Forms.Label _Label4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        private global::System.Windows.Forms.Label _Label5;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
        private global::System.Windows.Forms.Label _Label6;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label7")]
        private global::System.Windows.Forms.Label _Label7;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pnl_anicom")]
        private global::System.Windows.Forms.Panel _pnl_anicom;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label9")]
        private global::System.Windows.Forms.Label _Label9;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private global::System.Windows.Forms.Label _Label8;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pnl_pf")]
        private global::System.Windows.Forms.Panel _pnl_pf;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label16")]
        private global::System.Windows.Forms.Label _Label16;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label17")]
        private global::System.Windows.Forms.Label _Label17;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label13")]
        private global::System.Windows.Forms.Label _Label13;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label14")]
        private global::System.Windows.Forms.Label _Label14;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label15")]
        private global::System.Windows.Forms.Label _Label15;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("pnl_ipet")]
        private global::System.Windows.Forms.Panel _pnl_ipet;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label10")]
        private global::System.Windows.Forms.Label _Label10;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
        private global::System.Windows.Forms.Label _Label11;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label12")]
        private global::System.Windows.Forms.Label _Label12;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label19")]
        private global::System.Windows.Forms.Label _Label19;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label18")]
        private global::System.Windows.Forms.Label _Label18;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cap_date3")]
        private global::System.Windows.Forms.Label _lbl_cap_date3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cap_date1")]
        private global::System.Windows.Forms.Label _lbl_cap_date1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_cap_date2")]
        private global::System.Windows.Forms.Label _lbl_cap_date2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_anicom_diag1")]
        private global::System.Windows.Forms.Label _lbl_anicom_diag1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_anicom_diag2")]
        private global::System.Windows.Forms.Label _lbl_anicom_diag2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_anicom_exempt")]
        private global::System.Windows.Forms.Label _lbl_anicom_exempt;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_anicom_date")]
        private global::System.Windows.Forms.Label _lbl_anicom_date;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ipet_diag2")]
        private global::System.Windows.Forms.Label _lbl_ipet_diag2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ipet_diag1")]
        private global::System.Windows.Forms.Label _lbl_ipet_diag1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pf_date2")]
        private global::System.Windows.Forms.Label _lbl_pf_date2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pf_diag2")]
        private global::System.Windows.Forms.Label _lbl_pf_diag2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pf_date1")]
        private global::System.Windows.Forms.Label _lbl_pf_date1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_pf_diag1")]
        private global::System.Windows.Forms.Label _lbl_pf_diag1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ins_name")]
        private global::System.Windows.Forms.Label _lbl_ins_name;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ins_plan_name")]
        private global::System.Windows.Forms.Label _lbl_ins_plan_name;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_approval_no")]
        private global::System.Windows.Forms.Label _lbl_approval_no;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date3")]
        private global::System.Windows.Forms.Label _lbl_date3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date2")]
        private global::System.Windows.Forms.Label _lbl_date2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date1")]
        private global::System.Windows.Forms.Label _lbl_date1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_ins_detail")]
        private global::System.Windows.Forms.GroupBox _gbx_ins_detail;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_ins_date")]
        private global::System.Windows.Forms.GroupBox _gbx_ins_date;
        /// <summary>
        /// Holds the row passed to the constructor. It is null while InitializeComponent runs and
        /// set right after, and GetWorkInsurerText indexes into it with no null check, so that
        /// method only works once construction has finished with a non-null row.
        /// </summary>
        private global::System.Data.DataRow sales_row;

        //Form 基本クラスの Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            // The try/finally makes base.Dispose run even if disposing the container throws, so
            // the form's own resources are still released.
            try {
                // Managed components are disposed only on an explicit Dispose (disposing true); on
                // the finalizer path they may already have been collected, so only the base class
                // call runs.
                if (disposing && components != null) {
                    components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Every wrapper property here has one shape: the getter returns the backing field and the
        /// setter stores the new control. btn_close is the one exception, because its setter also
        /// moves a Click handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Panel Panel1 {
            get {
                return _Panel1;
            }
            // MethodImplOptions.Synchronized makes the setter hold a lock on this form instance
            // while it runs, so concurrent assignments are serialized; the getters have no such
            // attribute and read the field directly.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label1 {
            get {
                return _Label1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label2 {
            get {
                return _Label2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label3 {
            get {
                return _Label3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label3 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label36 {
            get {
                return _Label36;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label36 = value;
            }
        }

            /// <summary>
            /// Reassigning this property moves the Click subscription from the old button to the
            /// new one, so btn_close_Click stays attached to whichever button the property
            /// currently holds, and only once.
            /// </summary>
            internal virtual global::System.Windows.Forms.Button btn_close {
            get {
                return _btn_close;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                // A fresh delegate is made on every call, yet removal still works: two
                // EventHandler delegates over the same target and method compare equal, so -=
                // finds the one added by an earlier assignment.
                global::System.EventHandler j0 = new global::System.EventHandler(btn_close_Click);
                // On the first assignment, made from InitializeComponent, the old button is null
                // and the unsubscribe is skipped.
                if (_btn_close != null) {
                    _btn_close.Click -= j0;
                }

                _btn_close = value;
                // Assigning null leaves the old button detached and subscribes nothing; a non-null
                // button gets one Click handler.
                if (_btn_close != null) {
                    _btn_close.Click += j0;
                }
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_karte_no {
            get {
                return _lbl_karte_no;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_karte_no = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_pet_name {
            get {
                return _lbl_pet_name;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pet_name = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_sales_date {
            get {
                return _lbl_sales_date;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_sales_date = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label4 {
            get {
                return _Label4;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label4 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label5 {
            get {
                return _Label5;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label5 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label6 {
            get {
                return _Label6;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label6 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label7 {
            get {
                return _Label7;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label7 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Panel pnl_anicom {
            get {
                return _pnl_anicom;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _pnl_anicom = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label9 {
            get {
                return _Label9;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label9 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label8 {
            get {
                return _Label8;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label8 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Panel pnl_pf {
            get {
                return _pnl_pf;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _pnl_pf = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label16 {
            get {
                return _Label16;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label16 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label17 {
            get {
                return _Label17;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label17 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label13 {
            get {
                return _Label13;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label13 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label14 {
            get {
                return _Label14;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label14 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label15 {
            get {
                return _Label15;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label15 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Panel pnl_ipet {
            get {
                return _pnl_ipet;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _pnl_ipet = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label10 {
            get {
                return _Label10;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label10 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label11 {
            get {
                return _Label11;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label11 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label12 {
            get {
                return _Label12;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label12 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label19 {
            get {
                return _Label19;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label19 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label Label18 {
            get {
                return _Label18;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label18 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_cap_date3 {
            get {
                return _lbl_cap_date3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_cap_date3 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_cap_date1 {
            get {
                return _lbl_cap_date1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_cap_date1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_cap_date2 {
            get {
                return _lbl_cap_date2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_cap_date2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_anicom_diag1 {
            get {
                return _lbl_anicom_diag1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_anicom_diag1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_anicom_diag2 {
            get {
                return _lbl_anicom_diag2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_anicom_diag2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_anicom_exempt {
            get {
                return _lbl_anicom_exempt;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_anicom_exempt = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_anicom_date {
            get {
                return _lbl_anicom_date;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_anicom_date = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_ipet_diag2 {
            get {
                return _lbl_ipet_diag2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_ipet_diag2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_ipet_diag1 {
            get {
                return _lbl_ipet_diag1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_ipet_diag1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_pf_date2 {
            get {
                return _lbl_pf_date2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pf_date2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_pf_diag2 {
            get {
                return _lbl_pf_diag2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pf_diag2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_pf_date1 {
            get {
                return _lbl_pf_date1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pf_date1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_pf_diag1 {
            get {
                return _lbl_pf_diag1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pf_diag1 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_ins_name {
            get {
                return _lbl_ins_name;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_ins_name = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_ins_plan_name {
            get {
                return _lbl_ins_plan_name;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_ins_plan_name = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_approval_no {
            get {
                return _lbl_approval_no;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_approval_no = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_date3 {
            get {
                return _lbl_date3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_date3 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_date2 {
            get {
                return _lbl_date2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_date2 = value;
            }
        }

            internal virtual global::System.Windows.Forms.Label lbl_date1 {
            get {
                return _lbl_date1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_date1 = value;
            }
        }

            /// <summary>
            /// Group boxes are wrapped exactly like the labels; their setters store the control and
            /// touch neither handlers nor child controls.
            /// </summary>
            internal virtual global::System.Windows.Forms.GroupBox gbx_ins_detail {
            get {
                return _gbx_ins_detail;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _gbx_ins_detail = value;
            }
        }

            internal virtual global::System.Windows.Forms.GroupBox gbx_ins_date {
            get {
                return _gbx_ins_date;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _gbx_ins_date = value;
            }
        }

        /// <summary>
        /// Takes the row to display. A null row is accepted here, because nothing in the
        /// constructor reads it; it fails only later, when the row is indexed.
        /// </summary>
        public DialogSalesInsData(global::System.Data.DataRow row) : base() {
            // The Load handler is attached before InitializeComponent, but Load fires only when
            // the form is first shown. By then the last statement of this constructor has already
            // stored the row in sales_row.
            Load += new global::System.EventHandler(DialogSalesInsData_Load);
            // sales_row is null from here until the final assignment, so any code reached during
            // InitializeComponent sees no row.
            sales_row = null;


            //この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();


            //InitializeComponent() 呼び出しの後に初期化を追加します。
            sales_row = row;

        }

        /// <summary>
        /// Attached by the btn_close setter. Close ends the dialog whether it was shown with Show
        /// or ShowDialog.
        /// </summary>
        private void btn_close_Click(object sender, global::System.EventArgs e) {
            Close();
        }

        /// <summary>
        /// Builds text from the comma-separated value in the g.Unchange.COL_WORK_INSURER_INF column
        /// of sales_row. Fields 0 to 6 each add a fixed label when equal to g.ZenkakiNumber._1,
        /// field 7 adds the free text from field 8, and the pieces are joined with carriage
        /// returns. A DBNull, empty or too-short value gives an empty string.
        /// </summary>
        private string GetWorkInsurerText() {
            // ret only ever grows from here: each branch below either leaves it empty or appends
            // to it.
            var ret = "";

            //労災の時
            var work_insurer = sales_row[global::g.Unchange.COL_WORK_INSURER_INF] != global::System.DBNull.Value ? System.Convert.ToString(sales_row[global::g.Unchange.COL_WORK_INSURER_INF]) : "";
            // DBNull was already mapped to an empty string, so this one test covers both a missing
            // value and an empty one; a value made only of spaces is not empty and goes on to be
            // split.
            if ((work_insurer == "")) {
                //値なしの時は、空文字
                ret = "";
            } else {
                //値ありの時は、編集

                //要素数9未満なら無視
                var wk_work_inses = work_insurer.Split(',');
                // Split keeps empty fields, so eight commas with nothing between them still give
                // nine entries and pass this test. Fewer than nine entries return an empty string,
                // because indexes 0 to 8 are read below; entries past the ninth are ignored.
                if ((wk_work_inses.Length >= 9)) {
                    //波及事故
                    if ((wk_work_inses[0] == global::g.ZenkakiNumber._1)) {
                        // ret is always empty when field 0 is checked, so this label is assigned
                        // directly, with no leading separator.
                        ret = "波及事故,";
                    }

                    //通勤災害
                    if ((wk_work_inses[1] == global::g.ZenkakiNumber._1)) {
                        // From here on, each label gets a leading carriage return only when ret
                        // already holds text, so entries sit one per line with no leading break.
                        // Each label keeps its trailing comma, so if fields 1 and 3 match and the
                        // others do not, the result is 通勤災害, then \r, then 第三者行為,.
                        ret = ret + (ret != "" ? "\r" : "") + "通勤災害,";
                    }

                    //救助活動
                    if ((wk_work_inses[2] == global::g.ZenkakiNumber._1)) {
                        // Matching is exact ordinal string equality, so a field with surrounding
                        // spaces, or any text other than g.ZenkakiNumber._1, counts as not set.
                        ret = ret + (ret != "" ? "\r" : "") + "救助活動,";
                    }

                    //第三者行為
                    if ((wk_work_inses[3] == global::g.ZenkakiNumber._1)) {
                        // The order of these blocks fixes the order of lines in the result,
                        // independent of which fields are set.
                        ret = ret + (ret != "" ? "\r" : "") + "第三者行為,";
                    }

                    //加害者不明
                    if ((wk_work_inses[4] == global::g.ZenkakiNumber._1)) {
                        ret = ret + (ret != "" ? "\r" : "") + "加害者不明,";
                    }

                    //自傷
                    if ((wk_work_inses[5] == global::g.ZenkakiNumber._1)) {
                        ret = ret + (ret != "" ? "\r" : "") + "自傷,";
                    }

                    //被害届有無
                    if ((wk_work_inses[6] == global::g.ZenkakiNumber._1)) {
                        ret = ret + (ret != "" ? "\r" : "") + "被害届有無,";
                    }

                    //念書添書
                    if ((wk_work_inses[7] == global::g.ZenkakiNumber._1)) {
                        // Field 7 adds no fixed label. When it matches, the raw text of field 8 is
                        // appended with no trailing comma, and otherwise field 8 is ignored. Any
                        // comma inside that text was already split off into entries past the
                        // ninth, so only the part before the first such comma is shown.
                        ret = ret + (ret != "" ? "\r" : "") + wk_work_inses[8];
                    }
                }
            }

            // Lines are separated by a bare carriage return, never by \r\n, so anything that
            // splits the result into lines must split on \r.
            return ret;
        }

    }

}

#pragma warning restore 1591
