/*
 * Implements a Windows Forms dialog that builds a spec for one owner and pet. It loads the
 * MST_RYOKIN and MST_RYOKIN_CATEGORY master tables into ohTableVFD and ohTableVFD_caption, filters
 * them into ohRowsDisplatTax for display, and collects detail rows in c1fg_spec_detail. The
 * constructor stores a spec id, where -1 means a new spec. Load then reads common data, karte info
 * and the master tables, and for an existing id also loads that spec and its details. Category
 * buttons either open a DropDownItems popup of category entries or refilter ohTableVFD by the
 * button's Tag. Detail edits save the old cell value at StartEdit and pass per-key and byte-length
 * filters, and the validation and confirmation methods write that saved value back when an entry
 * is refused.
 */
namespace EvviZo {
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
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

    [DesignerGenerated()]
    public partial class DialogEkarteAccont : Form {
        /// <summary>
        /// Container for designer-created components. Dispose releases it only on an explicit
        /// dispose, and only when it was created.
        /// </summary>
        private IContainer components;
        /// <summary>
        /// Every control below lives in a private field that is reached through the property named
        /// by AccessedThroughProperty. Each setter carries MethodImplOptions.Synchronized, so it
        /// locks this form instance while the field is replaced. Controls without handlers, like
        /// this panel, only store the new reference.
        /// </summary>
        [AccessedThroughProperty("pnl_btns")]
        private Panel _pnl_btns;
        internal virtual Panel pnl_btns {
            get {
                return this._pnl_btns;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_btns = value;
            }
        }


        [AccessedThroughProperty("btn_close")]
        private Button _btn_close;
        internal virtual Button btn_close {
            get {
                return this._btn_close;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // The order of the swap matters: the handler is removed from the outgoing button,
                // the field is replaced, and the handler is added to the incoming button. A new
                // delegate over the same method and instance compares equal to the one added
                // earlier, so -= really detaches it. Assigning null leaves no subscription, and
                // without the -= step the old button would keep calling btn_close_Click.
                EventHandler value2 = new EventHandler(this.btn_close_Click);
                if (this._btn_close != null) {
                    this._btn_close.Click -= value2;
                }
                this._btn_close = value;
                if (this._btn_close != null) {
                    this._btn_close.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;
        internal virtual Button btn_ok {
            get {
                return this._btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Click goes to btn_ok_Click, which is the only method here that sets
                // DialogResult.OK, and it does so only after save_spec succeeds.
                EventHandler value2 = new EventHandler(this.btn_ok_Click);
                if (this._btn_ok != null) {
                    this._btn_ok.Click -= value2;
                }
                this._btn_ok = value;
                if (this._btn_ok != null) {
                    this._btn_ok.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        internal virtual Panel Panel1 {
            get {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Panel1 = value;
            }
        }


        [AccessedThroughProperty("Label18")]
        private Label _Label18;
        internal virtual Label Label18 {
            get {
                return this._Label18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label18 = value;
            }
        }


        [AccessedThroughProperty("Label11")]
        private Label _Label11;
        internal virtual Label Label11 {
            get {
                return this._Label11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label11 = value;
            }
        }


        [AccessedThroughProperty("tbx_search")]
        private TextBox _tbx_search;
        internal virtual TextBox tbx_search {
            get {
                return this._tbx_search;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Enter, KeyDown and TextChanged move as a set: each is taken off the old box and
                // put on the new one, so a replaced box raises none of them to this form
                // afterwards.
                EventHandler value2 = new EventHandler(this.tbx_search_Enter);
                KeyEventHandler value3 = new KeyEventHandler(this.tbx_search_KeyDown);
                EventHandler value4 = new EventHandler(this.tbx_search_TextChanged);
                if (this._tbx_search != null) {
                    this._tbx_search.Enter -= value2;
                    this._tbx_search.KeyDown -= value3;
                    this._tbx_search.TextChanged -= value4;
                }
                this._tbx_search = value;
                if (this._tbx_search != null) {
                    this._tbx_search.Enter += value2;
                    this._tbx_search.KeyDown += value3;
                    this._tbx_search.TextChanged += value4;
                }
            }
        }


        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        internal virtual Label Label7 {
            get {
                return this._Label7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label7 = value;
            }
        }


        [AccessedThroughProperty("dbtn_consult_category8")]
        private DropDownButton _dbtn_consult_category8;
        internal virtual DropDownButton dbtn_consult_category8 {
            get {
                return this._dbtn_consult_category8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // All eight category buttons route MouseClick to the shared
                // dbtn_consult_categories_MouseClick, which tells them apart only by Tag. The
                // handler needs MouseClick rather than Click because it reads e.X to find out
                // whether the press hit the right-hand drop-down strip.
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category8 != null) {
                    this._dbtn_consult_category8.MouseClick -= value2;
                }
                this._dbtn_consult_category8 = value;
                if (this._dbtn_consult_category8 != null) {
                    this._dbtn_consult_category8.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category7")]
        private DropDownButton _dbtn_consult_category7;
        internal virtual DropDownButton dbtn_consult_category7 {
            get {
                return this._dbtn_consult_category7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Uses the same shared handler as the other category buttons. Its Tag must hold an
                // integer string, because the handler converts Tag.ToString() with
                // Conversions.ToInteger, and a missing Tag fails at that point.
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category7 != null) {
                    this._dbtn_consult_category7.MouseClick -= value2;
                }
                this._dbtn_consult_category7 = value;
                if (this._dbtn_consult_category7 != null) {
                    this._dbtn_consult_category7.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category6")]
        private DropDownButton _dbtn_consult_category6;
        internal virtual DropDownButton dbtn_consult_category6 {
            get {
                return this._dbtn_consult_category6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category6 != null) {
                    this._dbtn_consult_category6.MouseClick -= value2;
                }
                this._dbtn_consult_category6 = value;
                if (this._dbtn_consult_category6 != null) {
                    this._dbtn_consult_category6.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category5")]
        private DropDownButton _dbtn_consult_category5;
        internal virtual DropDownButton dbtn_consult_category5 {
            get {
                return this._dbtn_consult_category5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category5 != null) {
                    this._dbtn_consult_category5.MouseClick -= value2;
                }
                this._dbtn_consult_category5 = value;
                if (this._dbtn_consult_category5 != null) {
                    this._dbtn_consult_category5.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category4")]
        private DropDownButton _dbtn_consult_category4;
        internal virtual DropDownButton dbtn_consult_category4 {
            get {
                return this._dbtn_consult_category4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category4 != null) {
                    this._dbtn_consult_category4.MouseClick -= value2;
                }
                this._dbtn_consult_category4 = value;
                if (this._dbtn_consult_category4 != null) {
                    this._dbtn_consult_category4.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category3")]
        private DropDownButton _dbtn_consult_category3;
        internal virtual DropDownButton dbtn_consult_category3 {
            get {
                return this._dbtn_consult_category3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category3 != null) {
                    this._dbtn_consult_category3.MouseClick -= value2;
                }
                this._dbtn_consult_category3 = value;
                if (this._dbtn_consult_category3 != null) {
                    this._dbtn_consult_category3.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category2")]
        private DropDownButton _dbtn_consult_category2;
        internal virtual DropDownButton dbtn_consult_category2 {
            get {
                return this._dbtn_consult_category2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category2 != null) {
                    this._dbtn_consult_category2.MouseClick -= value2;
                }
                this._dbtn_consult_category2 = value;
                if (this._dbtn_consult_category2 != null) {
                    this._dbtn_consult_category2.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("dbtn_consult_category1")]
        private DropDownButton _dbtn_consult_category1;
        internal virtual DropDownButton dbtn_consult_category1 {
            get {
                return this._dbtn_consult_category1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Like buttons 2 through 8, category1 gives its Tag id to get_consults_list for
                // the popup and to the ohTableVFD filter for a direct click.
                MouseEventHandler value2 = new MouseEventHandler(this.dbtn_consult_categories_MouseClick);
                if (this._dbtn_consult_category1 != null) {
                    this._dbtn_consult_category1.MouseClick -= value2;
                }
                this._dbtn_consult_category1 = value;
                if (this._dbtn_consult_category1 != null) {
                    this._dbtn_consult_category1.MouseClick += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_paste_spec")]
        private Button _btn_paste_spec;
        internal virtual Button btn_paste_spec {
            get {
                return this._btn_paste_spec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_paste_spec_Click);
                if (this._btn_paste_spec != null) {
                    this._btn_paste_spec.Click -= value2;
                }
                this._btn_paste_spec = value;
                if (this._btn_paste_spec != null) {
                    this._btn_paste_spec.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_do_lastspec")]
        private Button _btn_do_lastspec;
        internal virtual Button btn_do_lastspec {
            get {
                return this._btn_do_lastspec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_do_lastspec_Click);
                if (this._btn_do_lastspec != null) {
                    this._btn_do_lastspec.Click -= value2;
                }
                this._btn_do_lastspec = value;
                if (this._btn_do_lastspec != null) {
                    this._btn_do_lastspec.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_setspec")]
        private Button _btn_setspec;
        internal virtual Button btn_setspec {
            get {
                return this._btn_setspec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_setspec_Click);
                if (this._btn_setspec != null) {
                    this._btn_setspec.Click -= value2;
                }
                this._btn_setspec = value;
                if (this._btn_setspec != null) {
                    this._btn_setspec.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("pnl_contentslist")]
        private Panel _pnl_contentslist;
        internal virtual Panel pnl_contentslist {
            get {
                return this._pnl_contentslist;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_contentslist = value;
            }
        }


        [AccessedThroughProperty("c1fg_contents")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_contents;
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_contents {
            get {
                return this._c1fg_contents;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Five handlers move with this grid. MouseLeaveCell hides c1SuperTooltip1, which
                // stays null until init_contents_tooltip runs during Load, so a leave event before
                // Load would meet a null tooltip.
                MouseEventHandler value2 = new MouseEventHandler(this.c1fg_contents_MouseDoubleClick);
                KeyEventHandler value3 = new KeyEventHandler(this.c1fg_contents_KeyDown);
                C1.Win.C1FlexGrid.RangeEventHandler value4 = new C1.Win.C1FlexGrid.RangeEventHandler(this.c1fg_contents_BeforeSelChange);
                C1.Win.C1FlexGrid.RowColEventHandler value5 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_contents_MouseLeaveCell);
                C1.Win.C1FlexGrid.RowColEventHandler value6 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_contents_MouseEnterCell);
                if ((this._c1fg_contents != null)) {
                    this._c1fg_contents.MouseDoubleClick -= value2;
                    this._c1fg_contents.KeyDown -= value3;
                    this._c1fg_contents.BeforeSelChange -= value4;
                    this._c1fg_contents.MouseLeaveCell -= value5;
                    this._c1fg_contents.MouseEnterCell -= value6;
                }
                this._c1fg_contents = value;
                if ((this._c1fg_contents != null)) {
                    this._c1fg_contents.MouseDoubleClick += value2;
                    this._c1fg_contents.KeyDown += value3;
                    this._c1fg_contents.BeforeSelChange += value4;
                    this._c1fg_contents.MouseLeaveCell += value5;
                    this._c1fg_contents.MouseEnterCell += value6;
                }
            }
        }


        [AccessedThroughProperty("pnl_contents_disptype")]
        private Panel _pnl_contents_disptype;
        internal virtual Panel pnl_contents_disptype {
            get {
                return this._pnl_contents_disptype;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_contents_disptype = value;
            }
        }


        [AccessedThroughProperty("lbl_ryokin_disp_type")]
        private Label _lbl_ryokin_disp_type;
        internal virtual Label lbl_ryokin_disp_type {
            get {
                return this._lbl_ryokin_disp_type;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_ryokin_disp_type = value;
            }
        }


        [AccessedThroughProperty("btn_ryokin_disp_type")]
        private Button _btn_ryokin_disp_type;
        internal virtual Button btn_ryokin_disp_type {
            get {
                return this._btn_ryokin_disp_type;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Click opens DialogRyokinDispType; btn_ryokin_disp_type_Click redraws with
                // DisplatContents only when that dialog returns OK.
                EventHandler value2 = new EventHandler(this.btn_ryokin_disp_type_Click);
                if (this._btn_ryokin_disp_type != null) {
                    this._btn_ryokin_disp_type.Click -= value2;
                }
                this._btn_ryokin_disp_type = value;
                if (this._btn_ryokin_disp_type != null) {
                    this._btn_ryokin_disp_type.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("rbtn_disp_both")]
        private RadioButton _rbtn_disp_both;
        internal virtual RadioButton rbtn_disp_both {
            get {
                return this._rbtn_disp_both;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Each display radio button has its own CheckedChanged handler. CheckedChanged
                // fires when a button becomes checked and again when it becomes unchecked, so
                // moving the choice between two of these buttons calls two handlers, one for each
                // button.
                EventHandler value2 = new EventHandler(this.rbtn_disp_both_CheckedChanged);
                if (this._rbtn_disp_both != null) {
                    this._rbtn_disp_both.CheckedChanged -= value2;
                }
                this._rbtn_disp_both = value;
                if (this._rbtn_disp_both != null) {
                    this._rbtn_disp_both.CheckedChanged += value2;
                }
            }
        }


        [AccessedThroughProperty("rbtn_disp_supplement")]
        private RadioButton _rbtn_disp_supplement;
        internal virtual RadioButton rbtn_disp_supplement {
            get {
                return this._rbtn_disp_supplement;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.rbtn_disp_supplement_CheckedChanged);
                if (this._rbtn_disp_supplement != null) {
                    this._rbtn_disp_supplement.CheckedChanged -= value2;
                }
                this._rbtn_disp_supplement = value;
                if (this._rbtn_disp_supplement != null) {
                    this._rbtn_disp_supplement.CheckedChanged += value2;
                }
            }
        }


        [AccessedThroughProperty("rbtn_disp_normal")]
        private RadioButton _rbtn_disp_normal;
        internal virtual RadioButton rbtn_disp_normal {
            get {
                return this._rbtn_disp_normal;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.rbtn_disp_normal_CheckedChanged);
                if (this._rbtn_disp_normal != null) {
                    this._rbtn_disp_normal.CheckedChanged -= value2;
                }
                this._rbtn_disp_normal = value;
                if (this._rbtn_disp_normal != null) {
                    this._rbtn_disp_normal.CheckedChanged += value2;
                }
            }
        }


        [AccessedThroughProperty("pnl_set_contents")]
        private Panel _pnl_set_contents;
        internal virtual Panel pnl_set_contents {
            get {
                return this._pnl_set_contents;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_set_contents = value;
            }
        }


        [AccessedThroughProperty("c1fg_specset")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_specset;
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_specset {
            get {
                return this._c1fg_specset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Only DoubleClick is wired on c1fg_specset.
                EventHandler value2 = new EventHandler(this.c1fg_specset_DoubleClick);
                if ((this._c1fg_specset != null)) {
                    this._c1fg_specset.DoubleClick -= value2;
                }
                this._c1fg_specset = value;
                if ((this._c1fg_specset != null)) {
                    this._c1fg_specset.DoubleClick += value2;
                }
            }
        }


        [AccessedThroughProperty("Panel4")]
        private Panel _Panel4;
        internal virtual Panel Panel4 {
            get {
                return this._Panel4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Panel4 = value;
            }
        }


        [AccessedThroughProperty("pnl_discount")]
        private Panel _pnl_discount;
        internal virtual Panel pnl_discount {
            get {
                return this._pnl_discount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_discount = value;
            }
        }


        [AccessedThroughProperty("Label57")]
        private Label _Label57;
        internal virtual Label Label57 {
            get {
                return this._Label57;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label57 = value;
            }
        }


        [AccessedThroughProperty("tbx_discount_by_spec")]
        private TextBox _tbx_discount_by_spec;
        internal virtual TextBox tbx_discount_by_spec {
            get {
                return this._tbx_discount_by_spec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // KeyPress, TextChanged, MouseDown, Leave and Enter each go to a
                // tbx_discount_by_spec_* handler. Replacing the box moves all five, so none of
                // them stays on the old box.
                KeyPressEventHandler value2 = new KeyPressEventHandler(this.tbx_discount_by_spec_KeyPress);
                EventHandler value3 = new EventHandler(this.tbx_discount_by_spec_TextChanged);
                MouseEventHandler value4 = new MouseEventHandler(this.tbx_discount_by_spec_MouseDown);
                EventHandler value5 = new EventHandler(this.tbx_discount_by_spec_Leave);
                EventHandler value6 = new EventHandler(this.tbx_discount_by_spec_Enter);
                if (this._tbx_discount_by_spec != null) {
                    this._tbx_discount_by_spec.KeyPress -= value2;
                    this._tbx_discount_by_spec.TextChanged -= value3;
                    this._tbx_discount_by_spec.MouseDown -= value4;
                    this._tbx_discount_by_spec.Leave -= value5;
                    this._tbx_discount_by_spec.Enter -= value6;
                }
                this._tbx_discount_by_spec = value;
                if (this._tbx_discount_by_spec != null) {
                    this._tbx_discount_by_spec.KeyPress += value2;
                    this._tbx_discount_by_spec.TextChanged += value3;
                    this._tbx_discount_by_spec.MouseDown += value4;
                    this._tbx_discount_by_spec.Leave += value5;
                    this._tbx_discount_by_spec.Enter += value6;
                }
            }
        }


        [AccessedThroughProperty("btn_change_discount_by_spec")]
        private Button _btn_change_discount_by_spec;
        internal virtual Button btn_change_discount_by_spec {
            get {
                return this._btn_change_discount_by_spec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_change_discount_by_spec_Click);
                if (this._btn_change_discount_by_spec != null) {
                    this._btn_change_discount_by_spec.Click -= value2;
                }
                this._btn_change_discount_by_spec = value;
                if (this._btn_change_discount_by_spec != null) {
                    this._btn_change_discount_by_spec.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("FlowLayoutPanel1")]
        private FlowLayoutPanel _FlowLayoutPanel1;
        internal virtual FlowLayoutPanel FlowLayoutPanel1 {
            get {
                return this._FlowLayoutPanel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._FlowLayoutPanel1 = value;
            }
        }


        [AccessedThroughProperty("pnl_diagnosis_anicom_ipet")]
        private Panel _pnl_diagnosis_anicom_ipet;
        internal virtual Panel pnl_diagnosis_anicom_ipet {
            get {
                return this._pnl_diagnosis_anicom_ipet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_diagnosis_anicom_ipet = value;
            }
        }


        [AccessedThroughProperty("GroupBox13")]
        private GroupBox _GroupBox13;
        internal virtual GroupBox GroupBox13 {
            get {
                return this._GroupBox13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._GroupBox13 = value;
            }
        }


        [AccessedThroughProperty("btn_diagnosis")]
        private Button _btn_diagnosis;
        internal virtual Button btn_diagnosis {
            get {
                return this._btn_diagnosis;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_diagnosis_Click);
                if (this._btn_diagnosis != null) {
                    this._btn_diagnosis.Click -= value2;
                }
                this._btn_diagnosis = value;
                if (this._btn_diagnosis != null) {
                    this._btn_diagnosis.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("tbx_diagnosis2_anicom_ipet")]
        private TextBox _tbx_diagnosis2_anicom_ipet;
        internal virtual TextBox tbx_diagnosis2_anicom_ipet {
            get {
                return this._tbx_diagnosis2_anicom_ipet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // The two anicom_ipet diagnosis boxes route TextChanged, Leave and Enter to their
                // own handlers. In contrast, tbx_diagnosis1_pf and tbx_diagnosis2_pf store only
                // the reference and have no handlers wired here.
                EventHandler value2 = new EventHandler(this.tbx_diagnosis2_anicom_ipet_TextChanged);
                EventHandler value3 = new EventHandler(this.tbx_diagnosis2_anicom_ipet_Leave);
                EventHandler value4 = new EventHandler(this.tbx_diagnosis2_anicom_ipet_Enter);
                if (this._tbx_diagnosis2_anicom_ipet != null) {
                    this._tbx_diagnosis2_anicom_ipet.TextChanged -= value2;
                    this._tbx_diagnosis2_anicom_ipet.Leave -= value3;
                    this._tbx_diagnosis2_anicom_ipet.Enter -= value4;
                }
                this._tbx_diagnosis2_anicom_ipet = value;
                if (this._tbx_diagnosis2_anicom_ipet != null) {
                    this._tbx_diagnosis2_anicom_ipet.TextChanged += value2;
                    this._tbx_diagnosis2_anicom_ipet.Leave += value3;
                    this._tbx_diagnosis2_anicom_ipet.Enter += value4;
                }
            }
        }


        [AccessedThroughProperty("tbx_diagnosis1_anicom_ipet")]
        private TextBox _tbx_diagnosis1_anicom_ipet;
        internal virtual TextBox tbx_diagnosis1_anicom_ipet {
            get {
                return this._tbx_diagnosis1_anicom_ipet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.tbx_diagnosis1_anicom_ipet_TextChanged);
                EventHandler value3 = new EventHandler(this.tbx_diagnosis1_anicom_ipet_Leave);
                EventHandler value4 = new EventHandler(this.tbx_diagnosis1_anicom_ipet_Enter);
                if (this._tbx_diagnosis1_anicom_ipet != null) {
                    this._tbx_diagnosis1_anicom_ipet.TextChanged -= value2;
                    this._tbx_diagnosis1_anicom_ipet.Leave -= value3;
                    this._tbx_diagnosis1_anicom_ipet.Enter -= value4;
                }
                this._tbx_diagnosis1_anicom_ipet = value;
                if (this._tbx_diagnosis1_anicom_ipet != null) {
                    this._tbx_diagnosis1_anicom_ipet.TextChanged += value2;
                    this._tbx_diagnosis1_anicom_ipet.Leave += value3;
                    this._tbx_diagnosis1_anicom_ipet.Enter += value4;
                }
            }
        }


        [AccessedThroughProperty("pnl_spec_detail")]
        private Panel _pnl_spec_detail;
        internal virtual Panel pnl_spec_detail {
            get {
                return this._pnl_spec_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_spec_detail = value;
            }
        }


        [AccessedThroughProperty("c1fg_spec_detail")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_spec_detail;
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_spec_detail {
            get {
                return this._c1fg_spec_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Twelve handlers move with this grid. ChangeEdit, KeyPressEdit, AfterDragRow and
                // OwnerDrawCell go to methods named c1fg_contents_*, but this setter is what
                // attaches them, so they act on the detail grid. StartEdit stores
                // tempSpecDetailGridValue, the value that the edit and validation handlers write
                // back when an entry is refused. BeforeSort replaces the grid's own sorting.
                EventHandler value2 = new EventHandler(this.c1fg_spec_detail_DoubleClick);
                C1.Win.C1FlexGrid.RowColEventHandler value3 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_spec_detail_AfterEdit);
                EventHandler value4 = new EventHandler(this.c1fg_contents_ChangeEdit);
                C1.Win.C1FlexGrid.RowColEventHandler value5 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_spec_detail_StartEdit);
                C1.Win.C1FlexGrid.KeyPressEditEventHandler value6 = new C1.Win.C1FlexGrid.KeyPressEditEventHandler(this.c1fg_contents_KeyPressEdit);
                C1.Win.C1FlexGrid.KeyEditEventHandler value7 = new C1.Win.C1FlexGrid.KeyEditEventHandler(this.c1fg_spec_detail_KeyDownEdit);
                C1.Win.C1FlexGrid.DragRowColEventHandler value8 = new C1.Win.C1FlexGrid.DragRowColEventHandler(this.c1fg_contents_AfterDragRow);
                C1.Win.C1FlexGrid.OwnerDrawCellEventHandler value9 = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.c1fg_contents_OwnerDrawCell);
                C1.Win.C1FlexGrid.SortColEventHandler value10 = new C1.Win.C1FlexGrid.SortColEventHandler(this.c1fg_spec_detail_BeforeSort);
                C1.Win.C1FlexGrid.RowColEventHandler value11 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_spec_detail_MouseLeaveCell);
                C1.Win.C1FlexGrid.RowColEventHandler value12 = new C1.Win.C1FlexGrid.RowColEventHandler(this.c1fg_spec_detail_MouseEnterCell);
                MouseEventHandler value13 = new MouseEventHandler(this.c1fg_spec_detail_MouseDown);
                if ((this._c1fg_spec_detail != null)) {
                    this._c1fg_spec_detail.DoubleClick -= value2;
                    this._c1fg_spec_detail.AfterEdit -= value3;
                    this._c1fg_spec_detail.ChangeEdit -= value4;
                    this._c1fg_spec_detail.StartEdit -= value5;
                    this._c1fg_spec_detail.KeyPressEdit -= value6;
                    this._c1fg_spec_detail.KeyDownEdit -= value7;
                    this._c1fg_spec_detail.AfterDragRow -= value8;
                    this._c1fg_spec_detail.OwnerDrawCell -= value9;
                    this._c1fg_spec_detail.BeforeSort -= value10;
                    this._c1fg_spec_detail.MouseLeaveCell -= value11;
                    this._c1fg_spec_detail.MouseEnterCell -= value12;
                    this._c1fg_spec_detail.MouseDown -= value13;
                }
                this._c1fg_spec_detail = value;
                if ((this._c1fg_spec_detail != null)) {
                    this._c1fg_spec_detail.DoubleClick += value2;
                    this._c1fg_spec_detail.AfterEdit += value3;
                    this._c1fg_spec_detail.ChangeEdit += value4;
                    this._c1fg_spec_detail.StartEdit += value5;
                    this._c1fg_spec_detail.KeyPressEdit += value6;
                    this._c1fg_spec_detail.KeyDownEdit += value7;
                    this._c1fg_spec_detail.AfterDragRow += value8;
                    this._c1fg_spec_detail.OwnerDrawCell += value9;
                    this._c1fg_spec_detail.BeforeSort += value10;
                    this._c1fg_spec_detail.MouseLeaveCell += value11;
                    this._c1fg_spec_detail.MouseEnterCell += value12;
                    this._c1fg_spec_detail.MouseDown += value13;
                }
            }
        }


        [AccessedThroughProperty("Panel5")]
        private Panel _Panel5;
        internal virtual Panel Panel5 {
            get {
                return this._Panel5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Panel5 = value;
            }
        }


        [AccessedThroughProperty("lbl_detaillist_subtotal")]
        private Label _lbl_detaillist_subtotal;
        internal virtual Label lbl_detaillist_subtotal {
            get {
                return this._lbl_detaillist_subtotal;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_detaillist_subtotal = value;
            }
        }


        [AccessedThroughProperty("Label9")]
        private Label _Label9;
        internal virtual Label Label9 {
            get {
                return this._Label9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label9 = value;
            }
        }


        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;
        internal virtual Panel Panel3 {
            get {
                return this._Panel3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Panel3 = value;
            }
        }


        [AccessedThroughProperty("lbl_detaillist_count")]
        private Label _lbl_detaillist_count;
        internal virtual Label lbl_detaillist_count {
            get {
                return this._lbl_detaillist_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_detaillist_count = value;
            }
        }


        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        internal virtual Label Label13 {
            get {
                return this._Label13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label13 = value;
            }
        }


        [AccessedThroughProperty("btn_del_select")]
        private Button _btn_del_select;
        internal virtual Button btn_del_select {
            get {
                return this._btn_del_select;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Deleting the selection and deleting everything are separate Click handlers;
                // neither button shares the other's method.
                EventHandler value2 = new EventHandler(this.btn_del_select_Click);
                if (this._btn_del_select != null) {
                    this._btn_del_select.Click -= value2;
                }
                this._btn_del_select = value;
                if (this._btn_del_select != null) {
                    this._btn_del_select.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_del_all")]
        private Button _btn_del_all;
        internal virtual Button btn_del_all {
            get {
                return this._btn_del_all;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_del_all_Click);
                if (this._btn_del_all != null) {
                    this._btn_del_all.Click -= value2;
                }
                this._btn_del_all = value;
                if (this._btn_del_all != null) {
                    this._btn_del_all.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_do_last_diag_anicom_ipet")]
        private Button _btn_do_last_diag_anicom_ipet;
        internal virtual Button btn_do_last_diag_anicom_ipet {
            get {
                return this._btn_do_last_diag_anicom_ipet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Each repeat button (lastspec, last_diag_anicom_ipet, last_diag1_pf,
                // last_diag2_pf) has its own Click handler.
                EventHandler value2 = new EventHandler(this.btn_do_last_diag_anicom_ipet_Click);
                if (this._btn_do_last_diag_anicom_ipet != null) {
                    this._btn_do_last_diag_anicom_ipet.Click -= value2;
                }
                this._btn_do_last_diag_anicom_ipet = value;
                if (this._btn_do_last_diag_anicom_ipet != null) {
                    this._btn_do_last_diag_anicom_ipet.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        internal virtual Label Label1 {
            get {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label1 = value;
            }
        }


        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        internal virtual Label Label2 {
            get {
                return this._Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label2 = value;
            }
        }


        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        internal virtual Label Label3 {
            get {
                return this._Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label3 = value;
            }
        }


        [AccessedThroughProperty("gbx_ins")]
        private GroupBox _gbx_ins;
        internal virtual GroupBox gbx_ins {
            get {
                return this._gbx_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._gbx_ins = value;
            }
        }


        [AccessedThroughProperty("lbl_ins_msg")]
        private Label _lbl_ins_msg;
        internal virtual Label lbl_ins_msg {
            get {
                return this._lbl_ins_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_ins_msg = value;
            }
        }


        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        internal virtual Label Label8 {
            get {
                return this._Label8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label8 = value;
            }
        }


        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        internal virtual Label Label5 {
            get {
                return this._Label5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label5 = value;
            }
        }


        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        internal virtual Label Label4 {
            get {
                return this._Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label4 = value;
            }
        }


        [AccessedThroughProperty("lbl_ins_limitdate")]
        private Label _lbl_ins_limitdate;
        internal virtual Label lbl_ins_limitdate {
            get {
                return this._lbl_ins_limitdate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_ins_limitdate = value;
            }
        }


        [AccessedThroughProperty("lbl_ins_no")]
        private Label _lbl_ins_no;
        internal virtual Label lbl_ins_no {
            get {
                return this._lbl_ins_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_ins_no = value;
            }
        }


        [AccessedThroughProperty("lbl_ins_corpname")]
        private Label _lbl_ins_corpname;
        internal virtual Label lbl_ins_corpname {
            get {
                return this._lbl_ins_corpname;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_ins_corpname = value;
            }
        }


        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        internal virtual Label Label15 {
            get {
                return this._Label15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label15 = value;
            }
        }


        [AccessedThroughProperty("lbl_pet_name")]
        private Label _lbl_pet_name;
        internal virtual Label lbl_pet_name {
            get {
                return this._lbl_pet_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_pet_name = value;
            }
        }


        [AccessedThroughProperty("lbl_vet_name")]
        private Label _lbl_vet_name;
        internal virtual Label lbl_vet_name {
            get {
                return this._lbl_vet_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_vet_name = value;
            }
        }


        [AccessedThroughProperty("lbl_consult_date")]
        private Label _lbl_consult_date;
        internal virtual Label lbl_consult_date {
            get {
                return this._lbl_consult_date;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_consult_date = value;
            }
        }


        [AccessedThroughProperty("Label16")]
        private Label _Label16;
        internal virtual Label Label16 {
            get {
                return this._Label16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label16 = value;
            }
        }


        [AccessedThroughProperty("Label17")]
        private Label _Label17;
        internal virtual Label Label17 {
            get {
                return this._Label17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label17 = value;
            }
        }


        [AccessedThroughProperty("Label19")]
        private Label _Label19;
        internal virtual Label Label19 {
            get {
                return this._Label19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label19 = value;
            }
        }


        [AccessedThroughProperty("pbx_discount_by_pet")]
        private PictureBox _pbx_discount_by_pet;
        internal virtual PictureBox pbx_discount_by_pet {
            get {
                return this._pbx_discount_by_pet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pbx_discount_by_pet = value;
            }
        }


        [AccessedThroughProperty("Label20")]
        private Label _Label20;
        internal virtual Label Label20 {
            get {
                return this._Label20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label20 = value;
            }
        }


        [AccessedThroughProperty("Label21")]
        private Label _Label21;
        internal virtual Label Label21 {
            get {
                return this._Label21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label21 = value;
            }
        }


        [AccessedThroughProperty("lbl_karte_no")]
        private Label _lbl_karte_no;
        internal virtual Label lbl_karte_no {
            get {
                return this._lbl_karte_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_karte_no = value;
            }
        }


        [AccessedThroughProperty("pnl_diagnosis_pf")]
        private Panel _pnl_diagnosis_pf;
        internal virtual Panel pnl_diagnosis_pf {
            get {
                return this._pnl_diagnosis_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_diagnosis_pf = value;
            }
        }


        [AccessedThroughProperty("GroupBox4")]
        private GroupBox _GroupBox4;
        internal virtual GroupBox GroupBox4 {
            get {
                return this._GroupBox4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._GroupBox4 = value;
            }
        }


        [AccessedThroughProperty("btn_do_last_diag2_pf")]
        private Button _btn_do_last_diag2_pf;
        internal virtual Button btn_do_last_diag2_pf {
            get {
                return this._btn_do_last_diag2_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_do_last_diag2_pf_Click);
                if (this._btn_do_last_diag2_pf != null) {
                    this._btn_do_last_diag2_pf.Click -= value2;
                }
                this._btn_do_last_diag2_pf = value;
                if (this._btn_do_last_diag2_pf != null) {
                    this._btn_do_last_diag2_pf.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("tbx_diagnosis2_pf")]
        private TextBox _tbx_diagnosis2_pf;
        internal virtual TextBox tbx_diagnosis2_pf {
            get {
                return this._tbx_diagnosis2_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._tbx_diagnosis2_pf = value;
            }
        }


        [AccessedThroughProperty("btn_set_today2")]
        private Button _btn_set_today2;
        internal virtual Button btn_set_today2 {
            get {
                return this._btn_set_today2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // The today and yesterday buttons for the two onset dates each have their own
                // Click handler, while the onset text boxes themselves have none wired here.
                EventHandler value2 = new EventHandler(this.btn_set_today2_Click);
                if (this._btn_set_today2 != null) {
                    this._btn_set_today2.Click -= value2;
                }
                this._btn_set_today2 = value;
                if (this._btn_set_today2 != null) {
                    this._btn_set_today2.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_set_yesterday2")]
        private Button _btn_set_yesterday2;
        internal virtual Button btn_set_yesterday2 {
            get {
                return this._btn_set_yesterday2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_set_yesterday2_Click);
                if (this._btn_set_yesterday2 != null) {
                    this._btn_set_yesterday2.Click -= value2;
                }
                this._btn_set_yesterday2 = value;
                if (this._btn_set_yesterday2 != null) {
                    this._btn_set_yesterday2.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_diagnosis2_pf")]
        private Button _btn_diagnosis2_pf;
        internal virtual Button btn_diagnosis2_pf {
            get {
                return this._btn_diagnosis2_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_diagnosis2_pf_Click);
                if (this._btn_diagnosis2_pf != null) {
                    this._btn_diagnosis2_pf.Click -= value2;
                }
                this._btn_diagnosis2_pf = value;
                if (this._btn_diagnosis2_pf != null) {
                    this._btn_diagnosis2_pf.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_onsetdate2_calender")]
        private Button _btn_onsetdate2_calender;
        internal virtual Button btn_onsetdate2_calender {
            get {
                return this._btn_onsetdate2_calender;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Each onset date has its own calendar button and Click handler.
                EventHandler value2 = new EventHandler(this.btn_onsetdate2_calender_Click);
                if (this._btn_onsetdate2_calender != null) {
                    this._btn_onsetdate2_calender.Click -= value2;
                }
                this._btn_onsetdate2_calender = value;
                if (this._btn_onsetdate2_calender != null) {
                    this._btn_onsetdate2_calender.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("Label10")]
        private Label _Label10;
        internal virtual Label Label10 {
            get {
                return this._Label10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label10 = value;
            }
        }


        [AccessedThroughProperty("Label12")]
        private Label _Label12;
        internal virtual Label Label12 {
            get {
                return this._Label12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label12 = value;
            }
        }


        [AccessedThroughProperty("tbx_onsetdate2_pf")]
        private TextBox _tbx_onsetdate2_pf;
        internal virtual TextBox tbx_onsetdate2_pf {
            get {
                return this._tbx_onsetdate2_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._tbx_onsetdate2_pf = value;
            }
        }


        [AccessedThroughProperty("GroupBox3")]
        private GroupBox _GroupBox3;
        internal virtual GroupBox GroupBox3 {
            get {
                return this._GroupBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._GroupBox3 = value;
            }
        }


        [AccessedThroughProperty("btn_do_last_diag1_pf")]
        private Button _btn_do_last_diag1_pf;
        internal virtual Button btn_do_last_diag1_pf {
            get {
                return this._btn_do_last_diag1_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_do_last_diag1_pf_Click);
                if (this._btn_do_last_diag1_pf != null) {
                    this._btn_do_last_diag1_pf.Click -= value2;
                }
                this._btn_do_last_diag1_pf = value;
                if (this._btn_do_last_diag1_pf != null) {
                    this._btn_do_last_diag1_pf.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("tbx_diagnosis1_pf")]
        private TextBox _tbx_diagnosis1_pf;
        internal virtual TextBox tbx_diagnosis1_pf {
            get {
                return this._tbx_diagnosis1_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._tbx_diagnosis1_pf = value;
            }
        }


        [AccessedThroughProperty("btn_set_today1")]
        private Button _btn_set_today1;
        internal virtual Button btn_set_today1 {
            get {
                return this._btn_set_today1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_set_today1_Click);
                if (this._btn_set_today1 != null) {
                    this._btn_set_today1.Click -= value2;
                }
                this._btn_set_today1 = value;
                if (this._btn_set_today1 != null) {
                    this._btn_set_today1.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_set_yesterday1")]
        private Button _btn_set_yesterday1;
        internal virtual Button btn_set_yesterday1 {
            get {
                return this._btn_set_yesterday1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_set_yesterday1_Click);
                if (this._btn_set_yesterday1 != null) {
                    this._btn_set_yesterday1.Click -= value2;
                }
                this._btn_set_yesterday1 = value;
                if (this._btn_set_yesterday1 != null) {
                    this._btn_set_yesterday1.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_diagnosis1_pf")]
        private Button _btn_diagnosis1_pf;
        internal virtual Button btn_diagnosis1_pf {
            get {
                return this._btn_diagnosis1_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_diagnosis1_pf_Click);
                if (this._btn_diagnosis1_pf != null) {
                    this._btn_diagnosis1_pf.Click -= value2;
                }
                this._btn_diagnosis1_pf = value;
                if (this._btn_diagnosis1_pf != null) {
                    this._btn_diagnosis1_pf.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_onsetdate1_calender")]
        private Button _btn_onsetdate1_calender;
        internal virtual Button btn_onsetdate1_calender {
            get {
                return this._btn_onsetdate1_calender;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                EventHandler value2 = new EventHandler(this.btn_onsetdate1_calender_Click);
                if (this._btn_onsetdate1_calender != null) {
                    this._btn_onsetdate1_calender.Click -= value2;
                }
                this._btn_onsetdate1_calender = value;
                if (this._btn_onsetdate1_calender != null) {
                    this._btn_onsetdate1_calender.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        internal virtual Label Label14 {
            get {
                return this._Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label14 = value;
            }
        }


        [AccessedThroughProperty("Label22")]
        private Label _Label22;
        internal virtual Label Label22 {
            get {
                return this._Label22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label22 = value;
            }
        }


        [AccessedThroughProperty("tbx_onsetdate1_pf")]
        private TextBox _tbx_onsetdate1_pf;
        internal virtual TextBox tbx_onsetdate1_pf {
            get {
                return this._tbx_onsetdate1_pf;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._tbx_onsetdate1_pf = value;
            }
        }


        [AccessedThroughProperty("pnl_DEBUG_ins")]
        private Panel _pnl_DEBUG_ins;
        internal virtual Panel pnl_DEBUG_ins {
            get {
                return this._pnl_DEBUG_ins;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_DEBUG_ins = value;
            }
        }


        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        internal virtual Label Label6 {
            get {
                return this._Label6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label6 = value;
            }
        }


        /// <summary>
        /// This setter only stores the reference; unlike most buttons in this form, no Click
        /// handler is wired here.
        /// </summary>
        [AccessedThroughProperty("btn_DEBUG_ins_calc")]
        private Button _btn_DEBUG_ins_calc;
        internal virtual Button btn_DEBUG_ins_calc {
            get {
                return this._btn_DEBUG_ins_calc;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._btn_DEBUG_ins_calc = value;
            }
        }


        [AccessedThroughProperty("lbl_DEBUG_inspayment")]
        private Label _lbl_DEBUG_inspayment;
        internal virtual Label lbl_DEBUG_inspayment {
            get {
                return this._lbl_DEBUG_inspayment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._lbl_DEBUG_inspayment = value;
            }
        }


        [AccessedThroughProperty("cbx_p2_ins_op")]
        private CheckBox _cbx_p2_ins_op;
        internal virtual CheckBox cbx_p2_ins_op {
            get {
                return this._cbx_p2_ins_op;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._cbx_p2_ins_op = value;
            }
        }


        [AccessedThroughProperty("pnl_p2_ins_setting_inpatient_count")]
        private Panel _pnl_p2_ins_setting_inpatient_count;
        internal virtual Panel pnl_p2_ins_setting_inpatient_count {
            get {
                return this._pnl_p2_ins_setting_inpatient_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._pnl_p2_ins_setting_inpatient_count = value;
            }
        }


        [AccessedThroughProperty("updown_p2_ins_inpatient_count")]
        private NumericUpDown _updown_p2_ins_inpatient_count;
        internal virtual NumericUpDown updown_p2_ins_inpatient_count {
            get {
                return this._updown_p2_ins_inpatient_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._updown_p2_ins_inpatient_count = value;
            }
        }


        [AccessedThroughProperty("Label23")]
        private Label _Label23;
        internal virtual Label Label23 {
            get {
                return this._Label23;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._Label23 = value;
            }
        }


        [AccessedThroughProperty("rbtn_p2_ins_outpatient")]
        private RadioButton _rbtn_p2_ins_outpatient;
        internal virtual RadioButton rbtn_p2_ins_outpatient {
            get {
                return this._rbtn_p2_ins_outpatient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._rbtn_p2_ins_outpatient = value;
            }
        }


        [AccessedThroughProperty("rbtn_p2_ins_inpatient")]
        private RadioButton _rbtn_p2_ins_inpatient;
        internal virtual RadioButton rbtn_p2_ins_inpatient {
            get {
                return this._rbtn_p2_ins_inpatient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                this._rbtn_p2_ins_inpatient = value;
            }
        }


        [AccessedThroughProperty("btn_copy_spec_detail")]
        private Button _btn_copy_spec_detail;
        internal virtual Button btn_copy_spec_detail {
            get {
                return this._btn_copy_spec_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Click goes to btn_copy_spec_detail_Click, using the same remove-then-add swap as
                // the other buttons.
                EventHandler value2 = new EventHandler(this.btn_copy_spec_detail_Click);
                if (this._btn_copy_spec_detail != null) {
                    this._btn_copy_spec_detail.Click -= value2;
                }
                this._btn_copy_spec_detail = value;
                if (this._btn_copy_spec_detail != null) {
                    this._btn_copy_spec_detail.Click += value2;
                }
            }
        }


        [AccessedThroughProperty("btn_sort_spec_detail")]
        private Button _btn_sort_spec_detail;
        internal virtual Button btn_sort_spec_detail {
            get {
                return this._btn_sort_spec_detail;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Click goes to btn_sort_spec_detail_Click, which calls sort_spec_detail_rows, the
                // same routine that a header sort reaches through BeforeSort.
                EventHandler value2 = new EventHandler(this.btn_sort_spec_detail_Click);
                if (this._btn_sort_spec_detail != null) {
                    this._btn_sort_spec_detail.Click -= value2;
                }
                this._btn_sort_spec_detail = value;
                if (this._btn_sort_spec_detail != null) {
                    this._btn_sort_spec_detail.Click += value2;
                }
            }
        }


        /// <summary>
        /// Fixed colours set in the constructor. single_header paints rows 2 and 3 with
        /// ohScenesCornerPoints1 and gives the merged item cells of odd rows the fore colour
        /// ohScenesCornerPoints2.
        /// </summary>
        private readonly Color ohScenesCornerPoints1;
        private readonly Color ohScenesCornerPoints1A;
        private readonly Color ohScenesCornerPoints2;
        private readonly Color ohScenesCornerPoints2A;
        private readonly Color ohScenesCornerPoints1C;
        private readonly Color ohScenesCornerPoints2C;
        /// <summary>
        /// Filled once by the static constructor. The four o_scheme_* names are looked up in
        /// flx.Styles by c1fg_contents_OwnerDrawCell, and ohSceneCornerSelectGrid is inserted into
        /// the incomplete-input prompt in save_spec.
        /// </summary>
        private static readonly string o_scheme_right;
        private static readonly string o_scheme_left_up;
        private static readonly string o_scheme_left_down;
        private static readonly string o_scheme_left_cost;
        private static readonly string ohSceneCornerSelectGrid;
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && this.components != null) {
                    this.components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }
        /// <summary>
        /// Spec id given to the constructor, or -1 for a new spec. Load uses it to choose the title
        /// and to decide whether to call load_spec and load_spec_detail. get_spec_num returns ""
        /// for -1 without a query, and btn_ok passes the id to can_save_spec.
        /// </summary>
        private int o_flag_transfer;
        /// <summary>
        /// Copy of the constructor's ParamBizSys; it starts as "".
        /// </summary>
        private string ohBizSysPeaks8;

        /// <summary>
        /// Owner and pet records handed to the constructor. The pet record's abd value is the price
        /// rank in get_ryokin_price_by_rank, and another of its values is placed in the query built
        /// by get_today_sales.
        /// </summary>
        private global::w.CustomerRecord ohOwnerItem;

        private global::w.PetRecord ohKarteItem;
        /// <summary>
        /// Number of the spec being edited. It is "" for a new spec, and also when the lookup in
        /// get_spec_num fails or finds DBNull.
        /// </summary>
        private string ohSpecNum;
        /// <summary>
        /// Rows of MST_RYOKIN. load_ryokin_table clears and refills it. The category buttons,
        /// input_element_by_selectget, the price lookup and the detail tooltip all query it with
        /// DataTable.Select, and it stays empty if loading failed.
        /// </summary>
        private DataTable ohTableVFD;
        /// <summary>
        /// Rows of MST_RYOKIN_CATEGORY, filled by load_ryokin_category_table and read by
        /// get_category_new_id and get_category_item_id.
        /// </summary>
        private DataTable ohTableVFD_caption;
        private Dictionary<int, string> ohDictionaryColMontext;
        private DataTable ohTableDisplatTax;
        /// <summary>
        /// The rows currently on display. Load, a direct category click and
        /// input_element_by_selectget each replace it with a fresh Select result before passing it
        /// to DisplatContents or output_element_by_selectget.
        /// </summary>
        private DataRow[] ohRowsDisplatTax;
        /// <summary>
        /// Starts at 1 and becomes the fixed header row count in single_header.
        /// </summary>
        private int ohIncrimentalPerson;
        [AccessedThroughProperty("frm_item")]
        private DropDownItems _frm_item;

        /// <summary>
        /// Holds the DropDownItems popup opened by a category button. Setting a new popup first
        /// unhooks FormClosed from the previous one, so only the current popup reports its closing
        /// to frm_item_FormClosed.
        /// </summary>
        private DropDownItems frm_item {
            get {
                return this._frm_item;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                FormClosedEventHandler value2 = new FormClosedEventHandler(this.frm_item_FormClosed);
                if (this._frm_item != null) {
                    this._frm_item.FormClosed -= value2;
                }
                this._frm_item = value;
                if (this._frm_item != null) {
                    this._frm_item.FormClosed += value2;
                }
            }
        }


        /// <summary>
        /// Tag id of the last category button clicked, or -1 until one is clicked. It is set before
        /// the click branches, so it is updated both when the popup opens and when the direct
        /// filter runs.
        /// </summary>
        private int dbtn_dropdown_Index;
        /// <summary>
        /// Text that load_spec_option_text builds from four option flags; it starts as "".
        /// </summary>
        private string ohSpecNumSelected;
        private List<object[]> ohToroailEXInitList;
        private string app_path;
        private string temp_insurancekarte_folder;
        private int temp_reflect_contents_price_counter;
        private string init_sp_name;
        private bool bln_clear_spec_table;
        /// <summary>
        /// Cache of the MST_VET table for get_vet_name. Null means not yet loaded; the first call
        /// fills it, and later calls reuse it for the life of the dialog.
        /// </summary>
        private DataTable ohTableInsurances;
        /// <summary>
        /// Cell text captured by c1fg_spec_detail_StartEdit before any conversion. It is written
        /// back when validation or a confirmation rejects the new entry.
        /// </summary>
        private string tempSpecDetailGridValue;
        /// <summary>
        /// Tooltips for the contents grid and the detail grid. Both stay null until
        /// init_contents_tooltip and init_detail_tooltip run in load_retuner, so the mouse enter
        /// and leave handlers rely on Load having run.
        /// </summary>
        private C1.Win.C1SuperTooltip.C1SuperTooltip c1SuperTooltip1;
        private C1.Win.C1SuperTooltip.C1SuperTooltip c1SuperTooltip2;
        private readonly string ohJtPerId;
        private int ohCalcPrivIns;
        /// <summary>
        /// When false, c1fg_spec_detail_MouseEnterCell hides the detail tooltip instead of building
        /// one. It starts true.
        /// </summary>
        private bool ohMoveBene;
        private string ohSpecListColCost;

        private string ohSpecListColTax;

        /// <summary>
        /// Runs once, before the type is first used, so the five static style and text names are in
        /// place before any instance is built or drawn.
        /// </summary>
        static DialogEkarteAccont() {
            o_scheme_right = (string)global::g.kk.zkq();
            o_scheme_left_up = (string)global::g.kk.zkr();
            o_scheme_left_down = (string)global::g.kk.zks();
            o_scheme_left_cost = (string)global::g.kk.zkt();
            ohSceneCornerSelectGrid = (string)global::g.kk.zku();
        }

        /// <summary>
        /// The Load handler is hooked and the fields get their defaults first. InitializeComponent
        /// then builds the controls, and only after that are the parameters stored. Nothing here
        /// reads the parameters until Load, which runs when the form is first shown, so storing
        /// them last is enough. o_flag_transfer starts at -1 and is then overwritten by
        /// ParamSpecId.
        /// </summary>
        internal DialogEkarteAccont(int ParamSpecId, string ParamBizSys, global::w.CustomerRecord ParamOwnerItem, global::w.PetRecord ParamKarteItem) {
            this.Load += new EventHandler(this.DialogEkarteAccont_Load);
            this.ohScenesCornerPoints1 = Color.FromArgb(255, 230, 255);
            this.ohScenesCornerPoints1A = Color.FromArgb(238, 255, 238);
            this.ohScenesCornerPoints2 = Color.FromArgb(0, 96, 0);
            this.ohScenesCornerPoints2A = Color.FromArgb(255, 230, 255);
            this.ohScenesCornerPoints1C = Color.FromArgb(238, 255, 238);
            this.ohScenesCornerPoints2C = Color.FromArgb(240, 240, 255);
            this.o_flag_transfer = -1;
            this.ohBizSysPeaks8 = "";
            this.ohSpecNum = "";
            this.ohTableVFD = new DataTable();
            this.ohTableVFD_caption = new DataTable();
            this.ohDictionaryColMontext = new Dictionary<int, string>();
            this.ohTableDisplatTax = new DataTable();
            this.ohIncrimentalPerson = 1;
            this.dbtn_dropdown_Index = -1;
            this.ohSpecNumSelected = "";
            this.ohToroailEXInitList = new List<object[]>();
            this.temp_reflect_contents_price_counter = 0;
            this.init_sp_name = "";
            this.bln_clear_spec_table = false;
            this.ohTableInsurances = null;
            this.tempSpecDetailGridValue = "";
            this.c1SuperTooltip1 = null;
            this.c1SuperTooltip2 = null;
            this.ohJtPerId = (string)global::g.kk.zkn();
            this.ohCalcPrivIns = 1;
            this.ohMoveBene = true;
            this.ohSpecListColCost = (string)global::g.kk.zko();
            this.ohSpecListColTax = (string)global::g.kk.zkp();
            this.InitializeComponent();
            this.o_flag_transfer = ParamSpecId;
            this.ohBizSysPeaks8 = ParamBizSys;
            this.ohOwnerItem = ParamOwnerItem;
            this.ohKarteItem = ParamKarteItem;
        }

        /// <summary>
        /// load_retuner reads common data, karte info and the spec number and creates the tooltips.
        /// load_flexgrid then fills both master tables, and load_set_spec follows. For an existing
        /// spec, the spec header and its details are loaded after the contents are displayed, so
        /// the detail grid is filled last.
        /// </summary>
        private void DialogEkarteAccont_Load(object sender, EventArgs e) {
            this.load_retuner();
            this.load_flexgrid();
            this.load_set_spec();
            // This filter reads ohTableVFD, so it must come after load_flexgrid. Any earlier, the
            // table would be empty and Select would return no rows.
            this.ohRowsDisplatTax = this.ohTableVFD.Select((string)global::g.kk.zkm());
            this.DisplatContents();
            // -1 means a new spec and gets the other title. Any other id reloads that spec and its
            // detail rows.
            if ((this.o_flag_transfer != -1)) {
                this.Text = (string)global::g.kk.azdu();
                this.load_spec(this.o_flag_transfer);
                this.load_spec_detail(this.o_flag_transfer);
                return;
            }
            this.Text = (string)global::g.kk.azdv();
            return;
        }

        /// <summary>
        /// Fills ohSpecNum from o_flag_transfer, which by now holds the constructor's id; for -1 it
        /// stays "" and no query runs. The two tooltips are created here, so the grid mouse
        /// handlers find them non-null.
        /// </summary>
        private void load_retuner() {
            this.input_load_common_data();
            this.load_karte_info();
            this.ohSpecNum = this.get_spec_num(this.o_flag_transfer);
            this.load_returner_Event();
            this.load_returner_Eval();
            this.init_contents_tooltip();
            this.init_detail_tooltip();
        }

        /// <summary>
        /// Refills ohTableVFD and then ohTableVFD_caption. Each method clears its table first, so
        /// calling this again replaces the rows rather than adding duplicates.
        /// </summary>
        private void load_flexgrid() {
            this.load_ryokin_table();
            this.load_ryokin_category_table();
        }

        /// <summary>
        /// Three gates run in order: can_save_spec for the current id, a Yes/No prompt whose
        /// default is No (Button2) so that pressing Enter does not confirm, and then save_spec.
        /// DialogResult becomes OK only when save_spec returns true; after any earlier refusal,
        /// DialogResult is left unset.
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e) {
            if (!this.can_save_spec(this.o_flag_transfer)) {
                return;
            }
            if (MessageBox.Show((string)global::g.kk.azdt(), (string)global::g.kk.agnj(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes) {
                return;
            }
            if (this.save_spec()) {
                this.DialogResult = DialogResult.OK;
            }
        }

        /// <summary>
        /// Setting DialogResult on a form shown with ShowDialog closes it and reports Cancel;
        /// nothing is saved.
        /// </summary>
        private void btn_close_Click(object sender, EventArgs e) {
            this.DialogResult = DialogResult.Cancel;
        }

        /// <summary>
        /// Clears the table first so a reload replaces its rows. The query is joined from fixed
        /// text and the MST_RYOKIN name and runs on ConnectionString2; the adapter opens and closes
        /// the connection itself. Any exception is recorded and cleared, so a failed load leaves
        /// the table empty instead of reaching Load.
        /// </summary>
        private void load_ryokin_table() {
            this.ohTableVFD.Clear();
            try {
                SqlDataAdapter RyokinAdapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_RYOKIN + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
                RyokinAdapter.Fill(this.ohTableVFD);
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        private void load_ryokin_category_table() {
            this.ohTableVFD_caption.Clear();
            try {
                // Same pattern as load_ryokin_table, for MST_RYOKIN_CATEGORY and with no trailing
                // clause after the table name. A failure leaves ohTableVFD_caption empty, and
                // get_category_new_id then throws on its [0] index.
                SqlDataAdapter CategoryAdapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_RYOKIN_CATEGORY, global::w.ac.ConnectionString2);
                CategoryAdapter.Fill(this.ohTableVFD_caption);
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Resets a grid to one fixed header row, whole-row selection and no merging, which undoes
        /// what single_header sets up.
        /// </summary>
        private void init_grid(C1.Win.C1FlexGrid.C1FlexGrid ParamGrid) {
            ParamGrid.Rows.Fixed = 1;
            ParamGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row;
            ParamGrid.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.None;
        }

        /// <summary>
        /// Lays rows out in pairs. With ohIncrimentalPerson at 1, row 0 is the header. Rows 1, 4,
        /// 5, 8, 9 and so on get the Alternate back colour (i % 4 is 0 or 1), and rows 2, 3, 6, 7
        /// and so on get the Normal one.
        /// </summary>
        private void single_header(C1.Win.C1FlexGrid.C1FlexGrid ParamGrid) {
            ParamGrid.Rows.Fixed = this.ohIncrimentalPerson;
            for (int i = ParamGrid.Rows.Fixed; i <= ParamGrid.Rows.Count - 1; i++) {
                if (i % 4 == 0 | i % 4 == 1) {
                    ParamGrid.Rows[i].StyleNew.BackColor = ParamGrid.Styles.Alternate.BackColor;
                } else {
                    ParamGrid.Rows[i].StyleNew.BackColor = ParamGrid.Styles.Normal.BackColor;
                }
            }
            // With more than four rows, the cursor moves to row 3 and rows 2 and 3 take
            // ohScenesCornerPoints1. Rows[n].Style is read here rather than StyleNew; it is
            // non-null because the loop above already gave every non-fixed row its own style.
            if (ParamGrid.Rows.Count > 4) {
                ParamGrid.Row = 3;
                ParamGrid.Rows[2].Style.BackColor = this.ohScenesCornerPoints1;
                ParamGrid.Rows[3].Style.BackColor = this.ohScenesCornerPoints1;
            }
            // Custom merging merges only the ranges added to MergedRanges, so the three steps
            // below define the whole merged layout.
            ParamGrid.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom;
            // Row 1, columns 1 to 4, becomes one cell holding the value of g.kk.zkd(), aligned
            // left and centred vertically.
            C1.Win.C1FlexGrid.CellRange range = ParamGrid.GetCellRange(1, 1, 1, 4);
            ParamGrid.MergedRanges.Add(range);
            range.Data = global::g.kk.zkd();
            range.StyleNew.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter;
            // Column 0 is merged across each even/odd pair of rows. With 6 rows the pairs are
            // (0,1), (2,3) and (4,5), so each pair shares one column-0 cell.
            for (int i = 0; i <= ParamGrid.Rows.Count - 2; i++) {
                if (i % 2 == 0) {
                    // Row i is merged with row i+1; the loop stops before the last row so the
                    // pair stays within the grid.
                    range = ParamGrid.GetCellRange(i, 0, i + 1, 0);
                    ParamGrid.MergedRanges.Add(range);
                }
            }
            // In each odd row from Rows.Fixed on, columns 1 to 4 merge into one cell drawn in
            // ohScenesCornerPoints2. With Fixed at 1 and 6 rows, that means rows 1, 3 and 5.
            for (int i = ParamGrid.Rows.Fixed; i <= ParamGrid.Rows.Count - 1; i++) {
                if (i % 2 == 1) {
                    range = ParamGrid.GetCellRange(i, 1, i, 4);
                    ParamGrid.MergedRanges.Add(range);
                    range.StyleNew.ForeColor = this.ohScenesCornerPoints2;
                }
            }
        }

        /// <summary>
        /// Returns 0 when w.EtcFunction.xet() reports ProductType.Light or ProductType.Standard,
        /// and returns the input unchanged for any other product type. For example, a discount of
        /// 10 becomes 0 on Light but stays 10 otherwise.
        /// </summary>
        private decimal get_discount_for_product(decimal ParamDiscount) {
            switch (global::w.EtcFunction.xet()) {
                case global::w.ac.ProductType.Light:
                case global::w.ac.ProductType.Standard:
                    ParamDiscount = 0m;
                    break;
            }
            return ParamDiscount;
        }

        /// <summary>
        /// Only an OK result redraws the contents; cancelling the display-type dialog leaves the
        /// grid as it was.
        /// </summary>
        private void btn_ryokin_disp_type_Click(object sender, EventArgs e) {
            DialogRyokinDispType SelectMode = new DialogRyokinDispType();
            if (SelectMode.ShowDialog(this) == DialogResult.OK) {
                this.DisplatContents();
            }
        }

        /// <summary>
        /// The cast to Button requires the DropDownButton category controls to derive from Button.
        /// Tag goes through ToString and then ToInteger, so a null or non-numeric Tag throws before
        /// anything else happens.
        /// </summary>
        private void dbtn_consult_categories_MouseClick(object sender, MouseEventArgs e) {
            Button targetButton = ((Button)(sender));
            int targetID = Conversions.ToInteger(targetButton.Tag.ToString());
            this.dbtn_dropdown_Index = targetID;
            // The rightmost 25 pixels act as the drop-down arrow. On a 120-pixel button, an e.X of
            // 95 or more opens the popup list; anything left of that filters ohTableVFD directly
            // by this category id.
            if ((e.X >= (targetButton.Width - 25))) {
                // (-1, Height - 2) in button coordinates, converted to screen coordinates, puts
                // the popup's corner one pixel left of the button and 2 pixels above its bottom
                // edge. The popup is given the button's width.
                System.Drawing.Point ps = new System.Drawing.Point(-1, (targetButton.Height - 2));
                System.Drawing.Point point;
                point = targetButton.PointToScreen(ps);
                List<string[]> DisplatInitList = this.get_consults_list(targetID);
                List<string> DisplatList = new List<string>();
                List<string> DisplatIDList = new List<string>();
                int index1 = 0;
                int toindex1 = DisplatInitList.Count - 1;
                // Each entry from get_consults_list is [text, id]. The entries are split into two
                // parallel arrays, so index k of the display list matches index k of the id list.
                for (int i1 = index1; i1 <= toindex1; ++i1) {
                    DisplatList.Add(DisplatInitList[i1][0]);
                    DisplatIDList.Add(DisplatInitList[i1][1]);
                }
                // Assigning through the property hooks FormClosed on the new popup and unhooks it
                // from any earlier one.
                this.frm_item = new DropDownItems(point, targetButton.Width, DisplatList.ToArray(), DisplatIDList.ToArray());
                this.frm_item.Show();
            } else {
                // On a direct click, ohRowsDisplatTax becomes the ohTableVFD rows matching a
                // filter built from g.kk.zef() and the id, and output_element_by_selectget shows
                // them.
                this.ohRowsDisplatTax = this.ohTableVFD.Select((string)global::g.kk.zef() + Conversions.ToString(targetID));
                this.output_element_by_selectget(this.ohRowsDisplatTax);
            }
        }

        /// <summary>
        /// Queries MST_RYOKIN_CATEGORY for one category id. When the first row's g.kk.zjy() flag is
        /// true, every returned row becomes a [text, id] pair; otherwise a single pair of
        /// g.kk.ylh() and that row's g.kk.zei() column is returned. With no row at all, Rows[0]
        /// throws; the finally block still disposes the adapter and the exception goes to the
        /// caller.
        /// </summary>
        private List<string[]> get_consults_list(int ParamTargetID) {
            List<string[]> idList = new List<string[]>();
            string forTargetSelectSQL = (string)global::g.kk.ypv() + global::w.ac.MST_RYOKIN_CATEGORY + (string)global::g.kk.zjx() + Conversions.ToString(ParamTargetID);
            System.Data.SqlClient.SqlDataAdapter DisplatAdapter = new System.Data.SqlClient.SqlDataAdapter(forTargetSelectSQL, global::w.ac.ConnectionString2);
            try {
                System.Data.DataTable DisplatTable = new System.Data.DataTable();
                DisplatAdapter.Fill(DisplatTable);
                if (Conversions.ToBoolean(DisplatTable.Rows[0][(string)global::g.kk.zjy()])) {
                    foreach (System.Data.DataRow targetRow in DisplatTable.Rows) {
                        string[] targetArray = new string[] {
                                Conversions.ToString(targetRow[(string)global::g.kk.zjz()]),
                                Conversions.ToString(targetRow[(string)global::g.kk.zeh()])
                            };
                        idList.Add(targetArray);
                    }
                } else {
                    idList.Add(new string[] {
                                (string)global::g.kk.ylh(),
                                Conversions.ToString(DisplatTable.Rows[0][(string)global::g.kk.zei()])
                            });
                }
            } finally {
                DisplatAdapter.Dispose();
            }
            return idList;
        }

        /// <summary>
        /// Reads only the flag that get_consults_list branches on, taken from the first row for the
        /// id. It throws in the same way when no row matches.
        /// </summary>
        private bool get_category_flag(int ParamTargetID) {
            bool categoryFlag = false;
            string forTargetSelectSQL = (string)global::g.kk.ypv() + global::w.ac.MST_RYOKIN_CATEGORY + (string)global::g.kk.zjx() + Conversions.ToString(ParamTargetID);
            SqlDataAdapter CategoryAdapter = new SqlDataAdapter(forTargetSelectSQL, global::w.ac.ConnectionString2);
            try {
                DataTable CategoryTable = new DataTable();
                CategoryAdapter.Fill(CategoryTable);
                categoryFlag = Conversions.ToBoolean(CategoryTable.Rows[0][(string)global::g.kk.zjy()]);
            } finally {
                CategoryAdapter.Dispose();
            }
            return categoryFlag;
        }

        /// <summary>
        /// -1 means no row is chosen, and nothing happens. The bounds are integers built by joining
        /// decimal digits. For ParamSelectGetArray 3 and row 4, the lower value is "3", "4" and
        /// g.kk.zjs() run through ToInteger, and the upper value uses row+1, i.e. "3", "5" and the
        /// same suffix. ToInteger throws if the joined text is not a number or exceeds the Int32
        /// range.
        /// </summary>
        private void input_element_by_selectget(int ParamSelectGetArray, int ParamSelectGetRow) {
            if ((ParamSelectGetRow != -1)) {
                int forShinteiSelectGetRow = Conversions.ToInteger(Conversions.ToString(ParamSelectGetArray) + Conversions.ToString(ParamSelectGetRow) + (string)global::g.kk.zjs());
                int forKofuRow;
                // From row 9 up, the upper bound does not use row+1 (9 + 1 = 10 would add a
                // digit). Instead it joins the array number with g.kk.zjt(), and the filter is
                // joined with g.kk.zjw() rather than g.kk.zjv().
                if ((ParamSelectGetRow < 9)) {
                    forKofuRow = Conversions.ToInteger(Conversions.ToString(ParamSelectGetArray) + Conversions.ToString((ParamSelectGetRow + 1)) + (string)global::g.kk.zjs());
                } else {
                    forKofuRow = Conversions.ToInteger(Conversions.ToString(ParamSelectGetArray) + (string)global::g.kk.zjt());
                }
                if ((ParamSelectGetRow < 9)) {
                    this.ohRowsDisplatTax = this.ohTableVFD.Select((string)global::g.kk.zju() + Conversions.ToString(forShinteiSelectGetRow) + (string)global::g.kk.zjv() + Conversions.ToString(forKofuRow));
                } else {
                    this.ohRowsDisplatTax = this.ohTableVFD.Select((string)global::g.kk.zju() + Conversions.ToString(forShinteiSelectGetRow) + (string)global::g.kk.zjw() + Conversions.ToString(forKofuRow));
                }
                this.output_element_by_selectget(this.ohRowsDisplatTax);
            }
        }

        /// <summary>
        /// Reads one text value, column g.kk.zis(), from the first row of the query built around
        /// w.ac.w9 on ConnectionString1, and splits it into lines on g.kk.ypq(). Rows[0] throws
        /// when the query returns nothing; the adapter is still disposed, and the exception goes to
        /// the caller.
        /// </summary>
        private void load_spec_option_text() {
            string optionText = "";
            SqlDataAdapter OptionAdapter = new SqlDataAdapter((string)global::g.kk.zir() + global::w.ac.w9 + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1);
            try {
                DataTable OptionTable = new DataTable();
                OptionAdapter.Fill(OptionTable);
                optionText = Conversions.ToString(OptionTable.Rows[0][(string)global::g.kk.zis()]);
            } finally {
                OptionAdapter.Dispose();
            }
            string[] optionLines = Strings.Split(optionText, (string)global::g.kk.ypq(), -1, CompareMethod.Binary);
            bool option1 = false;
            bool option2 = false;
            bool option3 = false;
            bool option4 = false;
            // Each line sets at most one option. The else-if chain stops at the first of the four
            // markers the line contains, and that option becomes whether the same line also
            // contains g.kk.ziu(). A later line with the same marker overwrites the earlier
            // result, and an option that no line mentions stays false.
            foreach (string optionLine in optionLines) {
                if (optionLine.Contains((string)global::g.kk.zit())) {
                    option1 = optionLine.Contains((string)global::g.kk.ziu());
                } else if (optionLine.Contains((string)global::g.kk.ziv())) {
                    option2 = optionLine.Contains((string)global::g.kk.ziu());
                } else if (optionLine.Contains((string)global::g.kk.ziw())) {
                    option3 = optionLine.Contains((string)global::g.kk.ziu());
                } else if (optionLine.Contains((string)global::g.kk.zix())) {
                    option4 = optionLine.Contains((string)global::g.kk.ziu());
                }
            }
            // All four options true gives g.kk.ziy(), and all false gives g.kk.ziz(). Any mix
            // starts from g.kk.zja() and adds pieces in the order option1, option4, option3,
            // option2: options 1 and 4 always add one of two pieces, while options 3 and 2 add a
            // piece only when true. g.kk.xtr() is appended in every case. Example: only option2
            // true gives zja, zjb, zjd, zjg, xtr.
            if (option1 & option2 & option3 & option4) {
                this.ohSpecNumSelected = (string)global::g.kk.ziy();
            } else if (!option1 & !option2 & !option3 & !option4) {
                this.ohSpecNumSelected = (string)global::g.kk.ziz();
            } else {
                this.ohSpecNumSelected = (string)global::g.kk.zja();
                this.ohSpecNumSelected = this.ohSpecNumSelected + (!option1 ? (string)global::g.kk.zjb() : (string)global::g.kk.zjc());
                this.ohSpecNumSelected = this.ohSpecNumSelected + (!option4 ? (string)global::g.kk.zjd() : (string)global::g.kk.zje());
                if (option3) {
                    this.ohSpecNumSelected = this.ohSpecNumSelected + (string)global::g.kk.zjf();
                }
                if (option2) {
                    this.ohSpecNumSelected = this.ohSpecNumSelected + (string)global::g.kk.zjg();
                }
            }
            this.ohSpecNumSelected = this.ohSpecNumSelected + (string)global::g.kk.xtr();
        }

        /// <summary>
        /// Price for a row id at the pet's rank, ohKarteItem.abd. Rank 0, no matching row, or a
        /// DBNull cell all give g.kk.ylh(). Otherwise the value comes from the column named
        /// g.kk.zht() followed by the rank number, so rank 3 reads column zht()+"3". A rank with no
        /// such column makes the indexer throw, and nothing here catches that.
        /// </summary>
        private string get_ryokin_price_by_rank(int ParamRow, string ParamRyokinId) {
            int rank = this.ohKarteItem.abd;
            string price;
            if (rank == 0) {
                price = (string)global::g.kk.ylh();
            } else {
                // The id is placed between g.kk.yzk() and g.kk.ydw() in the filter, and only the
                // first matching row is read.
                DataRow[] ryokinRows = this.ohTableVFD.Select((string)global::g.kk.yzk() + ParamRyokinId + (string)global::g.kk.ydw());
                if (ryokinRows.Length == 0) {
                    price = (string)global::g.kk.ylh();
                } else if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(ryokinRows[0][(string)global::g.kk.zht() + Conversions.ToString(rank)]))) {
                    price = Conversions.ToString(ryokinRows[0][(string)global::g.kk.zht() + Conversions.ToString(rank)]);
                } else {
                    price = (string)global::g.kk.ylh();
                }
            }
            return price;
        }

        /// <summary>
        /// Any exception from the steps below is shown with its message and turns the result into
        /// false, so the caller never receives an exception from saving.
        /// </summary>
        private bool save_spec() {
            bool result = false;
            try {
                // Short-circuit order means the prompt appears only for incomplete input; complete
                // input goes straight on, and for incomplete input only a Yes answer continues.
                // check_spec_input may then refuse, and an insert_spec failure gets its own
                // message.
                if (!this.is_input_complete() && MessageBox.Show((string)global::g.kk.yyr() + ohSceneCornerSelectGrid + (string)global::g.kk.yys(), "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes) {
                    return false;
                }
                if (!this.check_spec_input()) {
                    return false;
                }
                if (!this.insert_spec()) {
                    MessageBox.Show((string)global::g.kk.asgs(), (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return false;
                }
                result = true;
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                MessageBox.Show((string)global::g.kk.azdq() + ex.Message, (string)global::g.kk.azdr(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                result = false;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        /// <summary>
        /// Returns column g.kk.zei() of the first caption row for the category id, as text. No
        /// matching row makes the [0] index throw, and nothing here catches it.
        /// </summary>
        private string get_category_new_id(int ParamCategoryId) {
            return this.ohTableVFD_caption.Select((string)global::g.kk.zef() + Conversions.ToString(ParamCategoryId))[0][(string)global::g.kk.zei()].ToString();
        }

        /// <summary>
        /// Looks up a category and item number pair in ohTableVFD_caption and returns column
        /// g.kk.zeh() of the first match. It returns "" when nothing matches or when the lookup
        /// throws.
        /// </summary>
        private string get_category_item_id(int ParamCategoryId, int ParamItemNo) {
            string itemId = "";
            try {
                DataRow[] categoryRows = this.ohTableVFD_caption.Select((string)global::g.kk.zef() + Conversions.ToString(ParamCategoryId) + (string)global::g.kk.zeg() + Conversions.ToString(ParamItemNo));
                if (categoryRows.Length != 0) {
                    itemId = categoryRows[0][(string)global::g.kk.zeh()].ToString();
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return itemId;
        }

        /// <summary>
        /// Chooses one of five shapes by the text's byte length in the encoding named by
        /// g.kk.zcx(), using cut points 46, 48, 54 and 56 passed to GetStrPosFromByteAry. The
        /// ranges do not overlap, so testing over-56 before the smaller limits does not change the
        /// outcome. Example: 50 bytes takes the byteCount &lt;= pos3 branch.
        /// </summary>
        private string split_text_by_bytes(string ParamText) {
            byte[] textBytes = Encoding.GetEncoding((string)global::g.kk.zcx()).GetBytes(ParamText);
            int byteCount = textBytes.Length;
            string result = (string)global::g.kk.zeb();
            int pos1 = 46;
            int pos3 = 54;
            int pos2 = 48;
            int pos4 = 56;
            // result already holds g.kk.zeb(), so this branch only restates the default for 46
            // bytes or fewer; every length falls into exactly one branch.
            if (byteCount <= pos1) {
                result = (string)global::g.kk.zeb();
            } else if (byteCount > pos4) {
                // Above 56 bytes, the pieces are joined in the order 46, 48, 54, 56.
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos1))
                    + (string)global::g.kk.zae()
                    + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos2))
                    + (string)global::g.kk.zae()
                    + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos3))
                    + (string)global::g.kk.zae()
                    + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos4));
            } else if (byteCount <= pos2) {
                // 47 or 48 bytes: the piece at 46 followed by g.kk.zec().
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos1)) + (string)global::g.kk.zec();
            } else if (byteCount <= pos3) {
                // 49 to 54 bytes: the pieces at 46 and 48, joined by g.kk.zed() and closed by
                // g.kk.zee().
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos1)) + (string)global::g.kk.zed() + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos2)) + (string)global::g.kk.zee();
            } else if (byteCount <= pos4) {
                // 55 or 56 bytes: the pieces at 46, 48 and 54, joined by g.kk.zae() and closed by
                // g.kk.zee(). Unlike the longest case, no piece at 56 is added.
                result = Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos1))
                    + (string)global::g.kk.zae()
                    + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos2))
                    + (string)global::g.kk.zae()
                    + Conversions.ToString(global::w.EtcFunction.GetStrPosFromByteAry(textBytes, pos3))
                    + (string)global::g.kk.zee();
            }
            return result;
        }

        /// <summary>
        /// Builds a TBL_SALES query from fixed fragments, a value taken from ohKarteItem and a
        /// date, and runs it on ConnectionString1. Any failure is recorded and cleared, which gives
        /// an empty table; the using block disposes the adapter either way.
        /// </summary>
        private DataTable get_today_sales() {
            DataTable salesTable = new DataTable();
            try {
                StringBuilder sql = new StringBuilder();
                sql.Append((string)global::g.kk.ypv() + global::w.ac.TBL_SALES + (string)global::g.kk.zhu());
                sql.Append((string)global::g.kk.ypz() + Conversions.ToString(this.ohKarteItem.w));
                sql.Append((string)global::g.kk.ahub());
                sql.Append((string)global::g.kk.zhx());
                // The date is today's system date formatted with g.kk.ydn(), so the rows returned
                // depend on the day this runs.
                sql.Append((string)global::g.kk.zhw() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.ydw());
                sql.Append((string)global::g.kk.zdp());
                using (SqlDataAdapter SalesAdapter = new SqlDataAdapter(sql.ToString(), global::w.ac.ConnectionString1)) {
                    SalesAdapter.Fill(salesTable);
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return salesTable;
        }

        /// <summary>
        /// Joins TBL_SALES with TBL_SALES_DETAIL for ParamId and today's date, and keeps at most
        /// one row. The result starts as a schema-only Clone of what was read, and only the first
        /// row, if any, is imported; three matches return a table holding just the first. The
        /// returned Copy is independent of the local tables, and any error gives an empty table.
        /// </summary>
        private DataTable get_today_sales_detail(int ParamId) {
            DataTable resultTable = new DataTable();
            try {
                StringBuilder sql = new StringBuilder();
                sql.Append((string)global::g.kk.zdk() + global::w.ac.TBL_SALES + (string)global::g.kk.ypw());
                sql.Append((string)global::g.kk.you() + global::w.ac.TBL_SALES_DETAIL + (string)global::g.kk.ypx());
                sql.Append((string)global::g.kk.zdl());
                sql.Append((string)global::g.kk.ypz() + Conversions.ToString(ParamId));
                sql.Append((string)global::g.kk.zdm());
                sql.Append((string)global::g.kk.zdn());
                sql.Append((string)global::g.kk.zdo() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.yoz());
                sql.Append((string)global::g.kk.zdp());
                using (DataTable loadTable = new DataTable()) {
                    using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1)) {
                        // The connection is opened explicitly because the command runs through
                        // ExecuteReader rather than an adapter. The using block closes it after
                        // Load has read the rows.
                        cn.Open();
                        SqlCommand cmd = cn.CreateCommand();
                        cmd.CommandText = sql.ToString();
                        loadTable.Load(cmd.ExecuteReader());
                    }
                    resultTable = loadTable.Clone();
                    if (loadTable.Rows.Count > 0) {
                        resultTable.ImportRow(loadTable.Rows[0]);
                    }
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return resultTable.Copy();
        }

        /// <summary>
        /// Returns the name column, g.kk.zdi(), of the first MST_VET row matching the id after
        /// sorting by g.kk.zdh(), or "" when none match. The table is loaded once and cached in
        /// ohTableInsurances. Because the field is set before Fill, a failed Fill leaves an empty
        /// cache that later calls do not reload.
        /// </summary>
        private string get_vet_name(string ParamVetId) {
            string vetName = "";
            if (this.ohTableInsurances == null) {
                this.ohTableInsurances = new DataTable();
                using (SqlDataAdapter VetAdapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.MST_VET + (string)global::g.kk.zdd(), global::w.ac.ConnectionString2)) {
                    VetAdapter.Fill(this.ohTableInsurances);
                }
            }
            DataRow[] vetRows = this.ohTableInsurances.Select((string)global::g.kk.zdg() + ParamVetId + (string)global::g.kk.ydw(), (string)global::g.kk.zdh());
            if (vetRows.Length > 0) {
                vetName = Conversions.ToString(vetRows[0][(string)global::g.kk.zdi()]);
            } else {
                vetName = "";
            }
            return vetName;
        }

        /// <summary>
        /// Styles cells of the detail grid, to which c1fg_spec_detail's setter attaches this
        /// handler, by column and by the current row; fixed rows and columns are left alone.
        /// Setting e.Style only changes the style the grid paints this cell with.
        /// </summary>
        private void c1fg_contents_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid flx = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            try {
                if ((e.Row < flx.Rows.Fixed
                            || e.Col < flx.Cols.Fixed)) {
                    return;
                }
                string colname = flx.Cols[e.Col].Name;
                if ((Operators.CompareString(colname, (string)global::g.kk.yju(), false) == 0)) {
                    // In column g.kk.yju(), cells inside the merged block that holds the cursor
                    // row use Highlight, and all other cells use o_scheme_left_up, so the whole
                    // group of the selected row stands out.
                    C1.Win.C1FlexGrid.CellRange GetMerge = flx.GetMergedRange(flx.Row, flx.Cols.IndexOf((string)global::g.kk.yju()));
                    if (((e.Row < GetMerge.r1) | (e.Row > GetMerge.r2))) {
                        e.Style = flx.Styles[o_scheme_left_up];
                    } else {
                        e.Style = flx.Styles.Highlight;
                    }
                } else if ((Operators.CompareString(colname, (string)global::g.kk.yiw(), false) == 0)) {
                    // In columns g.kk.yiw() and g.kk.yjw(), a cell gets o_scheme_left_down when
                    // its text differs from the cursor row's value in the same column; cells with
                    // an equal value keep their normal style.
                    if ((Operators.CompareString(Conversions.ToString(flx[flx.Row, (string)global::g.kk.yiw()]), Conversions.ToString(flx[e.Row, (string)global::g.kk.yiw()]), false) != 0)) {
                        e.Style = flx.Styles[o_scheme_left_down];
                    }
                } else if ((Operators.CompareString(colname, (string)global::g.kk.yjw(), false) == 0)) {
                    if ((Operators.CompareString(Conversions.ToString(flx[flx.Row, (string)global::g.kk.yjw()]), Conversions.ToString(flx[e.Row, (string)global::g.kk.yjw()]), false) != 0)) {
                        e.Style = flx.Styles[o_scheme_left_down];
                    }
                } else if ((Operators.CompareString(colname, (string)global::g.kk.yzm(), false) == 0)) {
                    // Removes g.kk.yzd() from the cell text. If what remains is numeric and not
                    // zero, the cell gets o_scheme_right; empty or non-numeric text keeps the
                    // normal style.
                    string disprate = Conversions.ToString(flx[e.Row, e.Col]).Replace((string)global::g.kk.yzd(), "");
                    if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(disprate)) {
                        if ((Conversions.ToInteger(disprate) != 0)) {
                            e.Style = flx.Styles[o_scheme_right];
                        }
                    }
                } else if ((Operators.CompareString(colname, (string)global::g.kk.zbx(), false) == 0)) {
                    // Column g.kk.zbx() gets o_scheme_left_cost in every row whenever
                    // ClinicSettings.IsUse_ByAtteingSpecDetail() is false.
                    if ((!global::w.ClinicSettings.IsUse_ByAtteingSpecDetail())) {
                        e.Style = flx.Styles[o_scheme_left_cost];
                    }
                }
            } catch (Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                Exception asexcp = ex;
                // On any error the cell is drawn with its current style, and a text holding the
                // row, column name, cell value, message and stack trace is assembled.
                e.DrawCell();
                string getrow = (string)global::g.kk.zcy() + Conversions.ToString(e.Row);
                string getcol = (string)global::g.kk.zcz() + flx.Cols[e.Col].Name;
                string getcell = (string)global::g.kk.zda() + flx[e.Row, e.Col].ToString();
                string getexcp = getrow + (string)global::g.kk.ypo() + getcol + (string)global::g.kk.ypo() + getcell + (string)global::g.kk.ypq() + asexcp.Message + (string)global::g.kk.ypq() + asexcp.StackTrace + (string)global::g.kk.ypq();
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// After a row is dragged to e.Position, it takes the g.kk.yju() and g.kk.ydn() values of a
        /// neighbour, so it joins the group it was dropped into. The neighbour is the row below, or
        /// the row above when the drop is on the last row. In an 8-row grid, a drop at row 5 copies
        /// from row 6, and a drop at row 7 copies from row 6.
        /// </summary>
        private void c1fg_contents_AfterDragRow(object sender, C1.Win.C1FlexGrid.DragRowColEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid flxcontents = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            string targetNumValue = "";
            string targetDataTypeValue = "";
            if ((e.Position == (flxcontents.Rows.Count - 1))) {
                targetNumValue = Conversions.ToString(flxcontents[e.Position - 1, (string)global::g.kk.yju()]);
                targetDataTypeValue = Conversions.ToString(flxcontents[e.Position - 1, (string)global::g.kk.ydn()]);
            } else {
                targetNumValue = Conversions.ToString(flxcontents[e.Position + 1, (string)global::g.kk.yju()]);
                targetDataTypeValue = Conversions.ToString(flxcontents[e.Position + 1, (string)global::g.kk.ydn()]);
            }
            flxcontents[e.Position, (string)global::g.kk.yju()] = targetNumValue;
            flxcontents[e.Position, (string)global::g.kk.ydn()] = targetDataTypeValue;
        }

        /// <summary>
        /// Filters keys per column of the detail grid while editing. Backspace (char 8) always
        /// passes. The Handled flag is never cleared once set, so a key refused by the character
        /// test stays refused.
        /// </summary>
        private void c1fg_contents_KeyPressEdit(object sender, C1.Win.C1FlexGrid.KeyPressEditEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid c1flex = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            int getCellCol = e.Col;
            // Column g.kk.zbk() accepts only digits, backspace and '-', up to 6 characters, or 7
            // when the text starts with g.kk.yif(). With "123456" in the editor, a seventh digit
            // is refused unless some text is selected, since typing then replaces the selection.
            if (getCellCol == c1flex.Cols.IndexOf((string)global::g.kk.zbk())) {
                if (e.KeyChar < '0' || e.KeyChar > '9') {
                    if (e.KeyChar != 8 && e.KeyChar != '-') {
                        e.Handled = true;
                    }
                }
                if (e.KeyChar != 8) {
                    bool isMinus = c1flex.Editor.Text.StartsWith((string)global::g.kk.yif());
                    if ((isMinus && c1flex.Editor.Text.Length >= 7) || (!isMinus && c1flex.Editor.Text.Length >= 6)) {
                        // The editor is cast to TextBox, so an editor of any other type would
                        // throw InvalidCastException here.
                        TextBox editBox = (TextBox)c1flex.Editor;
                        if (editBox.SelectionLength == 0) {
                            e.Handled = true;
                        }
                    }
                }
            } else if (getCellCol == c1flex.Cols.IndexOf((string)global::g.kk.zbj())) {
                if (e.KeyChar < '0' || e.KeyChar > '9') {
                    if (e.KeyChar != 8 && e.KeyChar != '-') {
                        e.Handled = true;
                    }
                }
                if (e.KeyChar != 8) {
                    bool isMinus = c1flex.Editor.Text.StartsWith((string)global::g.kk.yif());
                    if ((isMinus && c1flex.Editor.Text.Length >= 4) || (!isMinus && c1flex.Editor.Text.Length >= 3)) {
                        TextBox editBox = (TextBox)c1flex.Editor;
                        if (editBox.SelectionLength == 0) {
                            e.Handled = true;
                        }
                    }
                }
            } else if (getCellCol == c1flex.Cols.IndexOf((string)global::g.kk.yzm())) {
                if (e.KeyChar < '0' || e.KeyChar > '9') {
                    if (e.KeyChar != 8 && e.KeyChar != '%') {
                        e.Handled = true;
                    }
                }
                if (e.KeyChar != 8) {
                    bool isMinus = c1flex.Editor.Text.StartsWith((string)global::g.kk.yif());
                    if ((isMinus && c1flex.Editor.Text.Length >= 7) || (!isMinus && c1flex.Editor.Text.Length >= 6)) {
                        TextBox editBox = (TextBox)c1flex.Editor;
                        if (editBox.SelectionLength == 0) {
                            e.Handled = true;
                        }
                    }
                }
            } else if (getCellCol == c1flex.Cols.IndexOf((string)global::g.kk.yxn()) && e.KeyChar != 8) {
                int textBytes = Encoding.GetEncoding((string)global::g.kk.zcx()).GetByteCount(c1flex.Editor.Text);
                int keyBytes = Encoding.GetEncoding((string)global::g.kk.zcx()).GetByteCount(e.KeyChar.ToString());
                if (checked(textBytes + keyBytes) > 60) {
                    e.Handled = true;
                }
            }
        }

        /// <summary>
        /// Refuses edits outside the data rows: a cursor row above the fixed rows or past
        /// Rows.Count cancels the edit and clears the cursor by setting Row to -1.
        /// </summary>
        private void c1fg_spec_detail_StartEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid flxdetail = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            if (flxdetail.Row < flxdetail.Rows.Fixed || flxdetail.Row > flxdetail.Rows.Count) {
                e.Cancel = true;
                flxdetail.Row = -1;
                return;
            }
            // The original text is saved before any conversion below, so a later restore brings
            // back exactly what the cell showed rather than the converted form.
            this.tempSpecDetailGridValue = Conversions.ToString(flxdetail[e.Row, e.Col]);
            int col = e.Col;
            // Column g.kk.yxn() gets Hiragana IME input, while the numeric columns below switch
            // the IME off.
            if (col == flxdetail.Cols.IndexOf((string)global::g.kk.yxn())) {
                flxdetail.ImeMode = ImeMode.Hiragana;
            } else if (col == flxdetail.Cols.IndexOf((string)global::g.kk.zbk())) {
                flxdetail.ImeMode = ImeMode.Off;
                // The cost cell is replaced by its integer value before the editor opens.
                flxdetail[e.Row, e.Col] = Conversions.ToInteger(flxdetail[e.Row, e.Col]);
            } else if (col == flxdetail.Cols.IndexOf((string)global::g.kk.yzm())) {
                flxdetail.ImeMode = ImeMode.Off;
                string cellValue = Conversions.ToString(flxdetail[e.Row, e.Col]);
                if (string.IsNullOrEmpty(cellValue)) {
                    return;
                }
                if (cellValue.Contains((string)global::g.kk.yzd())) {
                    flxdetail[e.Row, e.Col] = flxdetail[e.Row, e.Col].ToString().Replace((string)global::g.kk.yif(), "");
                } else {
                    flxdetail[e.Row, e.Col] = checked(Conversions.ToInteger(cellValue) * -1);
                }
            } else if (col == flxdetail.Cols.IndexOf((string)global::g.kk.zbj())) {
                flxdetail.ImeMode = ImeMode.Off;
            }
        }

        /// <summary>
        /// Cuts the detail editor's text down to 60 bytes, as measured by GetByteSizeFromString and
        /// cut by GetLeftBString, in every column. This also covers text that arrives without a
        /// KeyPress, such as a paste, which the per-key limit in c1fg_contents_KeyPressEdit cannot
        /// see.
        /// </summary>
        private void c1fg_contents_ChangeEdit(object sender, EventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid c1flex = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            TextBox editBox = c1flex.Editor as TextBox;
            if (editBox != null && global::w.EtcFunction.GetByteSizeFromString(editBox.Text) > 60) {
                editBox.Text = global::w.EtcFunction.GetLeftBString(editBox.Text, 60);
            }
        }

        /// <summary>
        /// Checks the edited cell by column. On refusal it shows a message, restores
        /// tempSpecDetailGridValue and returns false; accepted values may be rewritten along the
        /// way.
        /// </summary>
        private bool validate_spec_detail_edit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            bool isValid = true;
            C1.Win.C1FlexGrid.C1FlexGrid c1flex = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            int col = e.Col;
            // Column g.kk.zbk() must be numeric as IsNumeric judges it; a valid value is left
            // unchanged.
            if (col == c1flex.Cols.IndexOf((string)global::g.kk.zbk())) {
                string costText = Conversions.ToString(c1flex[e.Row, e.Col]);
                if (!Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(costText)) {
                    MessageBox.Show(costText + (string)global::g.kk.zcs(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    isValid = false;
                }
            } else if (col == c1flex.Cols.IndexOf((string)global::g.kk.yzm())) {
                string disText = c1flex[e.Row, e.Col].ToString();
                // A rate ending in g.kk.yzd() is parsed without that ending, made positive and
                // capped at 100, and a rate of 0 becomes g.kk.yzl(). "-20" with the ending becomes
                // "20" with it, and "150" with the ending becomes "100" with it.
                if (disText.EndsWith((string)global::g.kk.yzd())) {
                    int disRate;
                    if (int.TryParse(disText.Replace((string)global::g.kk.yzd(), ""), out disRate)) {
                        disRate = Math.Abs(disRate);
                        if (disRate == 0) {
                            c1flex[e.Row, e.Col] = global::g.kk.yzl();
                        } else {
                            if (disRate > 100) {
                                disRate = 100;
                            }
                            c1flex[e.Row, e.Col] = disRate.ToString() + (string)global::g.kk.yzd();
                        }
                    } else {
                        MessageBox.Show(disText + (string)global::g.kk.zcu(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                        isValid = false;
                    }
                } else if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(disText)) {
                    int disAmount = Math.Abs(Conversions.ToInteger(disText));
                    int costAmount = 0;
                    costAmount = Math.Abs(Conversions.ToInteger(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.zbk())]));
                    if (disAmount > costAmount) {
                        disAmount = costAmount;
                    }
                    c1flex[e.Row, e.Col] = disAmount.ToString((string)global::g.kk.yie());
                } else {
                    MessageBox.Show(disText + (string)global::g.kk.zcv(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    isValid = false;
                }
            } else if (col == c1flex.Cols.IndexOf((string)global::g.kk.zbj())) {
                string timeText = Conversions.ToString(c1flex[e.Row, e.Col]);
                // The null check turns an empty cell into "", so the refusal message is built from
                // "" and IsNumeric refuses it like any other non-number.
                if (timeText == null) {
                    timeText = "";
                }
                if (!Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(timeText)) {
                    MessageBox.Show(timeText + (string)global::g.kk.zcw(), (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    isValid = false;
                }
            }
            return isValid;
        }

        /// <summary>
        /// Asks for confirmation of unusual combinations on rows with a negative price. A
        /// non-numeric price or time counts as 0, so only a numeric negative price leads to the
        /// checks below.
        /// </summary>
        private void c1fg_contents_AfterEdit(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid c1flex = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            int getPrice = 0;
            if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.zbk())]))) {
                getPrice = Conversions.ToInteger(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.zbk())]);
            }
            string getRate = Conversions.ToString(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.yzm())]);
            int getTimie = 0;
            if (Microsoft.VisualBasic.CompilerServices.Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.zbj())]))) {
                getTimie = Conversions.ToInteger(c1flex[e.Row, c1flex.Cols.IndexOf((string)global::g.kk.zbj())]);
            }
            // chk_rate is true when the rate is neither g.kk.yzl() nor 0 formatted with
            // g.kk.yie(), and chk_time is true when the time is negative. Both, either one, or
            // neither select one of three prompts or none at all. Answering No writes
            // tempSpecDetailGridValue back into the edited cell only. A price of -500 with rate
            // g.kk.yzl() and time 2 raises no prompt.
            if ((getPrice < 0)) {
                bool chk_rate = false;
                if (((Operators.CompareString(getRate, (string)global::g.kk.yzl(), false) != 0)
                            && (Operators.CompareString(getRate, 0.ToString((string)global::g.kk.yie()), false) != 0))) {
                    chk_rate = true;
                }
                bool chk_time = getTimie < 0;
                if ((chk_rate & chk_time)) {
                    if ((MessageBox.Show((string)global::g.kk.zcm() + getPrice.ToString((string)global::g.kk.yie()) + (string)global::g.kk.zcn() + getRate + (string)global::g.kk.zco() + Conversions.ToString(getTimie) + (string)global::g.kk.zcp(), (string)global::g.kk.zcq(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)) {
                        c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    }
                } else if (chk_rate) {
                    if ((MessageBox.Show((string)global::g.kk.zcm() + getPrice.ToString((string)global::g.kk.yie()) + (string)global::g.kk.zcn() + getRate + (string)global::g.kk.zcp(), (string)global::g.kk.zcq(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)) {
                        c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    }
                } else if (chk_time) {
                    if ((MessageBox.Show((string)global::g.kk.zcm() + getPrice.ToString((string)global::g.kk.yie()) + (string)global::g.kk.zcr() + Conversions.ToString(getTimie) + (string)global::g.kk.zcp(), (string)global::g.kk.zcq(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) != DialogResult.Yes)) {
                        c1flex[e.Row, e.Col] = this.tempSpecDetailGridValue;
                    }
                }
            }
        }

        /// <summary>
        /// -1 returns "" without a query. Otherwise ExecuteScalar reads the number for the id from
        /// TBL_SPEC; DBNull keeps "", and any error is recorded and cleared, which also gives "".
        /// </summary>
        private string get_spec_num(int ParamSpecId) {
            if (ParamSpecId == -1) {
                return "";
            }
            string specNum = "";
            try {
                using (SqlConnection cn = new SqlConnection(global::w.ac.ConnectionString1)) {
                    cn.Open();
                    SqlCommand cmd = new SqlCommand((string)global::g.kk.zbi() + global::w.ac.TBL_SPEC + (string)global::g.kk.yxq() + Conversions.ToString(ParamSpecId) + (string)global::g.kk.yqa(), cn);
                    object scalarValue = RuntimeHelpers.GetObjectValue(cmd.ExecuteScalar());
                    if (scalarValue != DBNull.Value) {
                        specNum = Conversions.ToString(scalarValue);
                    }
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return specNum;
        }

        /// <summary>
        /// Half a second before showing and seven seconds before hiding, with the font named by
        /// g.kk.xmq() at 8 points. Popups go to c1SuperTooltip1_Popup.
        /// </summary>
        private void init_contents_tooltip() {
            this.c1SuperTooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
            this.c1SuperTooltip1.AutomaticDelay = 500;
            this.c1SuperTooltip1.AutoPopDelay = 7000;
            this.c1SuperTooltip1.Font = new Font((string)global::g.kk.xmq(), 8f, FontStyle.Regular);
            this.c1SuperTooltip1.Popup += new C1.Win.C1SuperTooltip.PopupEventHandler(this.c1SuperTooltip1_Popup);
        }

        /// <summary>
        /// Hides the contents tooltip when the pointer leaves a cell; init_contents_tooltip must
        /// already have run.
        /// </summary>
        private void c1fg_contents_MouseLeaveCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            this.c1SuperTooltip1.Hide();
        }

        /// <summary>
        /// Same delays and font as the contents tooltip, with popups going to
        /// c1SuperTooltip2_Popup.
        /// </summary>
        private void init_detail_tooltip() {
            this.c1SuperTooltip2 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
            this.c1SuperTooltip2.AutomaticDelay = 500;
            this.c1SuperTooltip2.AutoPopDelay = 7000;
            this.c1SuperTooltip2.Font = new Font((string)global::g.kk.xmq(), 8f, FontStyle.Regular);
            this.c1SuperTooltip2.Popup += new C1.Win.C1SuperTooltip.PopupEventHandler(this.c1SuperTooltip2_Popup);
        }

        /// <summary>
        /// Uses MouseRow and MouseCol, the cell under the pointer, rather than the event's row and
        /// column. Only data cells in column g.kk.yxn() can show a tip: the id in column g.kk.ypt()
        /// selects the ohTableVFD row, and that row's note column, g.kk.zak(), is shown with the id
        /// when it is not empty. Every other path hides the tooltip, so no tip from an earlier cell
        /// is left showing.
        /// </summary>
        private void c1fg_spec_detail_MouseEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            if (!this.ohMoveBene) {
                this.c1SuperTooltip2.Hide();
                return;
            }
            C1.Win.C1FlexGrid.C1FlexGrid flxdetail = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            int mouseRow = flxdetail.MouseRow;
            int mouseCol = flxdetail.MouseCol;
            if (mouseRow >= flxdetail.Rows.Fixed && mouseCol == flxdetail.Cols.IndexOf((string)global::g.kk.yxn())) {
                string ryokinId = Conversions.ToString(flxdetail[mouseRow, flxdetail.Cols.IndexOf((string)global::g.kk.ypt())]);
                DataRow[] ryokinRows = this.ohTableVFD.Select((string)global::g.kk.yyw() + ryokinId);
                if (ryokinRows.Length > 0) {
                    string ryokinNote = Conversions.ToString(ryokinRows[0][(string)global::g.kk.zak()]);
                    if (Operators.CompareString(ryokinNote, "", false) != 0) {
                        string tipText = "";
                        tipText = (string)global::g.kk.zal();
                        tipText = tipText + (string)global::g.kk.zam() + ryokinId + (string)global::g.kk.zan() + ryokinNote + (string)global::g.kk.zao();
                        tipText = tipText + (string)global::g.kk.zap();
                        // The tip is set on the whole grid, not on one cell, so its text is
                        // replaced each time the pointer enters a different name cell.
                        this.c1SuperTooltip2.SetToolTip(flxdetail, tipText);
                    } else {
                        this.c1SuperTooltip2.Hide();
                    }
                } else {
                    this.c1SuperTooltip2.Hide();
                }
            } else {
                this.c1SuperTooltip2.Hide();
            }
        }

        private void c1fg_spec_detail_MouseLeaveCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e) {
            this.c1SuperTooltip2.Hide();
        }

        /// <summary>
        /// Cancelling the grid's own sort and calling sort_spec_detail_rows makes a header click
        /// give the same order as btn_sort_spec_detail.
        /// </summary>
        private void c1fg_spec_detail_BeforeSort(object sender, C1.Win.C1FlexGrid.SortColEventArgs e) {
            e.Cancel = true;
            this.sort_spec_detail_rows();
        }

        /// <summary>
        /// Same routine as the header-click path through c1fg_spec_detail_BeforeSort, so both ways
        /// of sorting stay consistent.
        /// </summary>
        private void btn_sort_spec_detail_Click(object sender, EventArgs e) {
            this.sort_spec_detail_rows();
        }
    }
}
