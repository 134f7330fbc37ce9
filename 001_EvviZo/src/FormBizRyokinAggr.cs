/*
 * A Windows Forms window built from a date range, aggregation and ordering options, several
 * C1FlexGrid grids and a C1 docking tab, with buttons for aggregating, exporting and registering.
 * Each control lives in a private field behind an internal virtual property. Setters that name a
 * handler unhook it from the old control and hook it to the new one. InitializeComponent assigns
 * controls through these properties, so that is when their events get wired. The two date text
 * boxes share one saved-text field: Enter stores the current text, and Leave either normalises a
 * valid date or restores that text after a warning dialog.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using PCA.TSC.Kon7.Tools;
using PCA.TSC.Kon7.Tools.Calendar;
using PCK7Base;
using PCK7BaseLib;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormBizRyokinAggr : System.Windows.Forms.Form
    {
        /// <summary>
        /// Public event typed by the nested FormHidingEventHandler delegate, whose signature is a
        /// sender object plus plain EventArgs.
        /// </summary>
        public event FormHidingEventHandler FormHiding;

        //Form は Dispose をオーバーライドして、コンポーネント一覧を消去します。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even if disposing the component container
            // throws, so the form's own handle and resources are still released.
            try
            {
                // Components are released only on an explicit Dispose (disposing true), and only
                // if the designer created a container.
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

        //Windows フォーム デザイナで必要です。
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// AccessedThroughProperty ties this backing field to the Label43 property. The property
        /// setter has no event wiring, so it just stores the label.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label43")]
        private System.Windows.Forms.Label _Label43;

        /// <summary>
        /// Internal virtual property over the field. A derived form could override it, and the
        /// designer reaches the control through it rather than through the field.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label43
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label43;
            }
            // MethodImplOptions.Synchronized on an instance setter locks on the form object for
            // the call, so two assignments cannot interleave.
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label43 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTab1")]
        private C1.Win.C1Command.C1DockingTab _C1DockingTab1;

        internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _C1DockingTab1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler delegate is built once so the same target and method are used for
                // both the unsubscribe and the subscribe below.
                C1.Win.C1Command.SelectedIndexChangingEventHandler value1 = C1DockingTab1_SelectedIndexChanging;
                // Detach from the previous tab control first. Without this, a replaced control
                // would keep calling C1DockingTab1_SelectedIndexChanging and could still veto tab
                // changes.
                if (_C1DockingTab1 != null)
                {
                    _C1DockingTab1.SelectedIndexChanging -= value1;
                }

                _C1DockingTab1 = value;
                if (_C1DockingTab1 != null)
                {
                    // Hooking SelectedIndexChanging lets C1DockingTab1_SelectedIndexChanging
                    // cancel a tab switch before it happens, which is how the __flg_analyzing
                    // check takes effect.
                    _C1DockingTab1.SelectedIndexChanging += value1;
                }
            }
        }

        /// <summary>
        /// Tab pages need no handlers, so this setter and the next only store the page.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage1")]
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;

        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _C1DockingTabPage1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage1 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("C1DockingTabPage2")]
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;

        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _C1DockingTabPage2;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1DockingTabPage2 = value;
            }
        }

        /// <summary>
        /// Plain layout panel; its setter only stores the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;

        internal virtual System.Windows.Forms.Panel Panel1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_aggr")]
        private System.Windows.Forms.Button _btn_aggr;

        internal virtual System.Windows.Forms.Button btn_aggr
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_aggr;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same unhook-then-hook pattern as the tab control, routing this button's Click to
                // btn_aggr_Click.
                EventHandler value1 = btn_aggr_Click;
                if (_btn_aggr != null)
                {
                    _btn_aggr.Click -= value1;
                }

                _btn_aggr = value;
                // Setting the property to null leaves no subscription, because the hook step is
                // skipped for a null control.
                if (_btn_aggr != null)
                {
                    _btn_aggr.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_prev")]
        private System.Windows.Forms.Button _btn_prev;

        internal virtual System.Windows.Forms.Button btn_prev
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_prev;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_prev follows the same pattern, sending Click to btn_prev_Click.
                EventHandler value1 = btn_prev_Click;
                if (_btn_prev != null)
                {
                    _btn_prev.Click -= value1;
                }

                _btn_prev = value;
                if (_btn_prev != null)
                {
                    _btn_prev.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_back")]
        private System.Windows.Forms.Button _btn_back;

        internal virtual System.Windows.Forms.Button btn_back
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_back;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The back button's Click goes to btn_back_Click, which updates
                // MDIParentStart.mode before delegating.
                EventHandler value1 = btn_back_Click;
                if (_btn_back != null)
                {
                    _btn_back.Click -= value1;
                }

                _btn_back = value;
                if (_btn_back != null)
                {
                    _btn_back.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_ryokin")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_ryokin;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_ryokin
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _c1fg_ryokin;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // RowColChange fires when the current cell moves, so c1fg_ryokin_RowColChange runs
                // on every row or column change in this grid.
                System.EventHandler value1 = c1fg_ryokin_RowColChange;
                if (_c1fg_ryokin != null)
                {
                    _c1fg_ryokin.RowColChange -= value1;
                }

                _c1fg_ryokin = value;
                if (_c1fg_ryokin != null)
                {
                    _c1fg_ryokin.RowColChange += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_category")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_category;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_category
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _c1fg_category;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // SelChange on the category grid goes to c1fg_category_SelChange, which runs
                // whenever that grid's selection changes.
                EventHandler value1 = c1fg_category_SelChange;
                if (_c1fg_category != null)
                {
                    _c1fg_category.SelChange -= value1;
                }

                _c1fg_category = value;
                if (_c1fg_category != null)
                {
                    _c1fg_category.SelChange += value1;
                }
            }
        }

        /// <summary>
        /// Group boxes have no handlers; the setter only stores the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_ryokin_no")]
        private System.Windows.Forms.GroupBox _gbx_ryokin_no;

        internal virtual System.Windows.Forms.GroupBox gbx_ryokin_no
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _gbx_ryokin_no;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_ryokin_no = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gbx_cond")]
        private System.Windows.Forms.GroupBox _gbx_cond;

        internal virtual System.Windows.Forms.GroupBox gbx_cond
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _gbx_cond;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_cond = value;
            }
        }

        /// <summary>
        /// The aggregation-unit radio buttons have no event wiring, so nothing here reacts when the
        /// user switches between them.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_aggr_by_pet")]
        private System.Windows.Forms.RadioButton _rbtn_aggr_by_pet;

        internal virtual System.Windows.Forms.RadioButton rbtn_aggr_by_pet
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_aggr_by_pet;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_aggr_by_pet = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_aggr_by_cust")]
        private System.Windows.Forms.RadioButton _rbtn_aggr_by_cust;

        internal virtual System.Windows.Forms.RadioButton rbtn_aggr_by_cust
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_aggr_by_cust;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_aggr_by_cust = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
        private System.Windows.Forms.GroupBox _GroupBox1;

        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox1;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel3")]
        private System.Windows.Forms.Panel _Panel3;

        internal virtual System.Windows.Forms.Panel Panel3
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel3;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel3 = value;
            }
        }

        /// <summary>
        /// Label for date warnings; its setter only stores the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date_warn")]
        private System.Windows.Forms.Label _lbl_date_warn;

        internal virtual System.Windows.Forms.Label lbl_date_warn
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_date_warn;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_date_warn = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_this_month")]
        private System.Windows.Forms.Button _btn_this_month;

        internal virtual System.Windows.Forms.Button btn_this_month
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_this_month;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Click on this button is routed to btn_this_month_Click.
                EventHandler value1 = btn_this_month_Click;
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click -= value1;
                }

                _btn_this_month = value;
                if (_btn_this_month != null)
                {
                    _btn_this_month.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbx_begindate")]
        private System.Windows.Forms.TextBox _tbx_begindate;

        internal virtual System.Windows.Forms.TextBox tbx_begindate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_begindate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Three handlers are kept in locals so each is removed from the old text box and
                // added to the new one as a matched pair.
                KeyPressEventHandler value1 = tbx_begindate_KeyPress;
                EventHandler value2 = tbx_begindate_Leave;
                EventHandler value3 = tbx_begindate_Enter;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.KeyPress -= value1;
                    _tbx_begindate.Leave -= value2;
                    // All three are removed before the field changes, so no event on the old box
                    // can reach the Enter/Leave pair that shares __txb_old_sentence.
                    _tbx_begindate.Enter -= value3;
                }

                _tbx_begindate = value;
                if (_tbx_begindate != null)
                {
                    _tbx_begindate.KeyPress += value1;
                    _tbx_begindate.Leave += value2;
                    // Enter runs when the box gains focus and Leave when it loses focus. Leave
                    // relies on Enter having stored the prior text first.
                    _tbx_begindate.Enter += value3;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_last_month")]
        private System.Windows.Forms.Button _btn_last_month;

        internal virtual System.Windows.Forms.Button btn_last_month
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_last_month;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_last_month routes Click to btn_last_month_Click.
                EventHandler value1 = btn_last_month_Click;
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click -= value1;
                }

                _btn_last_month = value;
                if (_btn_last_month != null)
                {
                    _btn_last_month.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbx_enddate")]
        private System.Windows.Forms.TextBox _tbx_enddate;

        internal virtual System.Windows.Forms.TextBox tbx_enddate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _tbx_enddate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The end-date box is wired exactly like the begin-date box, to its own KeyPress,
                // Leave and Enter handlers.
                KeyPressEventHandler value1 = tbx_enddate_KeyPress;
                EventHandler value2 = tbx_enddate_Leave;
                EventHandler value3 = tbx_enddate_Enter;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.KeyPress -= value1;
                    _tbx_enddate.Leave -= value2;
                    _tbx_enddate.Enter -= value3;
                }

                _tbx_enddate = value;
                if (_tbx_enddate != null)
                {
                    _tbx_enddate.KeyPress += value1;
                    _tbx_enddate.Leave += value2;
                    _tbx_enddate.Enter += value3;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_last_year")]
        private System.Windows.Forms.Button _btn_last_year;

        internal virtual System.Windows.Forms.Button btn_last_year
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_last_year;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_last_year routes Click to btn_last_year_Click.
                EventHandler value1 = btn_last_year_Click;
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click -= value1;
                }

                _btn_last_year = value;
                if (_btn_last_year != null)
                {
                    _btn_last_year.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private System.Windows.Forms.Label _Label3;

        internal virtual System.Windows.Forms.Label Label3
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label3;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_enddate")]
        private System.Windows.Forms.Button _btn_enddate;

        internal virtual System.Windows.Forms.Button btn_enddate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_enddate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_enddate routes Click to btn_enddate_Click.
                EventHandler value1 = btn_enddate_Click;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click -= value1;
                }

                _btn_enddate = value;
                if (_btn_enddate != null)
                {
                    _btn_enddate.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_begindate")]
        private System.Windows.Forms.Button _btn_begindate;

        internal virtual System.Windows.Forms.Button btn_begindate
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_begindate;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_begindate routes Click to btn_begindate_Click.
                EventHandler value1 = btn_begindate_Click;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click -= value1;
                }

                _btn_begindate = value;
                if (_btn_begindate != null)
                {
                    _btn_begindate.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
        private System.Windows.Forms.GroupBox _GroupBox2;

        internal virtual System.Windows.Forms.GroupBox GroupBox2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox2;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox2 = value;
            }
        }

        /// <summary>
        /// The ordering radio buttons also have no event wiring; their setters only store the
        /// control.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_order_by_kana")]
        private System.Windows.Forms.RadioButton _rbtn_order_by_kana;

        internal virtual System.Windows.Forms.RadioButton rbtn_order_by_kana
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_order_by_kana;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_order_by_kana = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtn_order_by_number")]
        private System.Windows.Forms.RadioButton _rbtn_order_by_number;

        internal virtual System.Windows.Forms.RadioButton rbtn_order_by_number
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _rbtn_order_by_number;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_order_by_number = value;
            }
        }

        /// <summary>
        /// The result grid gets no handlers here, unlike the category and ryokin grids.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_result")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_result;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_result
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _c1fg_result;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_result = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_result_cap")]
        private System.Windows.Forms.Label _lbl_result_cap;

        internal virtual System.Windows.Forms.Label lbl_result_cap
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_result_cap;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_result_cap = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ryokin")]
        private System.Windows.Forms.Label _lbl_ryokin;

        internal virtual System.Windows.Forms.Label lbl_ryokin
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_ryokin;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_ryokin = value;
            }
        }

        /// <summary>
        /// The footer grid is stored without event wiring.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_result_footer")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_result_footer;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_result_footer
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _c1fg_result_footer;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_result_footer = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel2")]
        private System.Windows.Forms.Panel _Panel2;

        internal virtual System.Windows.Forms.Panel Panel2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel2;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel2 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel4")]
        private System.Windows.Forms.Panel _Panel4;

        internal virtual System.Windows.Forms.Panel Panel4
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel4;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel4 = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_output_csv")]
        private System.Windows.Forms.Button _btn_output_csv;

        internal virtual System.Windows.Forms.Button btn_output_csv
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_output_csv;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_output_csv routes Click to btn_output_csv_Click.
                EventHandler value1 = btn_output_csv_Click;
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click -= value1;
                }

                _btn_output_csv = value;
                if (_btn_output_csv != null)
                {
                    _btn_output_csv.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_db_regist")]
        private System.Windows.Forms.Button _btn_db_regist;

        internal virtual System.Windows.Forms.Button btn_db_regist
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_db_regist;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_db_regist routes Click to btn_db_regist_Click.
                EventHandler value1 = btn_db_regist_Click;
                if (_btn_db_regist != null)
                {
                    _btn_db_regist.Click -= value1;
                }

                _btn_db_regist = value;
                if (_btn_db_regist != null)
                {
                    _btn_db_regist.Click += value1;
                }
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_output_excel")]
        private System.Windows.Forms.Button _btn_output_excel;

        internal virtual System.Windows.Forms.Button btn_output_excel
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_output_excel;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // btn_output_excel routes Click to btn_output_excel_Click.
                EventHandler value1 = btn_output_excel_Click;
                if (_btn_output_excel != null)
                {
                    _btn_output_excel.Click -= value1;
                }

                _btn_output_excel = value;
                if (_btn_output_excel != null)
                {
                    _btn_output_excel.Click += value1;
                }
            }
        }

        /// <summary>
        /// Label for Excel output warnings; its setter only stores the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_fileoutput_xls_warning")]
        private System.Windows.Forms.Label _lbl_fileoutput_xls_warning;

        internal virtual System.Windows.Forms.Label lbl_fileoutput_xls_warning
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_fileoutput_xls_warning;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_fileoutput_xls_warning = value;
            }
        }

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;

        internal virtual System.Windows.Forms.Label Label4
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label4;
            }
            [global::System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        /// <summary>
        /// Each DataTable is created empty when the form is constructed, so these fields start
        /// non-null even before any data is loaded.
        /// </summary>
        private DataTable __adap_tbl = new DataTable();
        private DataTable __adap_tbl_opt_1 = new DataTable();
        private DataTable __category_adap_tbl = new DataTable();
        /// <summary>
        /// Because SortedDictionary orders by key, enumerating this map yields its string values in
        /// ascending int key order, whatever the insertion order.
        /// </summary>
        private SortedDictionary<int, string> __colkeys = new SortedDictionary<int, string>();
        /// <summary>
        /// Starts false. While it stays false, C1DockingTab1_SelectedIndexChanging cancels every
        /// tab change, so the tab is locked from the moment the form appears.
        /// </summary>
        private bool __flg_analyzing = false;
        /// <summary>
        /// Starts false when the form is created.
        /// </summary>
        private bool __flg_category_loaded = false;
        /// <summary>
        /// Nested delegate type used by the FormHiding event.
        /// </summary>
        public delegate void FormHidingEventHandler(object sender, EventArgs e);
        /// <summary>
        /// A single field shared by both date boxes. Whichever box was entered last owns it, and
        /// each Leave resets it to an empty string.
        /// </summary>
        private string __txb_old_sentence = "";
        public FormBizRyokinAggr()
        {
            // Load and Shown are subscribed before InitializeComponent. Controls are wired as
            // InitializeComponent assigns them through the properties above.
            Load += FormBizRyokinAggr_Load;
            Shown += FormBizRyokinAggr_Shown;
            InitializeComponent();
        }

        private void btn_back_Click(object sender, EventArgs e)
        {
            // The mode on the parent MDI form is set to MODE_SALES before __btn_back_Click runs,
            // so that call already sees the new mode.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SALES;
            // RuntimeHelpers.GetObjectValue returns a reference-type argument such as a control
            // unchanged; it only copies boxed value types.
            __btn_back_Click(RuntimeHelpers.GetObjectValue(sender), e);
        }

        private void C1DockingTab1_SelectedIndexChanging(object sender, global::C1.Win.C1Command.SelectedIndexChangingEventArgs e)
        {
            // e.Cancel is set whenever the flag is false, so a tab change goes through only while
            // __flg_analyzing is true.
            if (this.__flg_analyzing == false)
            {
                e.Cancel = true;
            }
        }

        private void tbx_begindate_Enter(object sender, EventArgs e)
        {
            TextBox txb = (TextBox)sender;
            // The current text is saved so Leave can restore it if the new entry fails validation.
            __txb_old_sentence = txb.Text;
            if (txb.Text != null)
            {
                // With ten characters, SelectionStart 8 and SelectionLength 2 highlight the last
                // two characters, index 8 and 9, so typing replaces just that part.
                if (txb.Text.Length == 10) /* 入力欄に元々入っている日付の日の部分を選択状態にする */
                {
                    txb.SelectionStart = 8;
                    txb.SelectionLength = 2;
                }
            }
        }

        private void tbx_begindate_Leave(object sender, EventArgs e)
        {
            TextBox textToCheck = (TextBox)sender;
            string warningSentence = "";
            // CheckDateMode reports success through its return value and fills warningSentence by
            // ref with the message used on failure.
            if (DateValidator.CheckDateMode(textToCheck.Text, ref warningSentence) == true)
            {
                // Runs only after validation succeeded. Conversions.ToDate parses the text as a
                // date, and ToString rewrites it in the EIGHT_DAYNUM format so the box holds one
                // normalised form.
                textToCheck.Text = Conversions.ToDate(textToCheck.Text).ToString(PCA.TSC.Kon7.Tools.Calendar.Consts.DateFormat.EIGHT_DAYNUM);
                // The saved text is cleared after success, so a stale value cannot be restored by
                // a later Leave that had no matching Enter.
                __txb_old_sentence = "";
            }
            else
            {
                // The dialog is modal with this form as owner, so the text is restored only after
                // the user closes the warning.
                var dlg = new DialogDefault(warningSentence, dc.k_title_error, MessageBoxButtons.OK, SystemIcons.Exclamation);
                dlg.ShowDialog(this);
                // The text saved on Enter comes back. If Leave fires without a prior Enter, the
                // field is empty and the box is cleared instead.
                textToCheck.Text = __txb_old_sentence;
                __txb_old_sentence = "";
                // Focus goes back to the box, which raises Enter again. That re-saves the restored
                // text and reselects the last two characters for another try.
                textToCheck.Focus();
            }
        }

        private void tbx_enddate_Enter(object sender, EventArgs e)
        {
            // Same as the begin-date Enter handler: save the current text for a possible restore
            // on Leave.
            TextBox txb = (TextBox)sender;
            __txb_old_sentence = txb.Text;
            if (txb.Text != null)
            {
                // A ten-character text gets its last two characters, index 8 and 9, selected so
                // the user can retype only that part.
                if (txb.Text.Length == 10) /* 入力欄に元々入っている日付の日の部分を選択状態にする */
                {
                    txb.SelectionStart = 8;
                    txb.SelectionLength = 2;
                }
            }
        }

        private void tbx_enddate_Leave(object sender, EventArgs e)
        {
            TextBox textToCheck = (TextBox)sender;
            string warningSentence = "";
            // Validation mirrors the begin-date box. Both boxes must follow the same rules, so a
            // change to one handler needs the same change in the other.
            if (DateValidator.CheckDateMode(textToCheck.Text, ref warningSentence) == true)
            {
                // Reached only when CheckDateMode passed, so the parse and EIGHT_DAYNUM reformat
                // act on text already accepted as a date.
                textToCheck.Text = Conversions.ToDate(textToCheck.Text).ToString(PCA.TSC.Kon7.Tools.Calendar.Consts.DateFormat.EIGHT_DAYNUM);
                __txb_old_sentence = "";
            }
            else
            {
                // On failure the warning text from CheckDateMode is shown with the error title
                // from dc.k_title_error before anything is restored.
                var dlg = new DialogDefault(warningSentence, dc.k_title_error, MessageBoxButtons.OK, SystemIcons.Exclamation);
                dlg.ShowDialog(this);
                // Restores the text this box had on Enter. The field is shared, so it reflects the
                // last Enter on either date box.
                textToCheck.Text = __txb_old_sentence;
                __txb_old_sentence = "";
                // Returning focus keeps the user in the end-date box, and the Enter it raises
                // saves the restored text again.
                textToCheck.Focus();
            }
        }
    }
}
