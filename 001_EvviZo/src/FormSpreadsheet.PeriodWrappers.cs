/*
 * Wraps each control the form uses in a property whose setter moves its event handler from the old
 * control to the new one. It also sets static chart enum names and limits, gives the form's
 * tables, flags and colours their starting values before building the controls, and handles
 * leaving the form. A setter with a handler does three steps in order: it detaches the handler
 * from the control it holds, stores the new control, and attaches the handler again when the new
 * value is not null. Swapping or clearing a control therefore never leaves an old or doubled
 * subscription. Every setter and event accessor here is marked Synchronized. Leaving the form goes
 * through HideForm, which calls BeforeHideForm and then raises FormHiding, after the caller has
 * set MDIParentStart.mode.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Data;

using System.Collections.Generic;

namespace EvviZo {
    public partial class FormSpreadsheet : System.Windows.Forms.Form {

        /// <summary>
        /// Close button wrapper: the setter keeps btn_cls_Click attached to whichever button is
        /// stored. Each set builds a new delegate, but removing it still detaches the earlier one,
        /// because two delegates are equal when they have the same target instance and the same
        /// method.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_cls {
            get {
                return _btn_cls;
            }
            // Synchronized on an instance accessor locks this form object while the setter runs,
            // so two threads cannot interleave the detach, store and attach steps. The getter
            // takes no lock.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_cls_Click);
                // Detaching has to happen before the field is overwritten. Once _btn_cls points at
                // the new button, the old one can no longer be reached and would keep calling
                // btn_cls_Click.
                if (_btn_cls != null) {
                    _btn_cls.Click -= handler;
                }
                _btn_cls = value;
                // A null value clears the field and leaves nothing attached. Assigning the button
                // that is already stored removes the handler and adds it back, so it still runs
                // once per click, not twice.
                if (_btn_cls != null) {
                    _btn_cls.Click += handler;
                }
            }
        }
        /// <summary>
        /// Same detach-store-attach sequence for this button, routing its Click to
        /// btn_svexcel_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_svexcel {
            get {
                return _btn_svexcel;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_svexcel_Click);
                if (_btn_svexcel != null) {
                    _btn_svexcel.Click -= handler;
                }
                _btn_svexcel = value;
                if (_btn_svexcel != null) {
                    _btn_svexcel.Click += handler;
                }
            }
        }
        /// <summary>
        /// Controls that need no handler, like this label, have a setter that only stores the
        /// value. The instance lock is still taken on each set.
        /// </summary>
        internal virtual System.Windows.Forms.Label lbl_pgproc {
            get {
                return _lbl_pgproc;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_pgproc = value;
            }
        }
        /// <summary>
        /// Plain store with no event wiring, like the other labels and panels in this file.
        /// </summary>
        internal virtual System.Windows.Forms.Label lbl_maxrow {
            get {
                return _lbl_maxrow;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_maxrow = value;
            }
        }
        /// <summary>
        /// Typed as PanelEx instead of Panel, so only a PanelEx or a subclass of it can be assigned
        /// here.
        /// </summary>
        internal virtual PanelEx panel3 {
            get {
                return _panel3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel3 = value;
            }
        }
        internal virtual System.Windows.Forms.Label lbl_movemsg {
            get {
                return _lbl_movemsg;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _lbl_movemsg = value;
            }
        }
        /// <summary>
        /// The progress bar is only stored; nothing in this setter reacts to its changes.
        /// </summary>
        internal virtual System.Windows.Forms.ProgressBar pg_movemsg {
            get {
                return _pg_movemsg;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _pg_movemsg = value;
            }
        }
        internal virtual System.Windows.Forms.Panel panel8q {
            get {
                return _panel8q;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel8q = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label16 {
            get {
                return _Label16;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label16 = value;
            }
        }
        internal virtual System.Windows.Forms.Panel panel8K {
            get {
                return _panel8K;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel8K = value;
            }
        }
        /// <summary>
        /// Each of the two period check boxes has its own CheckedChanged handler. CheckedChanged
        /// fires whenever Checked changes, including when code sets it, not only when the user
        /// clicks.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox cb_period_a {
            get {
                return _cb_period_a;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.cb_period_a_CheckedChanged);
                if (_cb_period_a != null) {
                    _cb_period_a.CheckedChanged -= handler;
                }
                _cb_period_a = value;
                if (_cb_period_a != null) {
                    _cb_period_a.CheckedChanged += handler;
                }
            }
        }
        /// <summary>
        /// Wires cb_period_CheckedChanged, separately from cb_period_a above, so the two boxes'
        /// handlers run independently.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox cb_period {
            get {
                return _cb_period;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.cb_period_CheckedChanged);
                if (_cb_period != null) {
                    _cb_period.CheckedChanged -= handler;
                }
                _cb_period = value;
                if (_cb_period != null) {
                    _cb_period.CheckedChanged += handler;
                }
            }
        }
        /// <summary>
        /// The m, d and y buttons each get their own Click handler (btn_m_Click, btn_d_Click,
        /// btn_y_Click) through identical setters.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_m {
            get {
                return _btn_m;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_m_Click);
                if (_btn_m != null) {
                    _btn_m.Click -= handler;
                }
                _btn_m = value;
                if (_btn_m != null) {
                    _btn_m.Click += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Button btn_d {
            get {
                return _btn_d;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_d_Click);
                if (_btn_d != null) {
                    _btn_d.Click -= handler;
                }
                _btn_d = value;
                if (_btn_d != null) {
                    _btn_d.Click += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Label Label17 {
            get {
                return _Label17;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label17 = value;
            }
        }
        internal virtual System.Windows.Forms.Button btn_y {
            get {
                return _btn_y;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_y_Click);
                if (_btn_y != null) {
                    _btn_y.Click -= handler;
                }
                _btn_y = value;
                if (_btn_y != null) {
                    _btn_y.Click += handler;
                }
            }
        }
        /// <summary>
        /// Routes this button's Click to btn_wosales2_Click with the same detach-store-attach
        /// steps.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_wosales2 {
            get {
                return _btn_wosales2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_wosales2_Click);
                if (_btn_wosales2 != null) {
                    _btn_wosales2.Click -= handler;
                }
                _btn_wosales2 = value;
                if (_btn_wosales2 != null) {
                    _btn_wosales2.Click += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Label Label10 {
            get {
                return _Label10;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label10 = value;
            }
        }
        /// <summary>
        /// This button listens to MouseUp instead of Click. btn_sales2_MouseUp takes a plain
        /// EventArgs, and binding it to a MouseEventHandler compiles because delegate parameter
        /// types are contravariant. The MouseEventArgs arrives typed as EventArgs, so its button
        /// and position are not read.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_sales2 {
            get {
                return _btn_sales2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                MouseEventHandler handler = new System.Windows.Forms.MouseEventHandler(this.btn_sales2_MouseUp);
                if (_btn_sales2 != null) {
                    _btn_sales2.MouseUp -= handler;
                }
                _btn_sales2 = value;
                if (_btn_sales2 != null) {
                    _btn_sales2.MouseUp += handler;
                }
            }
        }
        /// <summary>
        /// CheckedChanged on this box calls cb_seinou_CheckedChanged, attached and detached the
        /// same way as the other check boxes.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox cb_seinou {
            get {
                return _cb_seinou;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.cb_seinou_CheckedChanged);
                if (_cb_seinou != null) {
                    _cb_seinou.CheckedChanged -= handler;
                }
                _cb_seinou = value;
                if (_cb_seinou != null) {
                    _cb_seinou.CheckedChanged += handler;
                }
            }
        }
        /// <summary>
        /// No handler is wired in this setter, so assigning a button here adds no Click behaviour.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_budget {
            get {
                return _btn_budget;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _btn_budget = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label13 {
            get {
                return _Label13;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label13 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label9 {
            get {
                return _Label9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label9 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label12 {
            get {
                return _Label12;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label12 = value;
            }
        }
        internal virtual System.Windows.Forms.Panel panel2 {
            get {
                return _panel2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel2 = value;
            }
        }
        /// <summary>
        /// The text boxes txt_frompts, txt_ts and txt_fs only store their values; no TextChanged or
        /// other events are attached here.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox txt_frompts {
            get {
                return _txt_frompts;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _txt_frompts = value;
            }
        }
        /// <summary>
        /// Value changes on this NumericUpDown call nud_eddd_ValueChanged. ValueChanged fires when
        /// code sets Value as well as when the user spins it.
        /// </summary>
        internal virtual System.Windows.Forms.NumericUpDown nud_eddd {
            get {
                return _nud_eddd;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.nud_eddd_ValueChanged);
                if (_nud_eddd != null) {
                    _nud_eddd.ValueChanged -= handler;
                }
                _nud_eddd = value;
                if (_nud_eddd != null) {
                    _nud_eddd.ValueChanged += handler;
                }
            }
        }
        /// <summary>
        /// Click on this button goes to btn_today_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_today {
            get {
                return _btn_today;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_today_Click);
                if (_btn_today != null) {
                    _btn_today.Click -= handler;
                }
                _btn_today = value;
                if (_btn_today != null) {
                    _btn_today.Click += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel panel9 {
            get {
                return _panel9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel9 = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox txt_ts {
            get {
                return _txt_ts;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _txt_ts = value;
            }
        }
        /// <summary>
        /// Same ValueChanged wiring as nud_eddd, calling nud_tdd_ValueChanged.
        /// </summary>
        internal virtual System.Windows.Forms.NumericUpDown nud_tdd {
            get {
                return _nud_tdd;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.nud_tdd_ValueChanged);
                if (_nud_tdd != null) {
                    _nud_tdd.ValueChanged -= handler;
                }
                _nud_tdd = value;
                if (_nud_tdd != null) {
                    _nud_tdd.ValueChanged += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel panel3d {
            get {
                return _panel3d;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel3d = value;
            }
        }
        internal virtual System.Windows.Forms.TextBox txt_fs {
            get {
                return _txt_fs;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _txt_fs = value;
            }
        }
        /// <summary>
        /// Same ValueChanged wiring, calling nud_fdd_ValueChanged.
        /// </summary>
        internal virtual System.Windows.Forms.NumericUpDown nud_fdd {
            get {
                return _nud_fdd;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.nud_fdd_ValueChanged);
                if (_nud_fdd != null) {
                    _nud_fdd.ValueChanged -= handler;
                }
                _nud_fdd = value;
                if (_nud_fdd != null) {
                    _nud_fdd.ValueChanged += handler;
                }
            }
        }
        /// <summary>
        /// Layout helper component, only stored.
        /// </summary>
        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 {
            get {
                return _C1SizerLight1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _C1SizerLight1 = value;
            }
        }
        /// <summary>
        /// Holds the Excel workbook component. The setter only stores it and wires no events.
        /// </summary>
        internal virtual C1.C1Excel.C1XLBook Svxls1 {
            get {
                return _Svxls1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Svxls1 = value;
            }
        }
        internal virtual System.Windows.Forms.GroupBox panel5 {
            get {
                return _panel5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel5 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label25 {
            get {
                return _Label25;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label25 = value;
            }
        }
        /// <summary>
        /// The two radio buttons rbUseCalendar and rbUseTypeday only store their values; these
        /// setters attach nothing to their selection.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton rbUseCalendar {
            get {
                return _rbUseCalendar;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _rbUseCalendar = value;
            }
        }
        internal virtual System.Windows.Forms.RadioButton rbUseTypeday {
            get {
                return _rbUseTypeday;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _rbUseTypeday = value;
            }
        }
        /// <summary>
        /// Click on the export button calls btn_ExportWosalesList_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_ExportWosalesList {
            get {
                return _btn_ExportWosalesList;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_ExportWosalesList_Click);
                if (_btn_ExportWosalesList != null) {
                    _btn_ExportWosalesList.Click -= handler;
                }
                _btn_ExportWosalesList = value;
                if (_btn_ExportWosalesList != null) {
                    _btn_ExportWosalesList.Click += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel Panel8H {
            get {
                return _Panel8H;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel8H = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label38 {
            get {
                return _Label38;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label38 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label37 {
            get {
                return _Label37;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label37 = value;
            }
        }
        internal virtual System.Windows.Forms.Panel Panel8M {
            get {
                return _Panel8M;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel8M = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label39 {
            get {
                return _Label39;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label39 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label40 {
            get {
                return _Label40;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label40 = value;
            }
        }
        /// <summary>
        /// CheckedChanged on this box calls cb_option_CheckedChanged.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox cb_option {
            get {
                return _cb_option;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.cb_option_CheckedChanged);
                if (_cb_option != null) {
                    _cb_option.CheckedChanged -= handler;
                }
                _cb_option = value;
                if (_cb_option != null) {
                    _cb_option.CheckedChanged += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel Panel8N {
            get {
                return _Panel8N;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel8N = value;
            }
        }
        /// <summary>
        /// Tab container: changing the selected tab calls tabMain_SelectedIndexChanged, attached
        /// with the same detach-store-attach sequence as the buttons.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab tabMain {
            get {
                return _tabMain;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.tabMain_SelectedIndexChanged);
                if (_tabMain != null) {
                    _tabMain.SelectedIndexChanged -= handler;
                }
                _tabMain = value;
                if (_tabMain != null) {
                    _tabMain.SelectedIndexChanged += handler;
                }
            }
        }
        /// <summary>
        /// The tab pages are plain stores; tab changes are handled only through tabMain.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTabPage tabExport {
            get {
                return _tabExport;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _tabExport = value;
            }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage tabFlex {
            get {
                return _tabFlex;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _tabFlex = value;
            }
        }
        internal virtual System.Windows.Forms.Panel panel1 {
            get {
                return _panel1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel1 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label7 {
            get {
                return _Label7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label7 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label24 {
            get {
                return _Label24;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label24 = value;
            }
        }
        /// <summary>
        /// Grid whose OwnerDrawCell event is routed to fgrColmove_OwnerDrawCell, so that method
        /// takes part in painting its cells.
        /// </summary>
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid fgrColmove {
            get {
                return _fgrColmove;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                C1.Win.C1FlexGrid.OwnerDrawCellEventHandler handler = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.fgrColmove_OwnerDrawCell);
                if (_fgrColmove != null) {
                    _fgrColmove.OwnerDrawCell -= handler;
                }
                _fgrColmove = value;
                if (_fgrColmove != null) {
                    _fgrColmove.OwnerDrawCell += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.GroupBox panel7 {
            get {
                return _panel7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _panel7 = value;
            }
        }
        internal virtual System.Windows.Forms.Panel Panel6 {
            get {
                return _Panel6;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Panel6 = value;
            }
        }
        internal virtual System.Windows.Forms.Label Label18 {
            get {
                return _Label18;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _Label18 = value;
            }
        }
        /// <summary>
        /// The search box wires three handlers, one each for TextChanged, Leave and Enter. All
        /// three come off the old box before the field changes, and all three go onto the new box
        /// afterwards.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox txt_search {
            get {
                return _txt_search;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler1 = new System.EventHandler(this.txt_search_TextChanged);
                EventHandler handler2 = new System.EventHandler(this.txt_search_Leave);
                EventHandler handler3 = new System.EventHandler(this.txt_search_Enter);
                // One null check covers all three removals. With a null old box none are removed;
                // otherwise all three are.
                if (_txt_search != null) {
                    _txt_search.TextChanged -= handler1;
                    _txt_search.Leave -= handler2;
                    _txt_search.Enter -= handler3;
                }
                _txt_search = value;
                if (_txt_search != null) {
                    _txt_search.TextChanged += handler1;
                    _txt_search.Leave += handler2;
                    _txt_search.Enter += handler3;
                }
            }
        }
        /// <summary>
        /// Click on the search button calls btn_search_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_search {
            get {
                return _btn_search;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_search_Click);
                if (_btn_search != null) {
                    _btn_search.Click -= handler;
                }
                _btn_search = value;
                if (_btn_search != null) {
                    _btn_search.Click += handler;
                }
            }
        }
        /// <summary>
        /// Each sort radio button has its own CheckedChanged handler. If both sit in one container
        /// with AutoCheck on, picking one clears the other, so a single choice raises
        /// CheckedChanged on both buttons.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton rb_SortRoute {
            get {
                return _rb_SortRoute;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.rb_SortRoute_CheckedChanged);
                if (_rb_SortRoute != null) {
                    _rb_SortRoute.CheckedChanged -= handler;
                }
                _rb_SortRoute = value;
                if (_rb_SortRoute != null) {
                    _rb_SortRoute.CheckedChanged += handler;
                }
            }
        }
        internal virtual System.Windows.Forms.RadioButton rb_SortNormal {
            get {
                return _rb_SortNormal;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.rb_SortNormal_CheckedChanged);
                if (_rb_SortNormal != null) {
                    _rb_SortNormal.CheckedChanged -= handler;
                }
                _rb_SortNormal = value;
                if (_rb_SortNormal != null) {
                    _rb_SortNormal.CheckedChanged += handler;
                }
            }
        }
        /// <summary>
        /// Click on this button calls btn_sales_set_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_sales_set {
            get {
                return _btn_sales_set;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                EventHandler handler = new System.EventHandler(this.btn_sales_set_Click);
                if (_btn_sales_set != null) {
                    _btn_sales_set.Click -= handler;
                }
                _btn_sales_set = value;
                if (_btn_sales_set != null) {
                    _btn_sales_set.Click += handler;
                }
            }
        }
        /// <summary>
        /// The static constructor runs once, before the first instance is created or any static
        /// member is used. It fills the chart enum-name strings by casting each returned value to
        /// string. Any exception thrown in here surfaces as TypeInitializationException and leaves
        /// the form type unusable for the rest of the process.
        /// </summary>
        static FormSpreadsheet() {
            GraphC1Chart1ChartGroups_ChartElement_CsAutomatic_BaseColorStyle_EnumName = (string)global::g.kk.afdv();
            GraphC1Chart1ChartGroups_ChartElement_CsAutomatic_GradientFillType_EnumName = (string)global::g.kk.afdw();
            GraphC1Chart1Axis_TickMajorStyle_EnumName = (string)global::g.kk.afdx();
            GraphC1Chart1Axis_TickMinorStyle_EnumName = (string)global::g.kk.afdy();
            GraphC1Chart1Axis_OnZero_EnumName = (string)global::g.kk.afdz();
            GraphC1Chart1Axis_DisplayTextAlign_EnumName = (string)global::g.kk.afea();
            GraphC1Chart1Axis_DisplayRotation_EnumName = (string)global::g.kk.afeb();
            GraphC1Chart1Axis_DisplayBackgroundGradientFillType_EnumName = (string)global::g.kk.afec();
            GraphC1Chart1Axis_DisplayAnnotationAnchorAttachment_EnumName = (string)global::g.kk.afed();
            GraphC1Chart1Axis_DisplayAnnotationMaximumSize_EnumName = (string)global::g.kk.afee();
            GraphC1Chart1Axis_DisplayAnnotationMinimumSize_EnumName = (string)global::g.kk.afef();
            GraphC1Chart1Axis_DisplayAnnotation_EnumName = (string)global::g.kk.afeg();
            // GraphColorCount is 5, the same as the number of entries in each of the mycolors and
            // mytanshin arrays that the instance constructor builds.
            GraphColorCount = 5;
            // Set once for the whole type, so every instance of the form shares this value of
            // 10000.
            MaxRowCount = 10000;
            GraphC1Chart1TickLabel_AnchorAttachment_EnumName = (string)global::g.kk.afeh();
        }
        /// <summary>
        /// Private wrapper for the calendar form. The setter only stores the reference, and the
        /// constructor starts it at null.
        /// </summary>
        private FormCalendar frm_calendar  {
            get {
                return _frm_calendar;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                _frm_calendar = value;
            }
        }
        /// <summary>
        /// The Activated, Load and Shown handlers are attached before InitializeComponent builds
        /// the controls. None of these events fire until the form is shown.
        /// </summary>
        public FormSpreadsheet() {
            base.Activated += new System.EventHandler(this.FormSpreadsheet_Activated);
            base.Load += new System.EventHandler(this.FormSpreadsheet_Load);
            base.Shown += new System.EventHandler(this.FormSpreadsheet_Shown);

            // Base size at scale 1.0. It is enlarged further down if MDIParentStart.APPSIZE is
            // above 1.0.
            this.g_FormWidth = 544;
            this.g_FormHeight = 291;

            // The assignments below give the starting state for the tables and flags that the rest
            // of the form reads. Many tables start as new empty DataTables instead of null, so
            // code reading them gets zero rows instead of a NullReferenceException.
            this.frm_calendar = null;
            this.wosalesTBL = null;                 //Wosalesデータテーブル
            this.maxcalTBL = null;                  //任意に選択した期間の最大範囲ColTag付きカレンダーテーブル
            this.fgrdisp_setbdar = null;            //表示用
            this.fgrdisp_setdar = null;             //表示用
            this.btn_fl_clicked = false;            //未払残一覧　「日付」ボタンクリック時
            this.btn_ins_clicked = false;
            this.btn_confm_clicked = false;
            this.mssflg = false;
            this.p_kamoku = string.Empty;

            //--------検索結果を表示するデータテーブルを作成。行・列を定義する
            this.serch_TBL = new System.Data.DataTable();
            // Search state starts with empty text and the search, edit, load and sort flags all
            // off.
            this.searchtext = "";
            this.srchflg = false;
            this.editflg = false;
            this.loadflg = false;
            this.sortflg = false;
            this.fgr_continue = new System.Data.DataTable();                      //未払残一覧　「日付」ボタンクリック時
            this.ken_con = false;                                               //未払残一覧　「日付」ボタンクリック時
            this.ken_conno = "";                                                //未払残一覧　「日付」ボタンクリック時
            this.calendar_A = new System.Data.DataTable();                        //Calendar Aフラグ透明
            this.calendar_C = new System.Data.DataTable();                        //Calendar Cフラグ透明
            // slctList and oldgrftbl start as empty lists of tables, not null, so items can be
            // added to them without a prior null check.
            this.slctList = new System.Collections.Generic.List<System.Data.DataTable>();
            this.aps_mxplab = 9;
            this.rrtms = new System.Data.DataTable();
            this.fitpms = new System.Data.DataTable();
            this.y_year = 1;                    //前年比較初期値
            this.m_month = 1;
            this.syntbl = new System.Data.DataTable();

            // clsinf, clspmsky and clsflg are set up together: a new table, an empty key string
            // and a false flag.
            this.clsinf = new System.Data.DataTable();
            this.clspmsky = "";
            this.clsflg = false;

            this.ins_prdval = 1;                          //Ins実績  0:診療完了日 1:病院更新日

            this.oldgrftbl = new System.Collections.Generic.List<System.Data.DataTable>();

            // Default display choices: bar graph, sales and wosales data together, and Both for
            // the sales and payment types.
            this.graphtype = FormSpreadsheet.GraphType.Bar;
            this.g_WosalesDataType = FormSpreadsheet.DispDataType.SalesAndWosales;
            //add 202106 sales graph
            this.g_SalesType = FormSpreadsheet.DispSalesType.Both;
            //add 202201 payment graph
            this.g_PayInsType = FormSpreadsheet.DispPayInsType.Both;

            //add 2021/05/28 flexgrid color
            this.mycolors = new System.Drawing.Color[] { Color.FromArgb(70, 130, 200), Color.FromArgb(235, 92, 92) ,
                                                         Color.FromArgb(56, 160, 67), Color.FromArgb(138, 43, 226), Color.FromArgb(255,185, 0)};
            // Each mytanshin entry is a lighter tint of the mycolors entry at the same index. For
            // example, the first pair is (70,130,200) and (140,200,250), so one index gives a dark
            // and a light version of one hue.
            this.mytanshin = new System.Drawing.Color[] { Color.FromArgb(140, 200, 250), Color.FromArgb(225, 160, 160),
                                                          Color.FromArgb(126, 210, 147), Color.FromArgb(188, 183, 255), Color.FromArgb(255,235, 180)};
            //over head
            this.wosales_ohd_TBL = new DataTable();
            // clmp_TBL, like wosales_ohd_TBL above it, starts as an empty table, not null.
            this.clmp_TBL = new DataTable();                
            //tax
            this.syntax_TBL = new DataTable();
            // syntax starts at 0, alongside an empty syntax_TBL.
            this.syntax = 0;
            //rstinf
            this.rstinf = new RstInfo();
            this.licinf = new DataTable();
            this.p_htmlTBL = new DataTable();
            // p_htmlView stays null until something assigns it, while p_htmlTBL starts as an empty
            // table.
            this.p_htmlView = null;
            // InitializeComponent runs after all fields above are set. If a wired handler such as
            // nud_fdd_ValueChanged fires while controls are being set up, it finds the tables
            // already created.
            InitializeComponent();
            // Scaling applies only above 1.0; at 1.0 or below the base 544 by 291 stays. With
            // APPSIZE 1.25, width is 544*1.25 = 680, plus 18 gives 698, and height is 291*1.25 =
            // 363.75, rounded to 364, plus 34 gives 398. Math.Round sends halves to the even
            // neighbour, so 362.5 would become 362.
            if (MDIParentStart.APPSIZE > 1.0F) {
                this.g_FormWidth = (int)(Math.Round(Convert.ToDouble(this.g_FormWidth * MDIParentStart.APPSIZE)) + 18);
                this.g_FormHeight = (int)(Math.Round(Convert.ToDouble(this.g_FormHeight * MDIParentStart.APPSIZE)) + 34);
            }

            this.my_color = EvviZo.display.colorP1;
            this.un_color = Color.FromArgb(248, 248, 255);
            this.blk_color = Color.Tomato;
            // ck_color has alpha 190 out of 255, so it is a partly transparent pink over whatever
            // is drawn beneath it.
            this.ck_color = Color.FromArgb(190, 255, 192, 192);

            // b_color and blk_color are both set to Tomato.
            this.b_color = Color.Tomato;
         
        }

        /// <summary>
        /// Load fires once, before the form is first displayed, and its only work is to call
        /// clsGraph.
        /// </summary>
        private void FormSpreadsheet_Load(object sender, System.EventArgs e) {
            clsGraph();
        }
      
        //データを読み込んだ場合の変数を初期化(kaikei.load.vb以外に不要)
        private void DataInitialize() {
            // Loads run in a fixed order: base info, insurance info, insurance plan and period.
            // Then integ_tbl is taken from GetIntegTable, and insurance companies are loaded last,
            // after integ_tbl is assigned.
            publicValues.LoadBaseInfo();
            publicValues.LoadInsInfo();
            publicValues.LoadInsPlan();
            publicValues.LoadPeriod();
            this.integ_tbl = publicValues.GetIntegTable();
            //Ins 保険会社データ
            publicValues.LoadInsCompany();
        }

        /// <summary>
        /// EditMode is reset and the mode is set before HideForm runs, so FormHiding listeners read
        /// MODE_SALES. The handler does not check which mouse button was released, so any button
        /// release on btn_sales2 takes this path.
        /// </summary>
        private void btn_sales2_MouseUp(object sender, System.EventArgs e) {
            EditMode.Reset();

            MDIParentStart.mode = MDIParentStart.MODE_SALES;
            HideForm(sender, e);
        }

        /// <summary>
        /// フォーム非表示時に発生するイベントです。
        /// </summary>
        public event FormSpreadsheet.FormHidingEventHandler FormHiding {
            // add and remove lock the form instance. Combining or removing a delegate is a
            // read-then-write on FormHidingEvent, and the lock stops two subscribers changing it
            // at once from losing one of the updates.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                FormHidingEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                FormHidingEvent -= value;
            }
        }

        /// <summary>
        /// BeforeHideForm runs first, then the FormHiding subscribers are called with the same
        /// sender and arguments. The delegate is copied to a local before the null check, so a
        /// subscriber removed between the check and the call cannot cause a NullReferenceException.
        /// With no subscribers, only BeforeHideForm runs.
        /// </summary>
        private void HideForm(object sender, System.EventArgs e) {
            BeforeHideForm();
            FormSpreadsheet.FormHidingEventHandler handler = FormHidingEvent;
            if (handler != null) {
                handler(sender, e);
            }
        }

        /// <summary>
        /// Same order as the sales button: MODE_HOME is set first, then HideForm, so listeners see
        /// the home mode.
        /// </summary>
        private void ReturnToHome(object sender, System.EventArgs e) {
            MDIParentStart.mode = MDIParentStart.MODE_HOME;
            HideForm(sender, e);
        }


    }
}
