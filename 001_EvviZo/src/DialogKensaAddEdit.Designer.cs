using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;

namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogKensaAddEdit : System.Windows.Forms.Form {
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            DialogKensaAddEdit.DisposeHelper.DisposeForm(this, disposing);
            base.Dispose(disposing);
        }

        private System.ComponentModel.IContainer components;

        internal virtual System.Windows.Forms.Label Label4 {
            get {
                Label d = _Label4;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label4 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;

        internal virtual System.Windows.Forms.Label Label9 {
            get {
                Label d = _Label9;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label9 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label9")]
        private System.Windows.Forms.Label _Label9;

        internal virtual System.Windows.Forms.Button btn_add {
            get {
                Button d = _btn_add;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(__n5feceb66ffc86f38d952786c);
                Button f = _btn_add;
                if (f != null) {
                    f.Click -= d;
                }
                _btn_add = value;
                Button k = _btn_add;
                if (k != null) {
                    k.Click += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_add")]
        private System.Windows.Forms.Button _btn_add;

        internal virtual System.Windows.Forms.Button btn_cancel {
            get {
                Button d = _btn_cancel;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(btn_cancel_Click);
                Button f = _btn_cancel;
                if (f != null) {
                    f.Click -= d;
                }
                _btn_cancel = value;
                Button k = _btn_cancel;
                if (k != null) {
                    k.Click += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        internal virtual System.Windows.Forms.Label lbl_kensa_date {
            get {
                Label d = _lbl_kensa_date;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lbl_kensa_date = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_kensa_date")]
        private System.Windows.Forms.Label _lbl_kensa_date;

        internal virtual System.Windows.Forms.Label Label2 {
            get {
                Label d = _Label2;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label2 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;

        internal virtual System.Windows.Forms.Label Label3 {
            get {
                Label d = _Label3;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label3 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;

        internal virtual System.Windows.Forms.Label lbl_kensa_age {
            get {
                Label d = _lbl_kensa_age;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lbl_kensa_age = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_kensa_age")]
        private System.Windows.Forms.Label _lbl_kensa_age;

        internal virtual System.Windows.Forms.Label Label1 {
            get {
                Label d = _Label1;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label1 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        internal virtual System.Windows.Forms.Label lbl_eval_title {
            get {
                Label d = _lbl_eval_title;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lbl_eval_title = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_eval_title")]
        private System.Windows.Forms.Label _lbl_eval_title;

        internal virtual System.Windows.Forms.TextBox tbx_eval {
            get {
                TextBox d = _tbx_eval;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_eval = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_eval")]
        private System.Windows.Forms.TextBox _tbx_eval;

        internal virtual System.Windows.Forms.Label lbl_finding_title {
            get {
                Label d = _lbl_finding_title;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lbl_finding_title = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_finding_title")]
        private System.Windows.Forms.Label _lbl_finding_title;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_findings {
            get {
                TextBox d = _tbx_kensa_findings;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_findings = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_findings")]
        private System.Windows.Forms.TextBox _tbx_kensa_findings;

        internal virtual System.Windows.Forms.TextBox tbx_comment {
            get {
                TextBox d = _tbx_comment;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_comment = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_comment")]
        private System.Windows.Forms.TextBox _tbx_comment;

        internal virtual System.Windows.Forms.Label Label8 {
            get {
                Label d = _Label8;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label8 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private System.Windows.Forms.Label _Label8;

        internal virtual System.Windows.Forms.Label Label10 {
            get {
                Label d = _Label10;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label10 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label10")]
        private System.Windows.Forms.Label _Label10;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp1 {
            get {
                TextBox d = _tbx_kensa_sp1;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp1 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp1")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp1;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp2 {
            get {
                TextBox d = _tbx_kensa_sp2;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp2 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp2")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp2;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp3 {
            get {
                TextBox d = _tbx_kensa_sp3;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp3 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp3")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp3;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp4 {
            get {
                TextBox d = _tbx_kensa_sp4;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp4 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp4")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp4;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp5 {
            get {
                TextBox d = _tbx_kensa_sp5;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp5 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp5")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp5;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp6 {
            get {
                TextBox d = _tbx_kensa_sp6;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp6 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp6")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp6;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp7 {
            get {
                TextBox d = _tbx_kensa_sp7;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp7 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp7")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp7;

        internal virtual System.Windows.Forms.TextBox tbx_kensa_sp8 {
            get {
                TextBox d = _tbx_kensa_sp8;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _tbx_kensa_sp8 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_kensa_sp8")]
        private System.Windows.Forms.TextBox _tbx_kensa_sp8;

        internal virtual System.Windows.Forms.ComboBox cbbx_format {
            get {
                ComboBox d = _cbbx_format;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(Wg);
                ComboBox f = _cbbx_format;
                if (f != null) {
                    f.SelectedIndexChanged -= d;
                }
                _cbbx_format = value;
                ComboBox k = _cbbx_format;
                if (k != null) {
                    k.SelectedIndexChanged += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_format")]
        private System.Windows.Forms.ComboBox _cbbx_format;

        internal virtual System.Windows.Forms.Label Label11 {
            get {
                Label d = _Label11;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Label11 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
        private System.Windows.Forms.Label _Label11;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid_kn_input {
            get {
                C1FlexGrid d = _C1FlexGrid_kn_input;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(W8);
                C1.Win.C1FlexGrid.RowColEventHandler f = new C1.Win.C1FlexGrid.RowColEventHandler(v);
                EventHandler k = new EventHandler(We);
                C1.Win.C1FlexGrid.KeyEditEventHandler m = new C1.Win.C1FlexGrid.KeyEditEventHandler(w);
                MouseEventHandler n = new MouseEventHandler(E);
                C1FlexGrid o = _C1FlexGrid_kn_input;
                if (o != null) {
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).SelChange -= d;
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).LeaveEdit -= f;
                    ((Control)(o)).Leave -= k;
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).KeyDownEdit -= m;
                    ((Control)(o)).MouseDown -= n;
                }

                _C1FlexGrid_kn_input = value;
                o = _C1FlexGrid_kn_input;
                if (o != null) {
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).SelChange += d;
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).LeaveEdit += f;
                    ((Control)(o)).Leave += k;
                    ((C1.Win.C1FlexGrid.C1FlexGridBase)(o)).KeyDownEdit += m;
                    ((Control)(o)).MouseDown += n;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("C1FlexGrid_kn_input")]
        private C1.Win.C1FlexGrid.C1FlexGrid _C1FlexGrid_kn_input;

        internal virtual C1.Win.C1Input.C1TextBox C1TextBox_kensa_time {
            get {
                C1TextBox d = _C1TextBox_kensa_time;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(Wh);
                EventHandler f = new EventHandler(WW);
                KeyPressEventHandler k = new KeyPressEventHandler(i);
                C1TextBox m = _C1TextBox_kensa_time;
                if (m != null) {
                    ((Control)(m)).Leave -= d;
                    ((Control)(m)).Enter -= f;
                    ((Control)(m)).KeyPress -= k;
                }

                _C1TextBox_kensa_time = value;
                m = _C1TextBox_kensa_time;
                if (m != null) {
                    ((Control)(m)).Leave += d;
                    ((Control)(m)).Enter += f;
                    ((Control)(m)).KeyPress += k;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("C1TextBox_kensa_time")]
        private C1.Win.C1Input.C1TextBox _C1TextBox_kensa_time;

        internal virtual System.Windows.Forms.ComboBox cbbx_eval {
            get {
                ComboBox d = _cbbx_eval;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                KeyPressEventHandler d = new KeyPressEventHandler(cbbx_eval_KeyPress);
                EventHandler f = new EventHandler(W7);
                ComboBox k = _cbbx_eval;
                if (k != null) {
                    k.KeyPress -= d;
                    k.SelectedIndexChanged -= f;
                }

                _cbbx_eval = value;
                k = _cbbx_eval;
                if (k != null) {
                    k.KeyPress += d;
                    k.SelectedIndexChanged += f;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_eval")]
        private System.Windows.Forms.ComboBox _cbbx_eval;

        internal virtual System.Windows.Forms.GroupBox gbx_typical {
            get {
                GroupBox d = _gbx_typical;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _gbx_typical = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("gbx_typical")]
        private System.Windows.Forms.GroupBox _gbx_typical;

        internal virtual System.Windows.Forms.ComboBox cbbx_typical_category {
            get {
                ComboBox d = _cbbx_typical_category;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                KeyPressEventHandler d = new KeyPressEventHandler(l);
                ComboBox f = _cbbx_typical_category;
                if (f != null) {
                    f.KeyPress -= d;
                }

                _cbbx_typical_category = value;
                f = _cbbx_typical_category;
                if (f != null) {
                    f.KeyPress += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_typical_category")]
        private System.Windows.Forms.ComboBox _cbbx_typical_category;

        internal virtual System.Windows.Forms.RadioButton rbtn_user {
            get {
                RadioButton d = _rbtn_user;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(WQ);
                RadioButton f = _rbtn_user;
                if (f != null) {
                    f.CheckedChanged -= d;
                }

                _rbtn_user = value;
                f = _rbtn_user;
                if (f != null) {
                    f.CheckedChanged += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_user")]
        private System.Windows.Forms.RadioButton _rbtn_user;

        internal virtual System.Windows.Forms.RadioButton rbtn_cat {
            get {
                RadioButton d = _rbtn_cat;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(Wb);
                RadioButton f = _rbtn_cat;
                if (f != null) {
                    f.CheckedChanged -= d;
                }

                _rbtn_cat = value;
                f = _rbtn_cat;
                if (f != null) {
                    f.CheckedChanged += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_cat")]
        private System.Windows.Forms.RadioButton _rbtn_cat;

        internal virtual System.Windows.Forms.RadioButton rbtn_dog {
            get {
                RadioButton d = _rbtn_dog;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(WF);
                RadioButton f = _rbtn_dog;
                if (f != null) {
                    f.CheckedChanged -= d;
                }

                _rbtn_dog = value;
                f = _rbtn_dog;
                if (f != null) {
                    f.CheckedChanged += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_dog")]
        private System.Windows.Forms.RadioButton _rbtn_dog;

        internal virtual System.Windows.Forms.Button btn_edit {
            get {
                Button d = _btn_edit;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(esp);
                Button f = _btn_edit;
                if (f != null) {
                    f.Click -= d;
                }

                _btn_edit = value;
                f = _btn_edit;
                if (f != null) {
                    f.Click += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_edit")]
        private System.Windows.Forms.Button _btn_edit;

        internal virtual System.Windows.Forms.Panel pnl_finding {
            get {
                Panel d = _pnl_finding;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _pnl_finding = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_finding")]
        private System.Windows.Forms.Panel _pnl_finding;

        internal virtual System.Windows.Forms.CheckBox cbx_finding14 {
            get {
                CheckBox d = _cbx_finding14;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding14 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding14")]
        private System.Windows.Forms.CheckBox _cbx_finding14;

        internal virtual System.Windows.Forms.CheckBox cbx_finding7 {
            get {
                CheckBox d = _cbx_finding7;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding7 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding7")]
        private System.Windows.Forms.CheckBox _cbx_finding7;

        internal virtual System.Windows.Forms.CheckBox cbx_finding13 {
            get {
                CheckBox d = _cbx_finding13;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding13 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding13")]
        private System.Windows.Forms.CheckBox _cbx_finding13;

        internal virtual System.Windows.Forms.CheckBox cbx_finding6 {
            get {
                CheckBox d = _cbx_finding6;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding6 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding6")]
        private System.Windows.Forms.CheckBox _cbx_finding6;

        internal virtual System.Windows.Forms.CheckBox cbx_finding12 {
            get {
                CheckBox d = _cbx_finding12;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding12 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding12")]
        private System.Windows.Forms.CheckBox _cbx_finding12;

        internal virtual System.Windows.Forms.CheckBox cbx_finding5 {
            get {
                CheckBox d = _cbx_finding5;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding5 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding5")]
        private System.Windows.Forms.CheckBox _cbx_finding5;

        internal virtual System.Windows.Forms.CheckBox cbx_finding11 {
            get {
                CheckBox d = _cbx_finding11;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding11 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding11")]
        private System.Windows.Forms.CheckBox _cbx_finding11;

        internal virtual System.Windows.Forms.CheckBox cbx_finding4 {
            get {
                CheckBox d = _cbx_finding4;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding4 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding4")]
        private System.Windows.Forms.CheckBox _cbx_finding4;

        internal virtual System.Windows.Forms.CheckBox cbx_finding10 {
            get {
                CheckBox d = _cbx_finding10;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding10 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding10")]
        private System.Windows.Forms.CheckBox _cbx_finding10;

        internal virtual System.Windows.Forms.CheckBox cbx_finding3 {
            get {
                CheckBox d = _cbx_finding3;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding3 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding3")]
        private System.Windows.Forms.CheckBox _cbx_finding3;

        internal virtual System.Windows.Forms.CheckBox cbx_finding9 {
            get {
                CheckBox d = _cbx_finding9;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding9 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding9")]
        private System.Windows.Forms.CheckBox _cbx_finding9;

        internal virtual System.Windows.Forms.CheckBox cbx_finding2 {
            get {
                CheckBox d = _cbx_finding2;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding2 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding2")]
        private System.Windows.Forms.CheckBox _cbx_finding2;

        internal virtual System.Windows.Forms.CheckBox cbx_finding8 {
            get {
                CheckBox d = _cbx_finding8;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding8 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding8")]
        private System.Windows.Forms.CheckBox _cbx_finding8;

        internal virtual System.Windows.Forms.CheckBox cbx_finding1 {
            get {
                CheckBox d = _cbx_finding1;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _cbx_finding1 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_finding1")]
        private System.Windows.Forms.CheckBox _cbx_finding1;

        internal virtual System.Windows.Forms.Panel Panel1 {
            get {
                Panel d = _Panel1;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _Panel1 = value;
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;

        internal virtual System.Windows.Forms.ComboBox cbbx_eval_disp {
            get {
                ComboBox d = _cbbx_eval_disp;
                return d;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler d = new EventHandler(Wv);
                ComboBox f = _cbbx_eval_disp;
                if (f != null) {
                    f.SelectedIndexChanged -= d;
                }

                _cbbx_eval_disp = value;
                f = _cbbx_eval_disp;
                if (f != null) {
                    f.SelectedIndexChanged += d;
                }
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_eval_disp")]
        private System.Windows.Forms.ComboBox _cbbx_eval_disp;

        private static readonly int index_a = 0;

        private static readonly int index_b = 2;

        private static readonly int index_c = 0;

        private static readonly int index_d = 1;

        internal class DisposeHelper {
            internal static void DisposeForm(object d, bool f) {
                try {
                    if (f) {
                        IContainer k = ((DialogKensaAddEdit)d).components;
                        if (k != null) {
                            k.Dispose();
                        }
                    }
                } finally {
                }
            }

        }

        // The parameter; form elements from the other projects can pass
        public int kensa_id;
        public bool is_registered;
        public bool is_edited;

        private int form_value;
        public string kensa_date;
        public string kensa_time;
        public string kensa_age;
        public int kensa_eval_id;
        public string kensa_eval;
        public string kensa_finding;
        public string kensa_comment;
        public string[] kensa_sp1_8;
        public List<string> kensa_datalist;
        public string kensa_typical_category;

        private System.Data.DataTable dt_exam_format;
        private System.Collections.Generic.List<System.Collections.ArrayList> list_arrays;
        private System.Collections.Generic.List<string[]> list_newitems;
        public System.Collections.Generic.List<string[]> kensa_data_newitem;
        private global::w.PetRecord setting;
        private int format_count;
        private int list_index;
        // Teszt adatok
        public DataSet_Kensa kensadata;
        public System.Data.DataTable dt_kensa_data;
        private bool is_changed;
        private int format_number;
        private System.Collections.Generic.List<string> format_virtual_numbers;
        private System.Collections.Generic.List<string> format_real_numbers;
        private System.Collections.Generic.Dictionary<int, System.Data.DataRow> user_index_rows;
        internal bool calc_flag;
        internal int format_index;
        private System.Data.DataTable dt_user_setting;

        private void Dummy_Handler(object d, System.EventArgs f) {
        }

        private void SetTextBoxEvents(System.Windows.Forms.TextBox d) {
            d.Enter += new System.EventHandler(global::w.EtcFunction.ChangeControlBackColor_Enter);
            d.Enter += new System.EventHandler(global::w.EtcFunction.SelectText);
            d.Leave += new System.EventHandler(global::w.EtcFunction.ChangeControlBackColor_Leave);
            d.KeyDown += new System.Windows.Forms.KeyEventHandler(global::w.EtcFunction.EnterKeyChangeTabKey);
            d.TextChanged += new System.EventHandler(global::w.EtcFunction.TextBoxTextChangedCheck);
            d.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
        }

        private void btn_cancel_Click(object d, System.EventArgs f) {
            this.Close();
        }

        private void LoadExamFormat() {
            try {
                string d = (string)global::g.kk.awoz();
                d = d + (string)global::g.kk.awpa();
                d = d + (string)global::g.kk.awpb();
                d = d + (string)global::g.kk.awpc();
                d = d + (string)global::g.kk.awpd();
                d = d + (string)global::g.kk.awpe();
                d = d + (string)global::g.kk.awpf();
                d = d + (string)global::g.kk.yos() + global::w.ac.MST_BLOOD_EXAM_FORMAT + (string)global::g.kk.aovy();
                d = d + (string)global::g.kk.you() + global::w.ac.MST_BLOOD_EXAM_INFO + (string)global::g.kk.aovz();
                d = d + (string)global::g.kk.aowa();
                d = d + (string)global::g.kk.you() + global::w.ac.MST_BLOOD_EXAM_NAME + (string)global::g.kk.aowb();
                d = d + (string)global::g.kk.awpg();
                System.Data.SqlClient.SqlDataAdapter f = new System.Data.SqlClient.SqlDataAdapter(d, global::w.ac.ConnectionString2);
                f.Fill(this.dt_exam_format);
            } catch (System.Exception m) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(m);
                System.Exception k = m;
                System.Windows.Forms.MessageBox.Show(k.Message);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        private void LoadKensaData(int d) {
            try {
                string f = (string)global::g.kk.ypv() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.acfw() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(d);
                System.Data.SqlClient.SqlDataAdapter k = new System.Data.SqlClient.SqlDataAdapter(f, global::w.ac.ConnectionString1);
                System.Data.DataTable m = new System.Data.DataTable();
                k.Fill(m);
                System.Data.DataRow n = m.Rows[0];
                this.kensadata.kensa_id = d;
                this.kensadata.kensa_time = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.anvu()]);
                this.kensadata.kensa_eval_id = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(n[(string)global::g.kk.acmd()]);
                this.kensadata.kensa_eval = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.aolc()]);
                this.kensadata.kensa_finding = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.aolf()]);
                this.kensadata.kensa_comment = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.aolg()]);
                System.Collections.Generic.List<string> o = new System.Collections.Generic.List<string>();
                int p = 1;
                do {
                    o.Add(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.awou() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(p)]));
                    p = checked(p + 1);
                } while (p <= 8);
                this.kensadata.kensa_sp1_8 = o.ToArray();
                this.kensadata.kensa_typical_category = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.aotl()]);
                this.kensadata.a = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(n[(string)global::g.kk.actg()]);
                f = (string)global::g.kk.ypv() + global::w.ac.TBL_BLOOD_EXAM_DATA + (string)global::g.kk.acfw() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(d);
                System.Data.SqlClient.SqlDataAdapter s = new System.Data.SqlClient.SqlDataAdapter(f, global::w.ac.ConnectionString1);
                s.Fill(this.dt_kensa_data);
            } catch (System.Exception r) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(r);
                System.Exception q = r;
                System.Windows.Forms.MessageBox.Show(q.Message);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        private void cbbx_eval_KeyPress(object d, System.Windows.Forms.KeyPressEventArgs f) {
            if (f.KeyChar == '\r') {
                f.Handled = true;
                System.Windows.Forms.SendKeys.Send((string)global::g.kk.abos());
            }
        }

        private void C1FlexGrid_kn_input_KeyPressEdit(object d, C1.Win.C1FlexGrid.KeyPressEditEventArgs f) {
        }

        private void LoadUserIndexRows() {
            this.user_index_rows.Clear();
            System.Data.SqlClient.SqlDataAdapter d = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_BLOOD_EXAM_USER + (string)global::g.kk.awot(), global::w.ac.ConnectionString2);
            try {
                System.Data.DataTable f = new System.Data.DataTable();
                d.Fill(f);
                int n = 0;
                int k = checked(f.Rows.Count - 1);
                int m = n;
                for (; m <= k; m = checked(m + 1)) {
                    this.user_index_rows.Add(m, f.Rows[m]);
                }
            } finally {
                if (d != null) {
                    d.Dispose();
                }
            }
        }

        private void LoadUserSetting() {
            try {
                this.dt_user_setting = new System.Data.DataTable();
                System.Data.SqlClient.SqlConnection d = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString2);
                try {
                    d.Open();
                    System.Data.SqlClient.SqlCommand f = new System.Data.SqlClient.SqlCommand((string)global::g.kk.ypv() + global::w.ac.wE + (string)global::g.kk.yqa(), d);
                    this.dt_user_setting.Load(f.ExecuteReader());
                } finally {
                    if (d != null) {
                        d.Dispose();
                    }
                }
            } catch (System.Exception m) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(m);
                System.Exception k = m;
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        private bool GetUserSettingFlag() {
            if (this.dt_user_setting == null || this.dt_user_setting.Rows.Count == 0) {
                this.LoadUserSetting();
            }
            bool d = this.dt_user_setting.Rows.Count != 0 && Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this.dt_user_setting.Rows[0][(string)global::g.kk.awor()]);
            bool f = d;
            return f;
        }
    }
}
